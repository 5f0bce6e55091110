' Adds shared user-group queries on top of AMUserGroupBase: new IDs, a row count, a search table
' keyed by GroupID, and checks on whether a code or name is taken or a group is in use. Each query
' opens its own connection, runs one stored procedure, and logs errors instead of throwing them.
' Each method has its own failure value: RowCount gives 0, the search gives Nothing, the code-only
' lookup gives an empty string, and the Boolean checks give True, so a failed check blocks the
' action instead of allowing it.
Imports Microsoft.Data.SqlClient

Public Class AMUserGroup
    Inherits AMUserGroupBase

    ''' <summary>
    ''' Produces a new Guid in its default hyphenated 36-character form. This fits the 50-character
    ''' GroupID parameter used below.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMRowCountAMUserGroup", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' A NULL scalar converts to 0. Because errors also return 0, an empty table
                    ' and a failed call look the same.
                    Return Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch e As Exception
            log.Error("RowCount", e)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataTable directly and keys it on GroupID so that Rows.Find works. Duplicate or NULL
    ''' GroupID values make the key assignment throw, and the method then returns Nothing.
    ''' </summary>
    Public Shared Function GetAllAMUserGroupSearch() As DataTable
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMGetAllAMUserGroupSearch", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dt = New DataTable()
                    Using da = New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    dt.PrimaryKey = {dt.Columns("GroupID")}
                    Return dt
                End Using
            End Using
        Catch e As Exception
            log.Error("GetAllAMUserGroupSearch", e)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' False comes from a zero count. Any error gives True, so a failed check reads as taken.
    ''' </summary>
    Public Shared Function ExisteByGroupCode(ByVal GroupID As String, ByVal GroupCode As String) As Boolean
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMExistsAMUserGroup_ByGroupCode", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@GroupID", GroupID)
                    ' A DBNull scalar makes Convert.ToInt32 throw, so it ends up as True through
                    ' the catch block, unlike ExisteByGroupName.
                    cmd.Parameters.AddWithValue("@GroupCode", GroupCode)
                    Return (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch e As Exception
            log.Error("ExisteByGroupCode", e)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns the GroupID of the group that has this code, read from the output parameter. An
    ''' empty string means either that no group matched or that the call failed.
    ''' </summary>
    Public Shared Function ExisteByGroupCodeOnly(ByVal GroupCode As String) As String
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMExistsAMUserGroup_ByGroupCodeOnly", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The output parameter is a VarChar of size 50, so a longer GroupID would come
                    ' back cut to 50 characters.
                    cmd.Parameters.Add("@GroupID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@GroupCode", GroupCode)
                    cmd.ExecuteNonQuery()
                    ' DBNull here means the procedure left the output unset, and this is reported
                    ' as an empty string.
                    If cmd.Parameters("@GroupID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@GroupID").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch e As Exception
            log.Error("ExisteByGroupCodeOnly", e)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Unlike ExisteByGroupCode, this checks for both Nothing and DBNull before converting, so an
    ''' empty or NULL scalar gives False instead of True.
    ''' </summary>
    Public Shared Function ExisteByGroupName(ByVal GroupID As String, ByVal GroupName As String) As Boolean
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMExistsAMUserGroup_ByGroupName", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@GroupID", GroupID)
                    ' Only surrounding spaces are trimmed. A Nothing name throws here and gives
                    ' True.
                    cmd.Parameters.AddWithValue("@GroupName", GroupName.Trim)
                    Dim obj As Object = cmd.ExecuteScalar
                    If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                        Return (Convert.ToInt32(obj) > 0)
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch e As Exception
            log.Error("ExisteByGroupName", e)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Reads a BigInt output count of the uses of this group. For example, 3 gives True and 0 gives
    ''' False.
    ''' </summary>
    Public Shared Function UsedGroupID(ByVal GroupID As String) As Boolean
        Try
            Using cn = New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd = New SqlCommand("AMUsedAMUserGroup", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@GroupID", GroupID)
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    Dim haveUsed As Object = cmd.Parameters("@HaveUsed").Value
                    ' NULL means not used. Errors return True, so a failed check reads as "in
                    ' use".
                    If haveUsed IsNot DBNull.Value Then
                        ' Convert.ToInt64 matches the BigInt output type, so large counts do not
                        ' overflow.
                        Return (Convert.ToInt64(haveUsed) > 0)
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch e As Exception
            log.Error("UsedGroupID", e)
            Return True
        End Try
    End Function
End Class
