' Maps one ICTrans record to properties and moves it to and from the database through stored
' procedures, each call opening its own connection from DatabaseUtilities.ConnectionString. Load
' copies a row into the properties and turns NULLs into an empty string, zero or 1 January 1900.
' Insert and Update map the other way: blank strings, a zero Total, and dates that
' DatabaseUtilities.DateIsNullOrEmpty reports as empty are all sent as DBNull. Save uses IsNew to
' choose between Insert and Update. Existe, Load and Remove log errors and rethrow them, while
' GetAllICTrans, Insert and Update log them and return Nothing or False.
Imports Microsoft.Data.SqlClient
Imports System.Data

Public MustInherit Class ICTransBase
    ''' <summary>
    ''' ICTrans logs through this same logger, so its entries also appear under the ICTransBase
    ''' name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(ICTransBase))

    ''' <summary>
    ''' DocID is the key: Load, Update and Remove find the row by it, and GetAllICTrans makes it the
    ''' DataTable's primary key. Insert and Update pass it unchanged and never turn it into DBNull,
    ''' so an empty DocID reaches the procedure as an empty string.
    ''' </summary>
    Public Property DocID As String = String.Empty
    Public Property DocType As String = String.Empty
    Public Property DocCode As String = String.Empty
    ''' <summary>
    ''' Load puts this same 1900-01-01 value in place of a NULL date. Whether Insert and Update then
    ''' send it as DBNull depends on DatabaseUtilities.DateIsNullOrEmpty.
    ''' </summary>
    Public Property DocDate As Date = New Date(1900, 1, 1)
    Public Property DeptID As String = String.Empty
    Public Property ProjectID As String = String.Empty
    Public Property EmpID As String = String.Empty
    Public Property EffectsStock As String = String.Empty
    ''' <summary>
    ''' Insert and Update send a zero Total as DBNull, so a real zero and a missing total reach the
    ''' procedure in the same form.
    ''' </summary>
    Public Property Total As Decimal = Decimal.Zero
    Public Property Remark As String = String.Empty
    Public Property CreateBy As String = String.Empty
    Public Property CreateDate As Date = New Date(1900, 1, 1)
    Public Property ModifyBy As String = String.Empty
    Public Property ModifyDate As Date = New Date(1900, 1, 1)
    ''' <summary>
    ''' False by default and never set by Load, so a new object needs IsNew set to True before its
    ''' first Save. Otherwise Save calls Update.
    ''' </summary>
    Public Property IsNew As Boolean = False

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns False when no row matches. A failed check is logged and rethrown, so False means the
    ''' document is absent.
    ''' </summary>
    Public Shared Function Existe(ByVal DocID As String) As Boolean
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("ICExistsICTrans", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)

                    ' A Nothing scalar converts to 0 and gives False. A DBNull scalar throws, is
                    ' logged, and is rethrown.
                    Dim count As Integer = Convert.ToInt32(command.ExecuteScalar())
                    ' Any positive count gives True. For example, a count of 2 from duplicate rows
                    ' still returns True.
                    Return (count > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function
    Public Shared Function GetAllICTrans() As DataTable
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("ICGetAllICTrans", conn)
                    command.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(command)
                        da.Fill(ds)
                    End Using

                    ' Tables(0) needs the procedure to return at least one result set. With none,
                    ' the index throws, and the error is logged and Nothing is returned.
                    Dim dt As DataTable = ds.Tables(0)
                    ' The key lets callers look up rows with Rows.Find by DocID. If DocID values
                    ' repeat, setting the key throws, and the method ends by returning Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllICTrans", ex)
            ' Nothing marks a failure, which is different from an empty table, so callers must
            ' check for Nothing before using the result.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' If no row matches, every property keeps its prior value. A failure part way through is
    ''' logged and rethrown, and the object may be left partly filled.
    ''' </summary>
    Public Overridable Sub Load(ByVal DocID As String)
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using command As New SqlCommand("ICGetICTrans", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)

                    Using rdr As SqlDataReader = command.ExecuteReader()
                        ' Only the first row is read, and any further rows from the procedure are
                        ' ignored.
                        If rdr.Read Then

                            ' Me is needed because the DocID parameter hides the property. There
                            ' is no DBNull check here, so a NULL DocID throws before any property
                            ' is assigned.
                            Me.DocID = rdr.GetString(rdr.GetOrdinal("DocID"))
                            DocType = If(rdr.IsDBNull(rdr.GetOrdinal("DocType")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocType")))
                            DocCode = If(rdr.IsDBNull(rdr.GetOrdinal("DocCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("DocCode")))
                            ' Date.Parse follows the current culture, but day and month are both
                            ' 01. The result is therefore 1 January 1900 under either day-month
                            ' order, the same as the property default.
                            DocDate = If(rdr.IsDBNull(rdr.GetOrdinal("DocDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("DocDate")))
                            DeptID = If(rdr.IsDBNull(rdr.GetOrdinal("DeptID")), String.Empty, rdr.GetString(rdr.GetOrdinal("DeptID")))
                            ProjectID = If(rdr.IsDBNull(rdr.GetOrdinal("ProjectID")), String.Empty, rdr.GetString(rdr.GetOrdinal("ProjectID")))
                            EmpID = If(rdr.IsDBNull(rdr.GetOrdinal("EmpID")), String.Empty, rdr.GetString(rdr.GetOrdinal("EmpID")))
                            EffectsStock = If(rdr.IsDBNull(rdr.GetOrdinal("EffectsStock")), String.Empty, rdr.GetString(rdr.GetOrdinal("EffectsStock")))
                            ' GetDecimal needs the column to be a SQL decimal or money type. Any
                            ' other type throws here, after the earlier properties have already
                            ' been assigned.
                            Total = If(rdr.IsDBNull(rdr.GetOrdinal("Total")), Decimal.Zero, rdr.GetDecimal(rdr.GetOrdinal("Total")))
                            Remark = If(rdr.IsDBNull(rdr.GetOrdinal("Remark")), String.Empty, rdr.GetString(rdr.GetOrdinal("Remark")))
                            CreateBy = If(rdr.IsDBNull(rdr.GetOrdinal("CreateBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("CreateBy")))
                            CreateDate = If(rdr.IsDBNull(rdr.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("CreateDate")))
                            ModifyBy = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("ModifyBy")))
                            ModifyDate = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
    Public Function Save() As Boolean
        If (Me.IsNew) Then
            Dim inserted As Boolean = Insert()
            ' IsNew is cleared only after a successful insert. A failed insert can be retried
            ' through Save, and once an insert succeeds, later Saves go to Update.
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function
    Private Function Insert() As Boolean
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("ICAddICTrans", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", _DocID)
                    ' String.IsNullOrWhiteSpace makes Nothing, an empty string and whitespace-only
                    ' text such as three spaces all go as DBNull. The same rule applies to every
                    ' string column below.
                    command.Parameters.AddWithValue("@DocType", SetNullValue(String.IsNullOrWhiteSpace(_DocType), _DocType))
                    command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    command.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    command.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    command.Parameters.AddWithValue("@EffectsStock", SetNullValue(String.IsNullOrWhiteSpace(_EffectsStock), _EffectsStock))
                    ' For example, a Total of 0D is sent as DBNull, while 0.01D is sent as 0.01.
                    command.Parameters.AddWithValue("@Total", SetNullValue(_Total = 0, _Total))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    command.ExecuteNonQuery()
                End Using
            End Using

            ' The row count from ExecuteNonQuery is not checked, so True only means the procedure
            ' ran without an exception.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Update is public and can be called directly without going through IsNew. It returns True
    ''' even when no row has this DocID, because the affected-row count is ignored.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("ICUpdateICTrans", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", _DocID)
                    command.Parameters.AddWithValue("@DocType", SetNullValue(String.IsNullOrWhiteSpace(_DocType), _DocType))
                    command.Parameters.AddWithValue("@DocCode", SetNullValue(String.IsNullOrWhiteSpace(_DocCode), _DocCode))
                    command.Parameters.AddWithValue("@DocDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_DocDate), _DocDate))
                    command.Parameters.AddWithValue("@DeptID", SetNullValue(String.IsNullOrWhiteSpace(_DeptID), _DeptID))
                    command.Parameters.AddWithValue("@ProjectID", SetNullValue(String.IsNullOrWhiteSpace(_ProjectID), _ProjectID))
                    command.Parameters.AddWithValue("@EmpID", SetNullValue(String.IsNullOrWhiteSpace(_EmpID), _EmpID))
                    command.Parameters.AddWithValue("@EffectsStock", SetNullValue(String.IsNullOrWhiteSpace(_EffectsStock), _EffectsStock))
                    command.Parameters.AddWithValue("@Total", SetNullValue(_Total = 0, _Total))
                    command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Failures are logged and rethrown, so the caller is told when the delete fails.
    ''' </summary>
    Public Shared Sub Remove(ByVal DocID As String)
        Try
            Using conn As New Microsoft.Data.SqlClient.SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using command As New SqlCommand("ICDeleteICTrans", conn)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@DocID", DocID)

                    ' A DocID that matches no row raises no error here, because the result of
                    ' ExecuteNonQuery is not checked.
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Each caller decides what counts as empty. Any other value is returned as it is, boxed as
    ''' Object, so AddWithValue takes the SQL parameter type from its runtime type.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function
End Class
