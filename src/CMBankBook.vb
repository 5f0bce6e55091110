' Adds shared bank-book lookups on top of CMBankBookBase: a new GUID key, a row count, a search
' table, the name and balance of one book, duplicate checks on code, PromptPay and names, and an
' in-use check. Each database method opens its own connection, runs one stored procedure and reads
' either a scalar or an output parameter. No method rethrows; every error is logged and mapped to
' a fallback value. The duplicate and in-use checks fall back to True, so a failed check reads as
' a conflict, while the lookups fall back to 0, String.Empty or Nothing.
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class CMBankBook
    Inherits CMBankBookBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns a new GUID in the default 36-character hyphenated form of 8-4-4-4-12 hex digits; it
    ''' makes no database call, so uniqueness does not rely on existing rows.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid.ToString
    End Function
    ''' <summary>
    ''' ExecuteScalar giving Nothing converts to 0, and an error also returns 0, so an empty table
    ''' and a failed count cannot be told apart.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMRowCountCMBankBook", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Return Convert.ToInt32(Command.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex) : Return 0
        End Try
    End Function

    Public Shared Function GetAllCMBankBookSearch() As DataTable
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMGetAllCMBankBookSearch", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    ' The table is filled directly, so only the first result set is kept; the
                    ' BookID key enables Rows.Find, and duplicate BookIDs make the assignment
                    ' throw, which ends in Nothing.
                    Dim dt As New DataTable
                    Using Adapter As New SqlDataAdapter(Command)
                        Adapter.Fill(dt)
                    End Using
                    dt.PrimaryKey = {dt.Columns("BookID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMBankBookSearch", ex) : Return Nothing
        End Try
    End Function

    Public Shared Function GetBookNameByBookID(ByVal BookID As String) As String
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMGetNameCMBankBook_ByBookID", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    Command.Parameters.Add("@BookName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    ' Output parameter values can only be read once ExecuteNonQuery has finished.
                    Command.ExecuteNonQuery()
                    ' A NULL name and an error both return String.Empty, so an empty result can
                    ' mean either.
                    If Command.Parameters("@BookName").Value IsNot DBNull.Value Then
                        Return Command.Parameters("@BookName").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetBookNameByBookID", ex) : Return String.Empty
        End Try
    End Function

    Public Shared Function GetBalanceByBookID(BookID As String) As Decimal
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMGetBalanceCMBankBook_ByBookID", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    ' Precision 16 and scale 4 are set on the output parameter so the returned
                    ' balance keeps up to four decimal places, for example 1234.5678, instead of
                    ' losing its fraction.
                    Dim ReturnValue As SqlParameter = Command.Parameters.Add("@Balance", SqlDbType.Decimal)
                    ReturnValue.Precision = 16
                    ReturnValue.Scale = 4
                    ReturnValue.Direction = ParameterDirection.Output
                    Command.ExecuteNonQuery()
                    If ReturnValue.Value IsNot DBNull.Value Then
                        Return Convert.ToDecimal(ReturnValue.Value)
                    Else
                        Return 0
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' Nothing in a Decimal function becomes 0, so an error, a NULL balance and a real zero
            ' balance all return 0.
            log.Error("GetBalanceByBookID", ex) : Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A failed check returns True, which reads as "duplicate code".
    ''' </summary>
    Public Shared Function ExisteByBookCode(ByVal BookID As String, ByVal BookCode As String) As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMExistsCMBankBook_ByBookCode", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    Command.Parameters.AddWithValue("@BookCode", BookCode)
                    ' When there is no row, ExecuteScalar gives Nothing, which Convert.ToInt32
                    ' turns into 0 and so False. A DBNull scalar throws instead, goes to the Catch
                    ' and returns True.
                    Return Convert.ToInt32(Command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBookCode", ex) : Return True
        End Try
    End Function
    Public Shared Function ExisteByBookCodeOnly(BookCode As String) As String
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMExistsCMBankBook_ByBookCodeOnly", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.Add("@BookID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    Command.Parameters.AddWithValue("@BookCode", BookCode)
                    Command.ExecuteNonQuery()
                    If Command.Parameters("@BookID").Value IsNot DBNull.Value Then
                        Return Command.Parameters("@BookID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBookCodeOnly", ex) : Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Like ExisteByBookCode, an error returns True, which reads as "taken".
    ''' </summary>
    Public Shared Function ExisteByPromptPay(ByVal BookID As String, ByVal PromptPay As String) As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMExistsCMBankBook_ByPromptPay", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    Command.Parameters.AddWithValue("@PromptPay", PromptPay)
                    ' Scalar handling matches ExisteByBookCode: no row gives False, and a DBNull
                    ' scalar throws and gives True.
                    Return Convert.ToInt32(Command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByPromptPay", ex) : Return True
        End Try
    End Function
    Public Shared Function ExisteByBookName(ByVal BookID As String, ByVal BookName As String) As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMExistsCMBankBook_ByBookName", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    ' The name is trimmed, so leading or trailing spaces do not hide a duplicate.
                    ' A Nothing name throws inside the Try and yields True.
                    Command.Parameters.AddWithValue("@BookName", BookName.Trim)
                    Dim vCount As Object = Command.ExecuteScalar()
                    ' Unlike ExisteByBookCode, Nothing and DBNull are checked before converting,
                    ' so a NULL count returns False instead of going to the Catch as True.
                    If vCount IsNot Nothing AndAlso vCount IsNot DBNull.Value Then
                        Return Convert.ToInt32(vCount) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBookName", ex) : Return True
        End Try
    End Function

    Public Shared Function ExisteByBookNameEng(ByVal BookID As String, ByVal BookName As String) As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMExistsCMBankBook_ByBookNameEng", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    Command.Parameters.AddWithValue("@BookNameEng", BookName.Trim)
                    Dim vCount As Object = Command.ExecuteScalar()
                    If vCount IsNot Nothing AndAlso vCount IsNot DBNull.Value Then
                        Return Convert.ToInt32(vCount) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBookNameEng", ex) : Return True
        End Try
    End Function

    ''' <summary>
    ''' HaveUsed is a BigInt, so it is read as Int64. NULL returns False; an error returns True, so
    ''' a failed check reports the book as used.
    ''' </summary>
    Public Shared Function UsedBookID(BookID As String) As Boolean
        Try
            Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                Connection.Open()
                Using Command As New SqlCommand("CMUsedCMBankBook", Connection)
                    Command.CommandType = CommandType.StoredProcedure
                    Command.Parameters.AddWithValue("@BookID", BookID)
                    Command.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    Command.ExecuteNonQuery()
                    ' The output value exists only after ExecuteNonQuery returns, so this read
                    ' must follow the call; any positive count, for example 3, gives True.
                    Dim vCount As Object = Command.Parameters("@HaveUsed").Value
                    If vCount IsNot DBNull.Value Then
                        Return Convert.ToInt64(vCount) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedBookID", ex) : Return True
        End Try
    End Function
End Class
