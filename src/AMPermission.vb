' Adds a GUID-based ID generator and shared query and delete helpers for permission rows. Each
' query runs a stored procedure and turns every result row into a dictionary keyed by column name,
' so callers read values by column name and need no fixed row type. The three query methods log
' failures and return the list built so far, empty or partly filled. RemoveByGroupID rethrows
' instead.
Imports Microsoft.Data.SqlClient

Public Class AMPermission
    Inherits AMPermissionBase

    ''' <summary>
    ''' Guid.ToString uses the "D" format: 36 characters of lowercase hex digits and hyphens. A new
    ''' value is produced on every call, with no database round trip.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    ''' <summary>
    ''' Rows come back in the order the procedure returns them, one dictionary per row.
    ''' </summary>
    Public Shared Function GetAMPermissionMoreAction(ByVal UserID As String) As List(Of Dictionary(Of String, Object))
        Dim lst As New List(Of Dictionary(Of String, Object))
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMGetAMPermissionMoreAction", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UserID", UserID)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            Dim dict As New Dictionary(Of String, Object)
                            For i = 0 To dr.FieldCount - 1
                                ' A SQL NULL arrives as DBNull.Value, not Nothing, so callers must
                                ' test for DBNull. Two result columns with the same name make Add
                                ' throw, which ends the read and leaves only the rows built before
                                ' that point.
                                dict.Add(dr.GetName(i), dr(i))
                            Next
                            lst.Add(dict)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' There is no rethrow, so a failed connection and a user with no rows both yield an
            ' empty list.
            log.Error("GetAMPermissionMoreAction", ex)
        End Try

        Return lst
    End Function

    ''' <summary>
    ''' Same row-to-dictionary shape as GetAMPermissionMoreAction, filtered by both UserID and
    ''' FormName in the procedure.
    ''' </summary>
    Public Shared Function GetAMPermissionByUserID(ByVal UserID As String, ByVal FormName As String) As List(Of Dictionary(Of String, Object))
        Dim lst As New List(Of Dictionary(Of String, Object))
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMGetAMPermission_ByUserID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UserID", UserID)
                    cmd.Parameters.AddWithValue("@FormName", FormName)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            Dim dict As New Dictionary(Of String, Object)
                            For i = 0 To dr.FieldCount - 1
                                dict.Add(dr.GetName(i), dr(i))
                            Next
                            lst.Add(dict)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Failures are swallowed here too, so a partial list can reach the caller after an
            ' error in the middle of a read.
            log.Error("GetAMPermissionByUserID", ex)
        End Try

        Return lst
    End Function

    ''' <summary>
    ''' Same shape again, filtered by UserID and MenuCode. Failure handling matches the other two
    ''' queries.
    ''' </summary>
    Public Shared Function GetAMPermissionByMenuCode(ByVal UserID As String, ByVal MenuCode As String) As List(Of Dictionary(Of String, Object))
        Dim lst As New List(Of Dictionary(Of String, Object))
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMGetAMPermission_ByMenuCode", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@UserID", UserID)
                    cmd.Parameters.AddWithValue("@MenuCode", MenuCode)
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            Dim dict As New Dictionary(Of String, Object)
                            For i = 0 To dr.FieldCount - 1
                                dict.Add(dr.GetName(i), dr(i))
                            Next
                            lst.Add(dict)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAMPermissionByMenuCode", ex)
        End Try

        Return lst
    End Function

    ''' <summary>
    ''' A failure is logged and rethrown, so the caller knows when the group's permissions were
    ''' not removed.
    ''' </summary>
    Public Shared Sub RemoveByGroupID(ByVal GroupID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("AMDeleteAMPermission_ByGroupID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@GroupID", GroupID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("RemoveByGroupID", ex)
            Throw
        End Try
    End Sub
End Class
