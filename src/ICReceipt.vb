' Wraps SQL Server stored procedures for two record kinds: receipt lookups, and issue detail lines
' that load, save and delete themselves. Each method opens its own connection from
' DatabaseUtilities.ConnectionString, runs one stored procedure and disposes everything through
' Using blocks, so no connection is held between calls. Errors go to a log4net logger; some
' methods swallow them and return a fallback value, while others rethrow. For a detail line, Load
' fills the object, the caller edits its properties, and Save picks Insert or Update from IsNew;
' Remove deletes by key without needing an instance.
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

''' <summary>
''' Static query helpers; those with a Try block log failures through ICReceiptBase.log and return a
''' fallback value instead of throwing.
''' </summary>
Public Class ICReceipt
    Inherits ICReceiptBase
    Public Shared Function NewID() As String
        ' Produces a fresh GUID in the default hyphenated format, 36 characters long, so each call
        ' gives a new key string.
        Return Guid.NewGuid().ToString
    End Function
    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICRowCountICReceipt", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' If the procedure returns no rows, ExecuteScalar gives Nothing and
                    ' Convert.ToInt32 turns that into 0.
                    Return Convert.ToInt32(cm.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            ICReceiptBase.log.Error("RowCount", ex)
            ' A failure returns 0, the same value an empty table gives; the exception only reaches
            ' the log.
            Return 0
        End Try
    End Function
    Public Shared Function GetAllICReceiptSearch() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICGetAllICReceiptSearch", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    Dim table As New DataTable
                    Using da As New SqlDataAdapter(cm)
                        da.Fill(table)
                    End Using
                    ' DocID becomes the key so callers can use Rows.Find on it; duplicate DocID
                    ' values make this assignment throw, and the Catch then returns Nothing.
                    table.PrimaryKey = New DataColumn() {table.Columns("DocID")}
                    Return table
                End Using
            End Using
        Catch ex As Exception
            ICReceiptBase.log.Error("GetAllICReceiptSearch", ex)
            ' Callers must check for Nothing before using the table.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Passes both DocID and DocCode to the procedure, which returns a count; any count above zero
    ''' gives True.
    ''' </summary>
    Public Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICExistsICReceipt_ByDocCode", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DocID", DocID)
                    cm.Parameters.AddWithValue("@DocCode", DocCode)
                    Return Convert.ToInt32(cm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            ' A failure returns True, so it is not read as "no receipt has this code".
            ICReceiptBase.log.Error("ExisteByDocCode", ex)
            Return True
        End Try
    End Function
    Public Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICExistsICReceipt_ByDocCodeOnly", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' Output parameters need an explicit size, and 50 caps the DocID string the
                    ' procedure can hand back.
                    cm.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cm.Parameters.AddWithValue("@DocCode", DocCode)
                    cm.ExecuteNonQuery()
                    ' A NULL output means no receipt has this DocCode; the Catch also returns an
                    ' empty string, so a failure and a miss look the same to the caller.
                    If Not cm.Parameters("@DocID").Value Is DBNull.Value Then
                        Return cm.Parameters("@DocID").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            ICReceiptBase.log.Error("ExisteByDocCodeOnly", ex)
            Return String.Empty
        End Try
    End Function
    Public Shared Function UsedDocID(ByVal DocID As String) As Boolean
        Return False
    End Function

End Class
''' <summary>
''' Holds one issue detail line as mutable properties and maps it to stored procedures; being
''' MustInherit, it is used through a derived class, which may override Load.
''' </summary>
Public MustInherit Class ICIssueDTBase

    ''' <summary>
    ''' One logger shared by every instance and derived class, named after ICIssueDTBase.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(ICIssueDTBase))
    ''' <summary>
    ''' Strings start empty and amounts at zero; Insert and Update send empty or whitespace strings
    ''' and zero amounts as NULL, so any field left unset is written as NULL.
    ''' </summary>
    Public Property DTID As String = String.Empty
    Public Property DocID As String = String.Empty
    Public Property ProductID As String = String.Empty
    Public Property ProductName As String = String.Empty
    Public Property UnitID As String = String.Empty
    Public Property WHID As String = String.Empty
    Public Property ShelfID As String = String.Empty
    Public Property AmtQty As Decimal = Decimal.Zero
    Public Property AmtPrice As Decimal = Decimal.Zero
    Public Property AmtTotal As Decimal = Decimal.Zero
    ''' <summary>
    ''' ListNo is sent as is, so 0 is stored as 0 rather than NULL, unlike the amounts.
    ''' </summary>
    Public Property ListNo As Int32 = 0
    Public Property IsNew As Boolean = False

    ''' <summary>
    ''' Unlike the receipt helpers, failures here are logged and rethrown, so callers get an
    ''' exception instead of a fallback value.
    ''' </summary>
    Public Shared Function Existe(ByVal DTID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICExistsICIssueDT", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DTID", DTID)
                    Return Convert.ToInt32(cm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function
    Public Shared Function GetAllICIssueDT() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICGetAllICIssueDT", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cm)
                        da.Fill(ds)
                    End Using
                    ' Only the first result set is used; if the procedure returns none, Tables(0)
                    ' throws and the Catch returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' DTID becomes the key so rows can be looked up with Rows.Find.
                    dt.PrimaryKey = New DataColumn() { _
                        dt.Columns("DTID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllICIssueDT", ex)
            Return Nothing
        End Try
    End Function
    Public Overridable Sub Load(ByVal DTID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICGetICIssueDT", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DTID", DTID)
                    Using dr As SqlDataReader = cm.ExecuteReader()
                        ' When no row matches, the properties keep their earlier values and no
                        ' error is raised, so Load alone does not tell the caller whether the line
                        ' exists.
                        If dr.Read() Then
                            ' DTID is read without a null check, so a NULL there throws; the other
                            ' columns map NULL to an empty string or zero, the same defaults
                            ' Insert and Update turn back into NULL.
                            Me.DTID = dr.GetString(dr.GetOrdinal("DTID"))
                            Me.DocID = If(dr.IsDBNull(dr.GetOrdinal("DocID")), String.Empty, dr.GetString(dr.GetOrdinal("DocID")))
                            Me.ProductID = If(dr.IsDBNull(dr.GetOrdinal("ProductID")), String.Empty, dr.GetString(dr.GetOrdinal("ProductID")))
                            Me.ProductName = If(dr.IsDBNull(dr.GetOrdinal("ProductName")), String.Empty, dr.GetString(dr.GetOrdinal("ProductName")))
                            Me.UnitID = If(dr.IsDBNull(dr.GetOrdinal("UnitID")), String.Empty, dr.GetString(dr.GetOrdinal("UnitID")))
                            Me.WHID = If(dr.IsDBNull(dr.GetOrdinal("WHID")), String.Empty, dr.GetString(dr.GetOrdinal("WHID")))
                            Me.ShelfID = If(dr.IsDBNull(dr.GetOrdinal("ShelfID")), String.Empty, dr.GetString(dr.GetOrdinal("ShelfID")))
                            Me.AmtQty = If(dr.IsDBNull(dr.GetOrdinal("AmtQty")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmtQty")))
                            Me.AmtPrice = If(dr.IsDBNull(dr.GetOrdinal("AmtPrice")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmtPrice")))
                            Me.AmtTotal = If(dr.IsDBNull(dr.GetOrdinal("AmtTotal")), Decimal.Zero, dr.GetDecimal(dr.GetOrdinal("AmtTotal")))
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Errors are logged and rethrown. A failure partway through reading can leave the
            ' object partly filled.
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
    Public Function Save() As Boolean
        ' IsNew defaults to False, so a new line must set IsNew to True or Save will run Update
        ' instead. A successful Insert clears IsNew, so a second Save runs Update.
        If IsNew Then
            Return Insert()
        Else
            Return Update()
        End If
    End Function
    ''' <summary>
    ''' Sends every property to the add procedure; a failure is logged and returned as False, and
    ''' IsNew stays True, so the next Save tries Insert again.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICAddICIssueDT", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' DTID is passed without the null mapping, so an empty DTID is sent as an
                    ' empty string, not NULL.
                    cm.Parameters.AddWithValue("@DTID", _DTID)
                    cm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    cm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    cm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    cm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    cm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    ' A zero amount is stored as NULL: AmtQty 0 goes out as NULL and Load reads it
                    ' back as 0, while AmtQty 2.5 is stored as 2.5.
                    cm.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
                    cm.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
                    cm.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
                    cm.Parameters.AddWithValue("@ListNo", _ListNo)
                    cm.ExecuteNonQuery()
                End Using
            End Using
            ' Reached only after ExecuteNonQuery completes without an exception.
            IsNew = False
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Public, unlike Insert, so a loaded line can be written directly; it sends the same
    ''' parameters keyed by DTID and returns True even if no row matched, because the affected row
    ''' count is not read.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICUpdateICIssueDT", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DTID", _DTID)
                    cm.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
                    cm.Parameters.AddWithValue("@ProductID", SetNullValue(String.IsNullOrWhiteSpace(_ProductID), _ProductID))
                    cm.Parameters.AddWithValue("@ProductName", SetNullValue(String.IsNullOrWhiteSpace(_ProductName), _ProductName))
                    cm.Parameters.AddWithValue("@UnitID", SetNullValue(String.IsNullOrWhiteSpace(_UnitID), _UnitID))
                    cm.Parameters.AddWithValue("@WHID", SetNullValue(String.IsNullOrWhiteSpace(_WHID), _WHID))
                    cm.Parameters.AddWithValue("@ShelfID", SetNullValue(String.IsNullOrWhiteSpace(_ShelfID), _ShelfID))
                    cm.Parameters.AddWithValue("@AmtQty", SetNullValue(_AmtQty = Decimal.Zero, _AmtQty))
                    cm.Parameters.AddWithValue("@AmtPrice", SetNullValue(_AmtPrice = Decimal.Zero, _AmtPrice))
                    cm.Parameters.AddWithValue("@AmtTotal", SetNullValue(_AmtTotal = Decimal.Zero, _AmtTotal))
                    cm.Parameters.AddWithValue("@ListNo", _ListNo)
                    cm.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Shared, so a line can be deleted by its key without loading it first.
    ''' </summary>
    Public Shared Sub Remove(ByVal DTID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("ICDeleteICIssueDT", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@DTID", DTID)
                    cm.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' Errors are logged and rethrown, so the caller is told when a delete fails.
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns DBNull.Value when the caller's test is True, otherwise the value itself;
    ''' AddWithValue then takes the parameter type from whatever is returned.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then Return DBNull.Value Else Return value
    End Function
End Class
