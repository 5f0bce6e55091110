' Stores credit lines, each a row keyed by DTID and grouped under a DocID, through stored
' procedures, opening a new connection for every call. POCreditDTBase holds one line's fields and
' maps them to and from procedure parameters and reader columns. POCreditDT adds a GUID generator
' and a delete of all lines under one DocID. To add a line, a caller sets IsNew to True and
' assigns a DTID, then calls Save, which runs Insert; an object with IsNew False makes Save run
' Update. Blank text and zero amounts are written as NULL and read back by Load as empty strings
' and zeros, so the two forms round-trip to the same values.
Imports Microsoft.Data.SqlClient
Imports System.Data

''' <summary>
''' The class to instantiate for credit lines, since the base is MustInherit; it adds only
''' document-wide helpers and logs through the base's protected shared logger.
''' </summary>
Public Class POCreditDT
    Inherits POCreditDTBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new GUID as 36-character text, hex digits in groups of 8-4-4-4-12 joined by
    ''' hyphens; a string of this form fits DTID, which Insert sends unchanged.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid.ToString
    End Function

    ''' <summary>
    ''' Deletes every credit line of one document in a single call. Failures are logged and passed on
    ''' to the caller.
    ''' </summary>
    Public Shared Sub RemoveByDocID(ByVal DocID As String)
        Try
            ' The connection and command sit in Using blocks, so both are disposed even when the
            ' procedure throws; all lines of the document go in one procedure call rather than a
            ' loop of Remove calls.
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using cmd As New SqlCommand("PODeletePOCreditDT_ByDocID", db)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DocID", DocID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("RemoveByDocID", ex)
            ' Throw without an argument keeps the original stack trace, so the caller receives the
            ' same exception that was just logged.
            Throw
        End Try
    End Sub

End Class

''' <summary>
''' Holds one credit line and saves, loads and deletes it through stored procedures. Existe, Load and
''' Remove log errors and pass them on; the other methods log them and return False or Nothing.
''' </summary>
Public MustInherit Class POCreditDTBase
    ''' <summary>
    ''' One logger for every instance and for POCreditDT, named after the base type; each method
    ''' logs only its own name with the exception.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(POCreditDTBase))

#Region " Public Properties "

    ''' <summary>
    ''' Auto-implemented, so Visual Basic also creates the hidden field _DTID, which Insert and
    ''' Update read directly; every property in this region gets such an underscore field.
    ''' </summary>
    Public Property DTID As String

    ''' <summary>
    ''' The grouping key that RemoveByDocID deletes by; like other text, a blank value is saved as
    ''' NULL.
    ''' </summary>
    Public Property DocID As String

    Public Property ProductID As String

    Public Property ProductName As String

    Public Property UnitID As String

    Public Property WHID As String

    Public Property ShelfID As String

    ''' <summary>
    ''' IsCalStock, IsCalVat and IsSerialNo are flag strings, not Booleans; their text is sent
    ''' exactly as set, and blank text becomes NULL.
    ''' </summary>
    Public Property IsCalStock As String

    Public Property IsCalVat As String

    Public Property IsSerialNo As String

    ''' <summary>
    ''' A Decimal amount of exactly 0 is written as NULL by Insert and Update and read back as 0 by
    ''' Load, so the stored data does not tell a zero from a missing amount.
    ''' </summary>
    Public Property AmtQty As Decimal

    Public Property AmtPrice As Decimal

    Public Property DiscAmt As Decimal

    Public Property DiscFormula As String

    Public Property AmtTotal As Decimal

    ''' <summary>
    ''' The one numeric field sent without SetNullValue, so a ListNo of 0 is stored as 0 rather than
    ''' NULL.
    ''' </summary>
    Public Property ListNo As Int16

    ''' <summary>
    ''' Not a column: it only steers Save to Insert when True and to Update when False, and Load
    ''' never changes it.
    ''' </summary>
    Public Property IsNew As Boolean

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Every string starts as String.Empty and every number as 0, so a fresh object hands no
    ''' Nothing strings to Insert or Update. IsNew starts False, so a caller adding a line must set
    ''' it to True or Save will call Update.
    ''' </summary>
    Public Sub New()
        DTID = [String].Empty
        DocID = [String].Empty
        ProductID = [String].Empty
        ProductName = [String].Empty
        UnitID = [String].Empty
        WHID = [String].Empty
        ShelfID = [String].Empty
        IsCalStock = [String].Empty
        IsCalVat = [String].Empty
        IsSerialNo = [String].Empty
        AmtQty = 0
        AmtPrice = 0
        DiscAmt = 0
        DiscFormula = [String].Empty
        AmtTotal = 0
        ListNo = 0
        IsNew = False
    End Sub

#End Region

#Region " Shared Methods "

    ''' <summary>
    ''' A failed call is logged and passed on, so False means the row is absent.
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POExistsPOCreditDT", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    dbComm.Parameters.AddWithValue("@DTID", DTID)
                    ' ExecuteScalar gives Nothing when no row comes back, which Convert.ToInt32
                    ' turns into 0 and so False; a DBNull scalar cannot be converted and ends in
                    ' the catch below.
                    Return Convert.ToInt32(dbComm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns every credit line, or Nothing after logging any failure, so callers must test for
    ''' Nothing before using the table.
    ''' </summary>
    Public Shared Function GetAllPOCreditDT() As DataTable
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POGetAllPOCreditDT", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(dbComm)
                        da.Fill(ds)
                    End Using
                    ' Fill creates one table per result set and only the first is kept; with no
                    ' result set at all, Tables(0) throws and the method returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The DTID key lets callers look rows up with Rows.Find; a duplicate or NULL
                    ' DTID in the result makes this assignment throw, so the method then returns
                    ' Nothing instead of a table.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOCreditDT", ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region " Public Instance Methods "

    ''' <summary>
    ''' When no row matches, the properties keep their previous values. The caller cannot tell this
    ''' case from a successful load. Failures are logged and passed on to the caller.
    ''' </summary>
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POGetPOCreditDT", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    dbComm.Parameters.AddWithValue("@DTID", DTID)
                    ' Only the first row is read; any further rows from the procedure are ignored.
                    Using dr As SqlDataReader = dbComm.ExecuteReader
                        If dr.Read Then
                            ' DTID has no NULL check, so a NULL key throws here before any other
                            ' property changes, and the exception is logged and rethrown below.
                            Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                            ' Each nullable text column maps NULL to String.Empty, the
                            ' constructor's default; for example, a ProductName saved as blank
                            ' comes back as an empty string.
                            Me.DocID = If(dr.IsDBNull(dr.GetOrdinal("DocID")), [String].Empty, dr.GetString(dr.GetOrdinal("DocID")))
                            Me.ProductID = If(dr.IsDBNull(dr.GetOrdinal("ProductID")), [String].Empty, dr.GetString(dr.GetOrdinal("ProductID")))
                            Me.ProductName = If(dr.IsDBNull(dr.GetOrdinal("ProductName")), [String].Empty, dr.GetString(dr.GetOrdinal("ProductName")))
                            Me.UnitID = If(dr.IsDBNull(dr.GetOrdinal("UnitID")), [String].Empty, dr.GetString(dr.GetOrdinal("UnitID")))
                            Me.WHID = If(dr.IsDBNull(dr.GetOrdinal("WHID")), [String].Empty, dr.GetString(dr.GetOrdinal("WHID")))
                            Me.ShelfID = If(dr.IsDBNull(dr.GetOrdinal("ShelfID")), [String].Empty, dr.GetString(dr.GetOrdinal("ShelfID")))
                            Me.IsCalStock = If(dr.IsDBNull(dr.GetOrdinal("IsCalStock")), [String].Empty, dr.GetString(dr.GetOrdinal("IsCalStock")))
                            Me.IsCalVat = If(dr.IsDBNull(dr.GetOrdinal("IsCalVat")), [String].Empty, dr.GetString(dr.GetOrdinal("IsCalVat")))
                            Me.IsSerialNo = If(dr.IsDBNull(dr.GetOrdinal("IsSerialNo")), [String].Empty, dr.GetString(dr.GetOrdinal("IsSerialNo")))
                            ' NULL amounts become 0, the reverse of Insert and Update writing 0 as
                            ' NULL; an AmtQty of 0 thus comes back as 0 after a save and a load.
                            Me.AmtQty = If(dr.IsDBNull(dr.GetOrdinal("AmtQty")), 0, dr.GetDecimal(dr.GetOrdinal("AmtQty")))
                            Me.AmtPrice = If(dr.IsDBNull(dr.GetOrdinal("AmtPrice")), 0, dr.GetDecimal(dr.GetOrdinal("AmtPrice")))
                            Me.DiscAmt = If(dr.IsDBNull(dr.GetOrdinal("DiscAmt")), 0, dr.GetDecimal(dr.GetOrdinal("DiscAmt")))
                            Me.DiscFormula = If(dr.IsDBNull(dr.GetOrdinal("DiscFormula")), [String].Empty, dr.GetString(dr.GetOrdinal("DiscFormula")))
                            Me.AmtTotal = If(dr.IsDBNull(dr.GetOrdinal("AmtTotal")), 0, dr.GetDecimal(dr.GetOrdinal("AmtTotal")))
                            ' CType gives the literal 0 the Int16 type of the other branch, so the
                            ' If expression has a single type; GetInt16 does not convert, so a
                            ' column that is not smallint throws.
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), CType(0, Int16), dr.GetInt16(dr.GetOrdinal("ListNo")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' IsNew is cleared after a successful insert, so a later Save on the same object calls
    ''' Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' A failed Insert leaves IsNew True, so a second Save tries the insert again rather than
        ' switching to Update.
        If Me.IsNew Then
            Dim ok As Boolean = Insert()
            If ok Then Me.IsNew = False
            Return ok
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Private, so only Save reaches it and IsNew stays in step with whether the row was inserted;
    ''' any exception is logged and turned into False.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POAddPOCreditDT", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    ' The key is sent unchanged, without the blank-to-NULL mapping that the other
                    ' fields get.
                    dbComm.Parameters.AddWithValue("@DTID", Me._DTID)
                    ' Whitespace-only text counts as blank: a ProductName of three spaces is sent
                    ' as DBNull and later loads as String.Empty.
                    dbComm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    dbComm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                    dbComm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductName), Me._ProductName))
                    dbComm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitID), Me._UnitID))
                    dbComm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(Me._WHID), Me._WHID))
                    dbComm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(Me._ShelfID), Me._ShelfID))
                    dbComm.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalStock), Me._IsCalStock))
                    dbComm.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalVat), Me._IsCalVat))
                    dbComm.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._IsSerialNo), Me._IsSerialNo))
                    ' The test is worked out before the call: an AmtQty of 0 gives True and sends
                    ' DBNull.Value, while 2.5 gives False and sends 2.5 itself.
                    dbComm.Parameters.AddWithValue("@AmtQty", SetNullValue(Me._AmtQty = 0, Me._AmtQty))
                    dbComm.Parameters.AddWithValue("@AmtPrice", SetNullValue(Me._AmtPrice = 0, Me._AmtPrice))
                    dbComm.Parameters.AddWithValue("@DiscAmt", SetNullValue(Me._DiscAmt = 0, Me._DiscAmt))
                    dbComm.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(Me._DiscFormula), Me._DiscFormula))
                    dbComm.Parameters.AddWithValue("@AmtTotal", SetNullValue(Me._AmtTotal = 0, Me._AmtTotal))
                    dbComm.Parameters.AddWithValue("@ListNo", Me._ListNo)
                    dbComm.ExecuteNonQuery()
                End Using
            End Using
            ' True only means no exception was raised; the row count from ExecuteNonQuery is not
            ' checked.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Public, so it can be called without Save, and it never touches IsNew. It sends the same
    ''' parameters as Insert, keyed by DTID, and returns True even when no row had that DTID,
    ''' because the affected-row count is discarded.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("POUpdatePOCreditDT", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    dbComm.Parameters.AddWithValue("@DTID", Me._DTID)
                    dbComm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    dbComm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                    dbComm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductName), Me._ProductName))
                    dbComm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitID), Me._UnitID))
                    dbComm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(Me._WHID), Me._WHID))
                    dbComm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(Me._ShelfID), Me._ShelfID))
                    dbComm.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalStock), Me._IsCalStock))
                    dbComm.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalVat), Me._IsCalVat))
                    dbComm.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._IsSerialNo), Me._IsSerialNo))
                    dbComm.Parameters.AddWithValue("@AmtQty", SetNullValue(Me._AmtQty = 0, Me._AmtQty))
                    dbComm.Parameters.AddWithValue("@AmtPrice", SetNullValue(Me._AmtPrice = 0, Me._AmtPrice))
                    dbComm.Parameters.AddWithValue("@DiscAmt", SetNullValue(Me._DiscAmt = 0, Me._DiscAmt))
                    dbComm.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(Me._DiscFormula), Me._DiscFormula))
                    dbComm.Parameters.AddWithValue("@AmtTotal", SetNullValue(Me._AmtTotal = 0, Me._AmtTotal))
                    dbComm.Parameters.AddWithValue("@ListNo", Me._ListNo)
                    dbComm.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and passed on to the caller.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using db As New SqlConnection(DatabaseUtilities.ConnectionString)
                db.Open()
                Using dbComm As New SqlCommand("PODeletePOCreditDT", db)
                    dbComm.CommandType = System.Data.CommandType.StoredProcedure
                    dbComm.Parameters.AddWithValue("@DTID", DTID)
                    dbComm.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub


#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Turns a value judged blank into DBNull.Value so the column is stored as SQL NULL. Each
    ''' caller passes its own test, whitespace for text and equality with zero for numbers, so one
    ''' helper covers both kinds.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function
#End Region

End Class
