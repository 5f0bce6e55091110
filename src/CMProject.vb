' Extends CMProjectBase with shared queries that each open their own connection, call one stored
' procedure and return a scalar, a table or an output-parameter value. Most checks send a
' ProjectID together with the code or name being tested, while ExisteByProjectCodeOnly goes the
' other way and reads a ProjectID back through an output parameter. Answers come either from
' ExecuteScalar or from output parameters read after ExecuteNonQuery, with DBNull mapped to an
' empty string or False.
Imports Microsoft.Data.SqlClient
#Region "CMProject"

''' <summary>
''' Project lookups and uniqueness checks. On an error each method logs and returns a neutral
''' value: 0, Nothing or an empty string; the uniqueness and in-use checks return True.
''' </summary>
Public Class CMProject
    Inherits CMProjectBase

#Region "Shared Methods"

    ''' <summary>
    ''' Returns a random GUID in its default form: 36 characters, lowercase hex digits in groups of
    ''' 8, 4, 4, 4 and 12 joined by hyphens.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid.ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMRowCountCMProject", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' A missing scalar converts to 0, so an empty result reads the same as an
                    ' error.
                    Return Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllCMProjectSearch() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetAllCMProjectSearch", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' Fills a DataTable directly with the first result set only. The ProjectID key
                    ' then supports Rows.Find, and duplicate or null IDs make the key assignment
                    ' throw, so the method returns Nothing.
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    dt.PrimaryKey = {dt.Columns("ProjectID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProjectSearch", ex)
            Return Nothing
        End Try
    End Function

    Public Shared Function GetProjectNameByProjectID(ByVal ProjectID As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetNameCMProject_ByProjectID", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
                    ' The name comes back through this output parameter rather than a result set,
                    ' so ExecuteNonQuery is enough; SqlClient needs a size for a variable-length
                    ' output parameter.
                    cmd.Parameters.Add("@ProjectName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    ' DBNull maps to an empty string, so a missing name and a failed call both
                    ' return String.Empty.
                    If cmd.Parameters("@ProjectName").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@ProjectName").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetProjectNameByProjectID", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByProjectCode(ByVal ProjectID As String, ByVal ProjectCode As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProject_ByProjectCode", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
                    cmd.Parameters.AddWithValue("@ProjectCode", ProjectCode)

                    ' Any positive count gives True. A Nothing scalar converts to 0 and gives
                    ' False, while a DBNull scalar makes Convert throw and lands in the catch.
                    Return (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProjectCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns a String, not a Boolean: the ProjectID of the project holding ProjectCode, or an
    ''' empty string when the output is DBNull.
    ''' </summary>
    Public Shared Function ExisteByProjectCodeOnly(ByVal ProjectCode As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProject_ByProjectCodeOnly", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' Declared before @ProjectCode; with CommandType.StoredProcedure, SqlClient
                    ' binds parameters by name, so their order here does not matter.
                    cmd.Parameters.Add("@ProjectID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@ProjectCode", ProjectCode)
                    cmd.ExecuteNonQuery()

                    If cmd.Parameters("@ProjectID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@ProjectID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProjectCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByProjectName(ByVal ProjectID As String, ByVal ProjectName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProject_ByProjectName", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
                    ' The name is trimmed before the check. A null ProjectName throws here,
                    ' and the method returns True.
                    cmd.Parameters.AddWithValue("@ProjectName", ProjectName.Trim())
                    Dim count As Object = cmd.ExecuteScalar()
                    ' Unlike ExisteByProjectCode, a Nothing or DBNull scalar is checked explicitly
                    ' and treated as no match, so only a positive count returns True.
                    If count IsNot Nothing AndAlso count IsNot DBNull.Value Then
                        Return Convert.ToInt32(count) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProjectName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByProjectNameEng(ByVal ProjectID As String, ByVal ProjectName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProject_ByProjectNameEng", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
                    cmd.Parameters.AddWithValue("@ProjectNameEng", ProjectName.Trim())
                    Dim count As Object = cmd.ExecuteScalar()
                    If count IsNot Nothing AndAlso count IsNot DBNull.Value Then
                        Return Convert.ToInt32(count) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByProjectNameEng", ex)
            Return True
        End Try
    End Function

    Public Shared Function UsedProjectID(ByVal ProjectID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMUsedCMProject", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
                    ' The usage count arrives as a BigInt output, hence Convert.ToInt64. For
                    ' example, 3 gives True, while 0 and DBNull both give False.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    Dim returnValue As Object = cmd.Parameters("@HaveUsed").Value
                    If returnValue IsNot DBNull.Value Then
                        Return Convert.ToInt64(returnValue) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedProjectID", ex)
            Return True
        End Try
    End Function

#End Region

End Class

#End Region
