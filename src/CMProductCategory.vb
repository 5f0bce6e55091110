' Adds shared query methods to the category record class, covering a new ID, a row count, a keyed
' table for search, a name lookup, duplicate checks and an in-use check. Each method opens its own
' connection, runs one stored procedure and disposes everything before returning, so no state is
' shared and the calls can come in any order. None of them rethrows. Errors are logged through the
' inherited log and replaced by a fallback value, and that value differs from method to method.
Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.Data.SqlClient

Public Class CMProductCategory
    Inherits CMProductCategoryBase
    ''' <summary>
    ''' Returns a fresh GUID in its default 36-character hyphenated form, which fits within the
    ''' 50-character VarChar that the code-only lookup uses for IDs.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function
    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMRowCountCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' ExecuteScalar gives Nothing when no row comes back, and Nothing converts to
                    ' 0. A DBNull scalar makes Convert throw, and the catch below handles it.
                    Return Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            ' Nothing in an Integer function is 0, so to the caller a failure looks the same as an
            ' empty table.
            Return Nothing
        End Try
    End Function
    Public Shared Function GetAllCMProductCategorySearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetAllCMProductCategorySearch", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    ' Keying on CategoryID lets callers use Rows.Find with an ID. If the result
                    ' holds a duplicate or NULL ID, setting the key throws and Nothing is
                    ' returned.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("CategoryID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductCategorySearch", ex)
            Return Nothing
        End Try
    End Function
    Public Shared Function GetCategoryNameByCategoryID(ByVal CategoryID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetNameCMProductCategory_ByCategoryID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    ' The output is capped at 200 characters. A NULL output is returned as an
                    ' empty string, which is the same value an error returns.
                    cmd.Parameters.Add("@CategoryName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    If Not cmd.Parameters("@CategoryName").Value Is DBNull.Value Then
                        Return cmd.Parameters("@CategoryName").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetCategoryNameByCategoryID", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByCategoryCode(ByVal CategoryID As String, ByVal CategoryCode As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductCategory_ByCategoryCode", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    cmd.Parameters.AddWithValue("@CategoryCode", CategoryCode)
                    ' No row gives Nothing, which converts to 0 and so returns False. A DBNull
                    ' scalar throws and is caught below.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryCode", ex)
            ' Errors return True, so a failed check reads as a match.
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Returns the matching CategoryID from the output parameter, not a Boolean. An empty string
    ''' means either no match or an error, and callers cannot tell the two apart.
    ''' </summary>
    Public Shared Function ExisteByCategoryCodeOnly(ByVal CategoryCode As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductCategory_ByCategoryCodeOnly", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.Add("@CategoryID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@CategoryCode", CategoryCode)
                    cmd.ExecuteNonQuery()
                    If Not cmd.Parameters("@CategoryID").Value Is DBNull.Value Then
                        Return cmd.Parameters("@CategoryID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryCodeOnly", ex)
            Return String.Empty
        End Try
    End Function
    Public Shared Function ExisteByCategoryName(ByVal CategoryID As String, ByVal CategoryName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductCategory_ByCategoryName", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    ' A Nothing name throws here and the check returns True. Surrounding spaces
                    ' are removed before comparing.
                    cmd.Parameters.AddWithValue("@CategoryName", CategoryName.Trim())
                    Dim ScalarValue As Object = cmd.ExecuteScalar()
                    ' Unlike ExisteByCategoryCode, this method checks for a missing row or a
                    ' DBNull scalar and returns False instead of throwing.
                    If ScalarValue IsNot Nothing AndAlso ScalarValue IsNot DBNull.Value Then
                        Return Convert.ToInt32(ScalarValue) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByCategoryNameEng(ByVal CategoryID As String, ByVal CategoryName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductCategory_ByCategoryNameEng", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    ' Trimming and Nothing handling match ExisteByCategoryName, but the name goes
                    ' to the @CategoryNameEng parameter of its own procedure.
                    cmd.Parameters.AddWithValue("@CategoryNameEng", CategoryName.Trim())
                    Dim ScalarValue As Object = cmd.ExecuteScalar()
                    If ScalarValue IsNot Nothing AndAlso ScalarValue IsNot DBNull.Value Then
                        Return Convert.ToInt32(ScalarValue) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryNameEng", ex)
            ' Errors return True here, as in the other duplicate checks.
            Return True
        End Try
    End Function

    ''' <summary>
    ''' True when the BigInt output is above zero. A NULL output returns False; any error returns
    ''' True, so a failure reads as in use.
    ''' </summary>
    Public Shared Function UsedCategoryID(ByVal CategoryID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMUsedCMProductCategory", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)
                    ' The output is BigInt, so it is read with ToInt64. ToInt32 would throw
                    ' OverflowException on a value above Int32.MaxValue.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    Dim result As Object = cmd.Parameters("@HaveUsed").Value
                    If result IsNot DBNull.Value Then
                        Return Convert.ToInt64(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedCategoryID", ex)
            Return True
        End Try
    End Function
End Class
