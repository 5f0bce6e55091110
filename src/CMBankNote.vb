' Adds shared queries for bank note records on top of CMBankNoteBase; each database method opens
' its own connection and runs one stored procedure. Every database method logs a failure and
' returns a fixed answer instead of throwing: 0, Nothing or String.Empty, or True for the
' existence and in-use checks. A True from those checks can therefore mean either a match or a
' failed call, and only the log tells the two apart.
Imports System
Imports System.Data
Imports System.Data.Common
Imports Microsoft.Data.SqlClient
Imports log4net

Public Class CMBankNote
    Inherits CMBankNoteBase

#Region " Public Shared Methods "

    ''' <summary>
    ''' Get UNIQUEIDENTIFIER
    ''' </summary>
    Public Shared Function NewID() As String
        ' Guid.ToString() gives the 36-character hyphenated form,
        ' xxxxxxxx-xxxx-xxxx-xxxx-xxxxxxxxxxxx, and each call produces a new value.
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' Check Total Bank Notes
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMRowCountCMBankNote", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' ExecuteScalar gives Nothing when no row comes back, and that converts to 0.
                    ' An error also returns 0, so 0 does not prove the table is empty.
                    Return Convert.ToInt32(command.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Fills the table straight from the procedure and keys it on BankNoteID so callers can use
    ''' Rows.Find. Any failure is logged and gives Nothing.
    ''' </summary>
    Public Shared Function GetAllCMBankNoteSearch() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetAllCMBankNoteSearch", connection)
                    command.CommandType = CommandType.StoredProcedure
                    Dim data As New DataTable
                    Using adapter As New SqlDataAdapter(command)
                        adapter.Fill(data)
                    End Using
                    data.PrimaryKey = New DataColumn() {data.Columns("BankNoteID")}
                    Return data
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMBankNoteSearch", ex)
            Return Nothing
        Finally
        End Try
    End Function

    Public Shared Function GetBankNoteNameByBankNoteID(BankNoteID As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetNameCMBankNote_ByBankNoteID", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    ' A variable-length output parameter needs a size, and 200 caps how many
                    ' characters of the name come back. A NULL output or any error gives
                    ' String.Empty.
                    command.Parameters.Add("@BankNoteName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    command.ExecuteNonQuery()
                    If command.Parameters("@BankNoteName").Value IsNot DBNull.Value Then
                        Return command.Parameters("@BankNoteName").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetBankNoteNameByBankNoteID", ex)
            Return String.Empty
        Finally
        End Try
    End Function

    ''' <summary>
    ''' True when the procedure's count is above zero, and also on an error.
    ''' </summary>
    Public Shared Function ExisteByBankNoteCode(BankNoteID As String, BankNoteCode As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankNote_ByBankNoteCode", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    command.Parameters.AddWithValue("@BankNoteCode", BankNoteCode)
                    ' Unlike the name checks below, this result has no guard. A DBNull result
                    ' cannot be converted, so it lands in the Catch and gives True, while no row
                    ' gives Nothing, which converts to 0 and gives False.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBankNoteCode", ex)
            Return True
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Returns the BankNoteID read from the output parameter, up to 50 characters, and not a
    ''' Boolean. The output is String.Empty when the output parameter is NULL or when the call
    ''' fails, so an empty result covers both no match and an error.
    ''' </summary>
    Public Shared Function ExisteByBankNoteCodeOnly(BankNoteCode As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankNote_ByBankNoteCodeOnly", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.Add("@BankNoteID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    command.Parameters.AddWithValue("@BankNoteCode", BankNoteCode)
                    command.ExecuteNonQuery()
                    If command.Parameters("@BankNoteID").Value IsNot DBNull.Value Then
                        Return command.Parameters("@BankNoteID").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBankNoteCodeOnly", ex)
            Return String.Empty
        Finally
        End Try
    End Function

    Public Shared Function ExisteByBankNoteName(BankNoteID As String, BankNoteName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankNote_ByBankNoteName", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    ' The name is trimmed before the lookup, so " A " is checked as "A". A
                    ' Nothing name throws here and the method returns True.
                    command.Parameters.AddWithValue("@BankNoteName", BankNoteName.Trim())
                    Dim result = command.ExecuteScalar()
                    ' No row gives Nothing and a NULL count gives DBNull. This test catches both
                    ' and returns False instead of letting them reach Convert.ToInt32, while a
                    ' count of 1 gives True.
                    If (result IsNot Nothing) AndAlso (result IsNot DBNull.Value) Then
                        Return Convert.ToInt32(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBankNoteName", ex)
            Return True
        Finally
        End Try
    End Function

    Public Shared Function ExisteByBankNoteNameEng(BankNoteID As String, BankNoteName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankNote_ByBankNoteNameEng", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    command.Parameters.AddWithValue("@BankNoteNameEng", BankNoteName.Trim())
                    Dim result = command.ExecuteScalar()
                    If (result IsNot Nothing) AndAlso (result IsNot DBNull.Value) Then
                        Return Convert.ToInt32(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBankNoteNameEng", ex)
            Return True
        Finally
        End Try
    End Function

    Public Shared Function UsedBankNoteID(BankNoteID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMUsedCMBankNote", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@BankNoteID", BankNoteID)
                    ' SQL BigInt maps to Int64, hence Convert.ToInt64. Any value above zero, such
                    ' as 3, counts as used, and a NULL output gives False.
                    command.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    command.ExecuteNonQuery()
                    Dim HaveUsed As Object = command.Parameters("@HaveUsed").Value
                    If HaveUsed IsNot DBNull.Value Then
                        Return Convert.ToInt64(HaveUsed) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedBankNoteID", ex)
            ' A failure reports "used", so the note is not treated as free to change.
            Return True
        Finally
        End Try
    End Function

#End Region

End Class
