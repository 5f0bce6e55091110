' Shared data-access helpers for POS machine records. Each database method opens its own
' connection from DatabaseUtilities.ConnectionString and runs one stored procedure. It turns the
' scalar, table or output parameter into a plain .NET value. No state is kept between calls, so
' they can be called in any order. Each database method logs any exception and returns a fallback
' instead of throwing, and the fallbacks differ (0, Nothing, False, empty string or True), so
' callers must know which one each method uses.
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class POSMachine
    Inherits POSMachineBase

   
    ''' <summary>
    ''' Builds the ID locally as a random GUID in hyphenated 36-character form, with no database
    ''' check, so uniqueness rests on the GUID alone.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid().ToString()
    End Function

   
    Public Shared Function RowCount() As Integer
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("POSRowCountPOSMachine", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' A missing scalar (Nothing) converts to 0; a DBNull scalar makes Convert
                    ' throw, and the catch also returns 0.
                    Return Convert.ToInt32(command.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            ' A failure returns 0, the same value as an empty table.
            Return 0
        End Try
    End Function

    Public Shared Function GetAllPOSMachineSearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSGetAllPOSMachineSearch", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                    ' The key on POSID lets callers use Rows.Find by ID; duplicate or null POSID
                    ' values make this assignment throw, which ends in the catch.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("POSID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOSMachineSearch", ex)
            ' Callers must test for Nothing before using the table.
            Return Nothing
        End Try

    End Function

    Public Shared Function SetComputerActive(POSID As String, ComputerActive As String) As Boolean
        Try
            Using cnn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cnn.Open()
                Using cmd As New SqlCommand("POSUpdateComputerActivePOSMachine", cnn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    cmd.Parameters.AddWithValue("@ComputerActive", ComputerActive)
                    cmd.ExecuteNonQuery()
                    ' True only means the procedure ran without error; the affected row count is
                    ' not checked, so an unknown POSID still returns True.
                    Return True
                End Using
            End Using
        Catch ex As Exception
            log.Error("SetComputerActive", ex)
            Return False
        End Try
    End Function

    Public Shared Function GetComputerActive(POSID As String) As String
        Try
            Using cnn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cnn.Open()
                Using cmd As New SqlCommand("POSGetComputerActivePOSMachine", cnn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    ' The output is read as NVarChar(200), so a longer value comes back cut to 200
                    ' characters.
                    Dim parametro As SqlParameter = cmd.Parameters.Add("@ComputerActive", SqlDbType.NVarChar, 200)
                    parametro.Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    If parametro.Value IsNot DBNull.Value Then
                        'Si no es nulo, conviértelo a String
                        Return parametro.Value.ToString()
                    Else
                        ' A null output and a failure both give an empty string, so callers cannot
                        ' tell them apart.
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetComputerActive", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByPOSCode(POSID As String, POSCode As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSExistsPOSMachine_ByPOSCode", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    cmd.Parameters.AddWithValue("@POSCode", POSCode)
                    Dim result = Convert.ToInt32(cmd.ExecuteScalar())
                    ' A count above zero counts as a match; for example, a scalar of 2 returns
                    ' True and 0 returns False.
                    Return result > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByPOSCode", ex)
            ' On error this returns True, so a caller that blocks on True refuses the code while
            ' the lookup is failing.
            Return True
        End Try
    End Function

    Public Shared Function ExisteByPOSCodeOnly(POSCode As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSExistsPOSMachine_ByPOSCodeOnly", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The output is declared as VarChar(50) and read back by name after execution,
                    ' so its position among the parameters does not matter.
                    cmd.Parameters.Add("@POSID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@POSCode", POSCode)

                    cmd.ExecuteNonQuery()

                    ' An empty result means either that no machine has this code or that the call
                    ' failed.
                    If cmd.Parameters("@POSID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@POSID").Value.ToString()
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByPOSCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function DrawerMoneyExceed(POSID As String, DocDate As Date) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSDrawerMoneyExceed", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    cmd.Parameters.AddWithValue("@DocDate", DocDate)
                    'Parameter OUTPUT
                    Dim result As SqlParameter = cmd.Parameters.Add("@Result", SqlDbType.Bit)
                    result.Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    ' If the procedure leaves @Result null, Convert.ToBoolean throws, so both a
                    ' null output and any error end as False.
                    Return Convert.ToBoolean(result.Value)
                End Using
            End Using
        Catch ex As Exception
            log.Error("DrawerMoneyExceed", ex)
            Return False
        End Try
    End Function

    Public Shared Function UsedPOSID(POSID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("POSUsedPOSMachine", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@POSID", POSID)
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()

                    ' The value is read as Object so that DBNull can be tested before the Int64
                    ' conversion.
                    Dim HaveUsed As Object = cmd.Parameters("@HaveUsed").Value
                    If HaveUsed IsNot DBNull.Value Then
                        ' For example, a HaveUsed of 3 gives True and 0 gives False.
                        Return Convert.ToInt64(HaveUsed) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedPOSID", ex)
            ' On error the ID is reported as used, the opposite of the False given for a null
            ' output.
            Return True
        End Try
    End Function


End Class
