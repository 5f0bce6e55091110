' Holds one line of a cash purchase document in memory and moves it to and from the database
' through stored procedures. Load fills the fields from the row found by DTID. Save uses the IsNew
' flag to choose between Insert and Update. The shared members query, check or delete rows without
' needing an instance. Insert and Update build the same parameter list, in which blank strings and
' zero amounts become database NULL while DTID and ListNo are sent as they are.
Imports Microsoft.Data.SqlClient
Imports log4net
''' <summary>
''' Line item of a cash purchase document. Every database call opens its own connection and logs
''' exceptions; Existe, Load and Remove rethrow them, the others return a failure value.
''' </summary>
Public MustInherit Class POCashDTBase
    ''' <summary>
    ''' Created once for the base type, so subclasses such as POCashDT write under this same logger
    ''' name.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(POCashDTBase))

    ''' <summary>
    ''' Key passed to every single-row procedure here; Insert and Update send it unchanged, even
    ''' when it is empty.
    ''' </summary>
    Public Property DTID As String
    ''' <summary>
    ''' Parent document key; POCashDT.RemoveByDocID deletes all lines that share this value.
    ''' </summary>
    Public Property DocID As String
    Public Property ProductID As String
    Public Property ProductName As String
    Public Property UnitID As String
    Public Property WHID As String
    Public Property ShelfID As String
    ''' <summary>
    ''' Flag-like values are held as strings: a blank one is written as NULL, and Load reads a NULL
    ''' back as an empty string.
    ''' </summary>
    Public Property IsCalStock As String
    Public Property IsCalVat As String
    Public Property IsSerialNo As String
    ''' <summary>
    ''' A zero amount is written as NULL and a NULL is read back as zero, so after a round trip zero
    ''' and NULL cannot be told apart.
    ''' </summary>
    Public Property AmtQty As Decimal
    Public Property AmtPrice As Decimal
    Public Property DiscAmt As Decimal
    Public Property DiscFormula As String
    Public Property AmtTotal As Decimal
    ''' <summary>
    ''' Load reads this with GetInt16, so the column must hold a 16-bit integer; writes send zero as
    ''' zero, not NULL.
    ''' </summary>
    Public Property ListNo As Int16
    ''' <summary>
    ''' Never loaded from or saved to the database; only Save reads it, and only a successful insert
    ''' clears it.
    ''' </summary>
    Public Property IsNew As System.Boolean

    ''' <summary>
    ''' IsNew starts False, so Save on a fresh object runs Update unless the caller first sets IsNew
    ''' to True.
    ''' </summary>
    Public Sub New()
        DTID = String.Empty
        DocID = String.Empty
        ProductID = String.Empty
        ProductName = String.Empty
        UnitID = String.Empty
        WHID = String.Empty
        ShelfID = String.Empty
        IsCalStock = String.Empty
        IsCalVat = String.Empty
        IsSerialNo = String.Empty
        AmtQty = 0
        AmtPrice = 0
        DiscAmt = 0
        DiscFormula = String.Empty
        AmtTotal = 0
        ListNo = 0
        IsNew = False
    End Sub

    ''' <summary>
    ''' Returns False when no row matches. When the query fails, including a NULL scalar that
    ''' makes the conversion throw, the error is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(DTID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POExistsPOCashDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@DTID", DTID)
                    ' ExecuteScalar yields the first column of the first row; any positive value,
                    ' for example 1, makes the result True.
                    Dim count As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return count > 0
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Callers must check for Nothing, which is the result of any logged failure, instead of
    ''' catching an exception.
    ''' </summary>
    Public Shared Function GetAllPOCashDT() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POGetAllPOCashDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet()
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    ' Only the first result set is used; if the procedure returns none, this
                    ' indexing throws and the method returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key lets callers use Rows.Find by DTID; duplicate DTID values in the
                    ' result make this assignment throw, which also ends in Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DTID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("GetAllPOCashDT", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies only the first row. If no row matches, every field keeps its previous value. A
    ''' failed read is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POGetPOCashDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", DTID)

                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            ' DTID is read without a null check; a NULL here throws before any
                            ' field is set, and the error is logged and rethrown.
                            Me.DTID = reader.GetString(reader.GetOrdinal("DTID"))
                            ' Fields are assigned one at a time, so a failure on a later column,
                            ' such as a missing name in GetOrdinal or a type mismatch, leaves the
                            ' earlier fields already overwritten before the error is rethrown.
                            Me.DocID = If(reader.IsDBNull(reader.GetOrdinal("DocID")), String.Empty, reader.GetString(reader.GetOrdinal("DocID")))
                            Me.ProductID = If(reader.IsDBNull(reader.GetOrdinal("ProductID")), String.Empty, reader.GetString(reader.GetOrdinal("ProductID")))
                            Me.ProductName = If(reader.IsDBNull(reader.GetOrdinal("ProductName")), String.Empty, reader.GetString(reader.GetOrdinal("ProductName")))
                            Me.UnitID = If(reader.IsDBNull(reader.GetOrdinal("UnitID")), String.Empty, reader.GetString(reader.GetOrdinal("UnitID")))
                            Me.WHID = If(reader.IsDBNull(reader.GetOrdinal("WHID")), String.Empty, reader.GetString(reader.GetOrdinal("WHID")))
                            Me.ShelfID = If(reader.IsDBNull(reader.GetOrdinal("ShelfID")), String.Empty, reader.GetString(reader.GetOrdinal("ShelfID")))
                            Me.IsCalStock = If(reader.IsDBNull(reader.GetOrdinal("IsCalStock")), String.Empty, reader.GetString(reader.GetOrdinal("IsCalStock")))
                            Me.IsCalVat = If(reader.IsDBNull(reader.GetOrdinal("IsCalVat")), String.Empty, reader.GetString(reader.GetOrdinal("IsCalVat")))
                            Me.IsSerialNo = If(reader.IsDBNull(reader.GetOrdinal("IsSerialNo")), String.Empty, reader.GetString(reader.GetOrdinal("IsSerialNo")))
                            ' Amount columns are read with GetDecimal, so they must be
                            ' decimal-typed; NULL becomes zero, which matches the constructor
                            ' default.
                            Me.AmtQty = If(reader.IsDBNull(reader.GetOrdinal("AmtQty")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtQty")))
                            Me.AmtPrice = If(reader.IsDBNull(reader.GetOrdinal("AmtPrice")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtPrice")))
                            Me.DiscAmt = If(reader.IsDBNull(reader.GetOrdinal("DiscAmt")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("DiscAmt")))
                            Me.DiscFormula = If(reader.IsDBNull(reader.GetOrdinal("DiscFormula")), String.Empty, reader.GetString(reader.GetOrdinal("DiscFormula")))
                            Me.AmtTotal = If(reader.IsDBNull(reader.GetOrdinal("AmtTotal")), Decimal.Zero, reader.GetDecimal(reader.GetOrdinal("AmtTotal")))
                            ' CShort(0) gives both branches of If the Int16 type of the property
                            ' instead of Integer; IsNew is left as it was.
                            Me.ListNo = If(reader.IsDBNull(reader.GetOrdinal("ListNo")), CShort(0), reader.GetInt16(reader.GetOrdinal("ListNo")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("Load", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Save clears IsNew after a successful Insert, so later saves of the same object call
    ''' Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' Trace: with IsNew True and a failing insert, Save returns False and IsNew stays True, so
        ' the next Save tries Insert again instead of Update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Any failure is logged and reported as False, so Save can leave IsNew set for a retry.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POAddPOCashDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' _DTID is the backing field of the DTID auto-property, so it holds the same
                    ' value the property returns.
                    cmd.Parameters.AddWithValue("@DTID", Me._DTID)
                    ' A value that is Nothing, empty or only whitespace is sent as DBNull; for
                    ' example, "  " is stored as NULL, while " A " is sent with its spaces.
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    cmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                    cmd.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductName), Me._ProductName))
                    cmd.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitID), Me._UnitID))
                    cmd.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(Me._WHID), Me._WHID))
                    cmd.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(Me._ShelfID), Me._ShelfID))
                    cmd.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalStock), Me._IsCalStock))
                    cmd.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalVat), Me._IsCalVat))
                    cmd.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._IsSerialNo), Me._IsSerialNo))
                    ' The zero test is exact, so AmtQty 0 writes NULL, while a negative amount
                    ' such as -1 is sent unchanged.
                    cmd.Parameters.AddWithValue("@AmtQty", SetNullValue(Me._AmtQty = Decimal.Zero, Me._AmtQty))
                    cmd.Parameters.AddWithValue("@AmtPrice", SetNullValue(Me._AmtPrice = Decimal.Zero, Me._AmtPrice))
                    cmd.Parameters.AddWithValue("@DiscAmt", SetNullValue(Me._DiscAmt = Decimal.Zero, Me._DiscAmt))
                    cmd.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(Me._DiscFormula), Me._DiscFormula))
                    cmd.Parameters.AddWithValue("@AmtTotal", SetNullValue(Me._AmtTotal = Decimal.Zero, Me._AmtTotal))
                    ' ListNo bypasses SetNullValue, so its default of 0 is stored as 0.
                    cmd.Parameters.AddWithValue("@ListNo", Me._ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, so callers can skip Save; it neither reads nor changes IsNew. Its parameter mapping
    ''' matches Insert field for field, so a change to one mapping has to be made in both.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("POUpdatePOCashDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", Me._DTID)
                    cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(Me._DocID), Me._DocID))
                    cmd.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductID), Me._ProductID))
                    cmd.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductName), Me._ProductName))
                    cmd.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(Me._UnitID), Me._UnitID))
                    cmd.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(Me._WHID), Me._WHID))
                    cmd.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(Me._ShelfID), Me._ShelfID))
                    cmd.Parameters.AddWithValue("@IsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalStock), Me._IsCalStock))
                    cmd.Parameters.AddWithValue("@IsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._IsCalVat), Me._IsCalVat))
                    cmd.Parameters.AddWithValue("@IsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._IsSerialNo), Me._IsSerialNo))
                    cmd.Parameters.AddWithValue("@AmtQty", SetNullValue(Me._AmtQty = Decimal.Zero, Me._AmtQty))
                    cmd.Parameters.AddWithValue("@AmtPrice", SetNullValue(Me._AmtPrice = Decimal.Zero, Me._AmtPrice))
                    cmd.Parameters.AddWithValue("@DiscAmt", SetNullValue(Me._DiscAmt = Decimal.Zero, Me._DiscAmt))
                    cmd.Parameters.AddWithValue("@DiscFormula", SetNullValue(String.IsNullOrWhiteSpace(Me._DiscFormula), Me._DiscFormula))
                    cmd.Parameters.AddWithValue("@AmtTotal", SetNullValue(Me._AmtTotal = Decimal.Zero, Me._AmtTotal))
                    cmd.Parameters.AddWithValue("@ListNo", Me._ListNo)

                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' True reflects only that no exception occurred; the count of affected rows from
            ' ExecuteNonQuery is not examined.
            Return True
        Catch ex As Exception
            log.[Error]("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and passed on to the caller.
    ''' </summary>
    Public Shared Sub Remove(DTID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("PODeletePOCashDT", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@DTID", DTID)

                    ' Deletes by DTID alone; POCashDT.RemoveByDocID removes all lines of a
                    ' document instead.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns DBNull.Value when the flag is True and the value unchanged otherwise; each caller
    ''' computes the flag per field, with a whitespace test for text and an equality-to-zero test
    ''' for amounts.
    ''' </summary>
    Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function

End Class
