' Each method runs a stored procedure and reads its result in one of three ways: a scalar for
' RowCount and the code and name checks, an output parameter for GetGroupNameByGroupID,
' ExisteByGroupCodeOnly and UsedGroupID, or a DataTable filled from the result set for the search
' list. The methods share no state apart from the inherited log, so they can be called in any
' order. Every Boolean check falls back to True on failure. A failed check therefore reads as
' "taken" or "in use" rather than as free.
Imports LorbeDor.DataAccess.DatabaseUtilities
Imports Microsoft.Data.SqlClient

''' <summary>
''' Shared lookups for product groups. Each call uses its own connection and logs any exception. It
''' then returns a default (0, True, empty string or Nothing) instead of throwing.
''' </summary>
Public Class CMProductGroup
    Inherits CMProductGroupBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Guid.ToString gives the 36-character hyphenated form, and each call returns a new random
    ''' value.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMRowCountCMProductGroup", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' A Nothing or DBNull scalar converts to 0. An empty result and a logged
                    ' failure therefore both return 0.
                    Return Convert.ToInt32(sqlCmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllCMProductGroupSearch() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMGetAllCMProductGroupSearch", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' The table is filled directly, with no DataSet, so its schema comes only from
                    ' the procedure's first result set.
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(sqlCmd)
                        da.Fill(dt)
                    End Using
                    ' Keying on GroupID lets callers use Rows.Find. If two rows share a GroupID,
                    ' setting the key throws, and the method logs and returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("GroupID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductGroupSearch", ex)
            Return Nothing
        End Try
    End Function

    Public Shared Function GetGroupNameByGroupID(ByVal GroupID As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMGetNameCMProductGroup_ByGroupID", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@GroupID", GroupID)
                    ' The output parameter is read only after ExecuteNonQuery returns.
                    sqlCmd.Parameters.Add("@GroupName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    sqlCmd.ExecuteNonQuery()
                    ' DBNull and a failure both give String.Empty, so an empty result can mean
                    ' either "no name" or "lookup failed".
                    If sqlCmd.Parameters("@GroupName").Value IsNot DBNull.Value Then
                        Return sqlCmd.Parameters("@GroupName").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetGroupNameByGroupID", ex)
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Returns True for a scalar above zero. A null scalar converts to 0, and a failure returns
    ''' True, so the code reads as taken.
    ''' </summary>
    Public Shared Function ExisteByGroupCode(ByVal GroupID As String, ByVal GroupCode As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMExistsCMProductGroup_ByGroupCode", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@GroupID", GroupID)
                    sqlCmd.Parameters.AddWithValue("@GroupCode", GroupCode)
                    ' With a scalar of 2 the method returns True. With 0, Nothing or DBNull the
                    ' conversion gives 0, so it returns False.
                    Return Convert.ToInt32(sqlCmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByGroupCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Despite the name, this returns the matching GroupID as a string, not a Boolean. String.Empty
    ''' covers both "no group has this code" and a failed call.
    ''' </summary>
    Public Shared Function ExisteByGroupCodeOnly(ByVal GroupCode As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMExistsCMProductGroup_ByGroupCodeOnly", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    ' The output parameter is added before the input. The order is harmless
                    ' because stored procedure parameters bind by name.
                    sqlCmd.Parameters.Add("@GroupID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    sqlCmd.Parameters.AddWithValue("@GroupCode", GroupCode)
                    sqlCmd.ExecuteNonQuery()
                    If sqlCmd.Parameters("@GroupID").Value IsNot DBNull.Value Then
                        Return sqlCmd.Parameters("@GroupID").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByGroupCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByGroupName(ByVal GroupID As String, ByVal GroupName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMExistsCMProductGroup_ByGroupName", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@GroupID", GroupID)
                    ' The name is trimmed first, so " A " and "A" are looked up the same way. A
                    ' Nothing name throws at Trim, which is logged and returns True.
                    sqlCmd.Parameters.AddWithValue("@GroupName", GroupName.Trim())
                    Dim obj As Object = sqlCmd.ExecuteScalar()
                    ' A missing row (Nothing) and a DBNull scalar both return False before any
                    ' conversion is tried.
                    If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                        Return Convert.ToInt32(obj) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByGroupName", ex)
            ' Returning True makes a failed check look like a duplicate name, so a caller that
            ' tests this flag does not go ahead with the save.
            Return True
        End Try
    End Function

    Public Shared Function ExisteByGroupNameEng(ByVal GroupID As String, ByVal GroupName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMExistsCMProductGroup_ByGroupNameEng", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@GroupID", GroupID)
                    ' The same trim and Nothing behaviour as ExisteByGroupName apply here, but the
                    ' value is bound to @GroupNameEng.
                    sqlCmd.Parameters.AddWithValue("@GroupNameEng", GroupName.Trim())
                    Dim obj As Object = sqlCmd.ExecuteScalar()
                    If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                        Return Convert.ToInt32(obj) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByGroupNameEng", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the procedure reports a usage count above zero. DBNull returns False,
    ''' the same value as "not used"; a failure returns True, so it reads as in use.
    ''' </summary>
    Public Shared Function UsedGroupID(ByVal GroupID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString())
                connection.Open()
                Using sqlCmd As New SqlCommand("CMUsedCMProductGroup", connection)
                    sqlCmd.CommandType = CommandType.StoredProcedure
                    sqlCmd.Parameters.AddWithValue("@GroupID", GroupID)
                    ' BigInt maps to Int64, which is why the value is read with Convert.ToInt64
                    ' and not ToInt32.
                    sqlCmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    sqlCmd.ExecuteNonQuery()
                    Dim obj As Object
                    obj = sqlCmd.Parameters("@HaveUsed").Value
                    If obj IsNot DBNull.Value Then
                        ' A reported count of 3 gives True and a count of 0 gives False.
                        Return Convert.ToInt64(obj) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedGroupID", ex)
            Return True
        End Try
    End Function


End Class
