' Looks up and checks bank records through stored procedures, using one short-lived connection per
' call. Each shared method opens a connection from DatabaseUtilities.ConnectionString, runs a
' single procedure, and turns its scalar, output parameter or result set into a plain value. No
' state is shared between calls, and no call needs another to run first. On any exception a method
' logs it and returns a fixed fallback instead of throwing. Lookups fall back to zero, Nothing or
' an empty string, and the existence and usage checks fall back to True, so a failed check reads
' the same as a positive one.
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class CMBank
    Inherits CMBankBase

    ''' <summary>
    ''' Generates a new GUID as the unique key for a CMBank.
    ''' </summary>
    ''' <returns>The new unique ID.</returns>
    Public Shared Function NewID() As String
        ' ToString with no format gives the 36-character lowercase form with hyphens. That fits
        ' within the 50-character @BankID output parameter used by ExisteByBankCodeOnly.
        Return Guid.NewGuid.ToString()
    End Function

    ''' <summary>
    ''' Returns count of CMBank.
    ''' </summary>
    ''' <returns>A number.</returns>
    Public Shared Function RowCount() As Integer

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMRowCountCMBank", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' If the procedure returns no row, ExecuteScalar gives Nothing and
                    ' Convert.ToInt32 turns it into 0. A DBNull result throws, and the catch also
                    ' returns 0, so a 0 cannot tell an empty table from a failure.
                    Return (Convert.ToInt32(cmd.ExecuteScalar()))
                End Using
            End Using

        Catch e As Exception
            log.Error("RowCount", e)
            Return (0)
        End Try

    End Function

    ''' <summary>
    ''' Returns the whole search result set as a DataTable keyed on BankID, or Nothing if the query
    ''' or the key assignment fails.
    ''' </summary>
    Public Shared Function GetAllCMBankSearch() As DataTable

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMGetAllCMBankSearch", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' After Fill, the BankID key set below lets Rows.Find look rows up by ID. If
                    ' the filled rows already repeat a BankID, the key assignment throws and the
                    ' method returns Nothing.
                    Dim myDataTable As New DataTable
                    Using myDataAdapter As New SqlDataAdapter(cmd)
                        myDataAdapter.Fill(myDataTable)
                    End Using

                    ' Sets a primary key on the table to prevent duplicates.
                    myDataTable.PrimaryKey = New DataColumn() {myDataTable.Columns("BankID")}

                    Return (myDataTable)
                End Using
            End Using

        Catch e As Exception
            log.Error("GetAllCMBankSearch", e)
            Return (Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Returns back bank name.
    ''' </summary>
    ''' <returns>Bank Name</returns>
    Public Shared Function GetBankNameByBankID(BankID As String) As String

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMGetNameCMBank_ByBankID", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@BankID", BankID)
                    ' Output parameter values are filled only after ExecuteNonQuery returns, so
                    ' the read below must follow it. The parameter is sized to 200 characters.
                    cmd.Parameters.Add("@BankName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    ' A NULL output and a caught error below both come back as String.Empty, so an
                    ' empty result does not by itself mean the bank is missing.
                    If (cmd.Parameters("@BankName").Value IsNot DBNull.Value) Then
                        Return (cmd.Parameters("@BankName").Value.ToString())
                    Else
                        Return (String.Empty)
                    End If
                End Using
            End Using

        Catch e As Exception
            log.Error("GetBankNameByBankID", e)
            Return (String.Empty)
        End Try

    End Function

    ''' <summary>
    ''' Checks to see if a Bank ID and Bank Code exists.
    ''' </summary>
    ''' <param name="BankID">BankID</param>
    ''' <param name="BankCode">Bank Code</param>
    ''' <returns>True or False.</returns>
    Public Shared Function ExisteByBankCode(BankID As String, BankCode As String) As Boolean

        ' The procedure receives both the ID and the code. A count above zero gives True, and a
        ' missing scalar becomes 0 and gives False. Any exception, including a DBNull scalar
        ' failing to convert, gives True.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMExistsCMBank_ByBankCode", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@BankID", BankID)
                    cmd.Parameters.AddWithValue("@BankCode", BankCode)

                    Return (Convert.ToInt32(cmd.ExecuteScalar()) > 0)
                End Using
            End Using

        Catch e As Exception
            log.Error("ExisteByBankCode", e)
            Return (True)
        End Try

    End Function

    ''' <summary>
    ''' Returns the BankID that the procedure writes to its 50-character output parameter for the
    ''' given code. It returns String.Empty when that output is NULL or the call fails.
    ''' </summary>
    Public Shared Function ExisteByBankCodeOnly(BankCode As String) As String

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMExistsCMBank_ByBankCodeOnly", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.Add("@BankID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@BankCode", BankCode)

                    cmd.ExecuteNonQuery()

                    If (cmd.Parameters("@BankID").Value IsNot DBNull.Value) Then
                        Return (cmd.Parameters("@BankID").Value.ToString())
                    Else
                        Return (String.Empty)
                    End If
                End Using
            End Using

        Catch e As Exception
            log.Error("ExisteByBankCodeOnly", e)
            Return (String.Empty)
        End Try

    End Function

    ''' <summary>
    ''' Unlike ExisteByBankCode, a scalar that is Nothing or DBNull is checked first and gives False
    ''' rather than throwing. Any exception still gives True.
    ''' </summary>
    Public Shared Function ExisteByBankName(BankID As String, BankName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMBank_ByBankName", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@BankID", BankID)
                    ' Trim removes leading and trailing spaces before the check. A Nothing name
                    ' throws here and the method returns True.
                    cmd.Parameters.AddWithValue("@BankName", BankName.Trim())
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return (Convert.ToInt32(result) > 0)
                    End If
                    Return False
                End Using
            End Using
        Catch e As Exception
            log.Error("ExisteByBankName", e)
            Return (True)
        End Try
    End Function

    Public Shared Function ExisteByBankNameEng(BankID As String, BankName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMBank_ByBankNameEng", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@BankID", BankID)
                    cmd.Parameters.AddWithValue("@BankNameEng", BankName.Trim())
                    Dim result = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return (Convert.ToInt32(result) > 0)
                    End If
                    Return False
                End Using
            End Using
        Catch e As Exception
            log.Error("ExisteByBankNameEng", e)
            Return (True)
        End Try
    End Function

    Public Shared Function UsedBankID(BankID As String) As Boolean

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMUsedCMBank", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@BankID", BankID)
                    ' BigInt maps to Int64, so the count is read with Convert.ToInt64, and a count
                    ' beyond Int32 range still converts.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    Dim CountUsed = cmd.Parameters("@HaveUsed").Value
                    ' A NULL count gives False. An error gives True, so a failed check reads
                    ' as "in use".
                    If (CountUsed IsNot DBNull.Value) Then
                        Return (Convert.ToInt64(CountUsed) > 0)
                    Else
                        Return (False)
                    End If
                End Using
            End Using

        Catch e As Exception
            log.Error("UsedBankID", e)
            Return (True)
        End Try

    End Function

End Class
