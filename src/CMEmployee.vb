' Runs employee lookups and checks as shared functions, each calling one stored procedure on its
' own connection. Some return whole results: a new GUID string for an ID, a row count, and a
' search table keyed by EmpID. Others read single values back through output parameters, such as a
' name, an EmpID matched to a code, or an in-use count. The duplicate checks send an EmpID
' together with a code or a trimmed name, and treat a positive count as a match.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Every query here opens its own connection, catches every exception, logs it and returns a
''' fallback (0, False, String.Empty or Nothing, or True for the duplicate and in-use checks), so
''' a failed call and a genuine empty answer look the same to the caller.
''' </summary>
Public Class CMEmployee
    Inherits CMEmployeeBase

    ''' <summary>
    ''' Guid.ToString() gives the hyphenated form of 32 hex digits plus 4 hyphens, 36 characters in
    ''' all.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function
    Public Shared Function RowCount() As Integer
        Dim result As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMRowCountCMEmployee", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' If ExecuteScalar returns Nothing, it converts to 0.
                    result = Convert.ToInt32(cm.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            result = 0
        End Try
        Return result
    End Function
    Public Shared Function GetAllCMEmployeeSearch() As DataTable
        Dim result As DataTable
        Dim dt As New DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetAllCMEmployeeSearch", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' Fills the DataTable directly rather than through a DataSet. It then keys the
                    ' table on EmpID for Rows.Find, and a duplicate or null EmpID makes that
                    ' assignment throw, so the method returns Nothing.
                    Using da As New SqlDataAdapter(cm)
                        da.Fill(dt)
                    End Using
                    dt.PrimaryKey = New DataColumn() {dt.Columns("EmpID")}
                    result = dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMEmployeeSearch", ex)
            result = Nothing
        End Try
        Return result
    End Function

    Public Shared Function GetEmpNameByEmpID(EmpID As String) As String
        Dim result As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMGetNameCMEmployee_ByEmpID", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@EmpID", EmpID)
                    ' The name comes back through an NVarChar output of size 200. If the procedure
                    ' leaves it unset or null, it reads as DBNull and the method returns an empty
                    ' string.
                    cm.Parameters.Add("@EmpName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    cm.ExecuteNonQuery()
                    If cm.Parameters("@EmpName").Value IsNot DBNull.Value Then
                        result = cm.Parameters("@EmpName").Value.ToString()
                    Else
                        result = String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetEmpNameByEmpID", ex)
            result = String.Empty
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Returns True on any positive count. Unlike ExisteByEmpName it has no DBNull guard, so a
    ''' DBNull scalar throws in Convert.ToInt32 and is reported as True, while Nothing converts to 0
    ''' and gives False.
    ''' </summary>
    Public Shared Function ExisteByEmpCode(EmpID As String, EmpCode As String) As Boolean
        Dim result As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMEmployee_ByEmpCode", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@EmpID", EmpID)
                    cm.Parameters.AddWithValue("@EmpCode", EmpCode)
                    result = Convert.ToInt32(cm.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByEmpCode", ex)
            result = True
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Returns a String rather than a Boolean. It is the EmpID that the procedure writes for this
    ''' code, or an empty string when nothing is written or the call fails, so callers test for
    ''' empty.
    ''' </summary>
    Public Shared Function ExisteByEmpCodeOnly(EmpCode As String) As String
        Dim result As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMEmployee_ByEmpCodeOnly", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    ' The VarChar(50) output is wide enough for the 36-character GUIDs that NewID
                    ' produces.
                    cm.Parameters.Add("@EmpID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cm.Parameters.AddWithValue("@EmpCode", EmpCode)
                    cm.ExecuteNonQuery()
                    If cm.Parameters("@EmpID").Value IsNot DBNull.Value Then
                        result = cm.Parameters("@EmpID").Value.ToString()
                    Else
                        result = String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByEmpCodeOnly", ex)
            result = String.Empty
        End Try
        Return result
    End Function
    Public Shared Function ExisteByEmpName(EmpID As String, EmpName As String) As Boolean
        Dim result As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMEmployee_ByEmpName", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@EmpID", EmpID)
                    ' Trimming stops leading or trailing spaces from hiding a duplicate; a
                    ' Nothing name throws here and the method returns True.
                    cm.Parameters.AddWithValue("@EmpName", EmpName.Trim())
                    ' No row (Nothing) or DBNull counts as no match; any positive count counts as
                    ' a match.
                    Dim read As Object = cm.ExecuteScalar()
                    If read Is Nothing OrElse read Is DBNull.Value Then
                        result = False
                    Else
                        result = Convert.ToInt32(read) > 0
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByEmpName", ex)
            result = True
        End Try
        Return result
    End Function
    Public Shared Function ExisteByEmpNameEng(EmpID As String, EmpName As String) As Boolean
        Dim result As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMExistsCMEmployee_ByEmpNameEng", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@EmpID", EmpID)
                    cm.Parameters.AddWithValue("@EmpNameEng", EmpName.Trim())
                    Dim read As Object = cm.ExecuteScalar()
                    If read Is Nothing OrElse read Is DBNull.Value Then
                        result = False
                    Else
                        result = Convert.ToInt32(read) > 0
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByEmpNameEng", ex)
            result = True
        End Try
        Return result
    End Function


    Public Shared Function UsedEmpID(EmpID As String) As Boolean
        Dim result As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cm As New SqlCommand("CMUsedCMEmployee", cn)
                    cm.CommandType = CommandType.StoredProcedure
                    cm.Parameters.AddWithValue("@EmpID", EmpID)
                    ' The in-use value arrives as a BigInt and is read with Convert.ToInt64, so a
                    ' count beyond Int32 range cannot overflow. DBNull counts as not used.
                    cm.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    cm.ExecuteNonQuery()
                    Dim i As Object = cm.Parameters("@HaveUsed").Value
                    If i IsNot DBNull.Value Then
                        result = Convert.ToInt64(i) > 0
                    Else
                        result = False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedEmpID", ex)
            ' A failed check reports the employee as in use, so it is not taken for a real "not
            ' used".
            result = True
        End Try
        Return result
    End Function

End Class
