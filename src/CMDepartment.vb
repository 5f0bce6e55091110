' Adds department lookups and checks on top of CMDepartmentBase, each as a shared method that
' opens its own connection and calls one stored procedure. Results come back in three ways: a
' scalar from ExecuteScalar, an output parameter read after ExecuteNonQuery, or a table filled by
' an adapter and keyed on DeptID. No method throws on error; each logs and returns a fixed value
' instead. Lookups return 0, Nothing or an empty string, and the Boolean existence and usage
' checks return True, so a failed check reads as found.
Imports Microsoft.VisualBasic
Imports Microsoft.Data.SqlClient
Imports System.Data

Public Class CMDepartment
    Inherits CMDepartmentBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new GUID in its default hyphenated form, 36 characters made of groups of 8, 4, 4,
    ''' 4 and 12 hex digits.
    ''' </summary>
    Public Shared Function NewID() As [String]
        Return System.Guid.NewGuid.ToString()
    End Function

#Region "Public methods"

    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMRowCountCMDepartment", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' No row converts to 0, while a NULL result makes Convert.ToInt32 throw and
                    ' the method return 0. As a result, 0 cannot tell an empty table from an
                    ' error.
                    Return Convert.ToInt32(comm.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllCMDepartmentSearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMGetAllCMDepartmentSearch", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' The adapter fills a DataTable directly rather than a DataSet, using the
                    ' connection that is already open and leaving it open.
                    Dim dt As New DataTable()
                    Using da As New SqlDataAdapter(comm)
                        da.Fill(dt)
                    End Using

                    ' Keying on DeptID lets callers use Rows.Find. Duplicate or null DeptID values
                    ' make this assignment throw, and the method then returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DeptID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMDepartmentSearch", ex)
            Return Nothing
        End Try
    End Function

    Public Shared Function GetDeptNameByDeptID(DeptID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMGetNameCMDepartment_ByDeptID", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@DeptID", DeptID)
                    ' The name comes back through an output parameter of up to 200 characters, not
                    ' a result set, so it is read from the parameter after ExecuteNonQuery.
                    comm.Parameters.Add("@DeptName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

                    comm.ExecuteNonQuery()
                    If comm.Parameters("@DeptName").Value IsNot DBNull.Value Then
                        Return comm.Parameters("@DeptName").Value.ToString()
                    End If

                    ' A NULL output, a department that is not found and an error all give the same
                    ' empty string.
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetDeptNameByDeptID", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByDeptCode(DeptID As [String], DeptCode As [String]) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMExistsCMDepartment_ByDeptCode", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    ' Both the ID and the code go to the procedure. The code is sent untrimmed,
                    ' unlike the values in the two name checks below.
                    comm.Parameters.AddWithValue("@DeptID", DeptID)
                    comm.Parameters.AddWithValue("@DeptCode", DeptCode)

                    Return Convert.ToInt32(comm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDeptCode", ex)
            ' A failure reads as a duplicate, so a check built on this stops the value.
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns a String rather than a Boolean: the ID found for DeptCode comes back in a
    ''' VarChar(50) output parameter. An empty string means the output was NULL or the call failed.
    ''' </summary>
    Public Shared Function ExisteByDeptCodeOnly(DeptCode As [String]) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMExistsCMDepartment_ByDeptCodeOnly", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    ' The output parameter is added before the input. For a stored procedure,
                    ' SqlClient binds parameters by name, so their order does not matter.
                    comm.Parameters.Add("@DeptID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    comm.Parameters.AddWithValue("@DeptCode", DeptCode)

                    comm.ExecuteNonQuery()
                    If comm.Parameters("@DeptID").Value IsNot DBNull.Value Then
                        Return comm.Parameters("@DeptID").Value.ToString()
                    End If

                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDeptCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByDeptName(DeptID As [String], DeptName As [String]) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMExistsCMDepartment_ByDeptName", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@DeptID", DeptID)
                    ' Surrounding spaces are trimmed before the comparison. A Nothing name throws
                    ' here, and the method then returns True.
                    comm.Parameters.AddWithValue("@DeptName", DeptName.Trim())

                    Dim rValue As Object = comm.ExecuteScalar()
                    ' Nothing (no row) and DBNull both count as not found, while a count such as 2
                    ' returns True.
                    If (rValue IsNot Nothing) AndAlso (rValue IsNot DBNull.Value) Then
                        Return (Convert.ToInt32(rValue) > 0)
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDeptName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByDeptNameEng(DeptID As [String], DeptName As [String]) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMExistsCMDepartment_ByDeptNameEng", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@DeptID", DeptID)
                    ' The argument named DeptName is trimmed and sent as @DeptNameEng, so a
                    ' Nothing value throws and the method returns True.
                    comm.Parameters.AddWithValue("@DeptNameEng", DeptName.Trim())
                    Dim rValue As Object = comm.ExecuteScalar()
                    If (rValue IsNot Nothing) AndAlso (rValue IsNot DBNull.Value) Then
                        Return (Convert.ToInt32(rValue) > 0)
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDeptNameEng", ex)
            Return True
        End Try
    End Function

    Public Shared Function UsedDeptID(DeptID As [String]) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using comm As New SqlCommand("CMUsedCMDepartment", conn)
                    comm.CommandType = CommandType.StoredProcedure
                    comm.Parameters.AddWithValue("@DeptID", DeptID)
                    ' The usage count comes back as a BigInt output parameter and is read as
                    ' Int64; for example, 3 gives True, while 0 or NULL gives False.
                    comm.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    comm.ExecuteNonQuery()

                    Dim rValue As Object = comm.Parameters("@HaveUsed").Value
                    If rValue IsNot DBNull.Value Then
                        Return (Convert.ToInt64(rValue) > 0)
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedDeptID", ex)
            ' A failure reads as "in use".
            Return True
        End Try
    End Function

#End Region
End Class
