' Adds shared lookups over card records to the card base class, and each lookup opens its own
' connection and runs one stored procedure. Three procedures return their result through an output
' parameter and the others through a scalar or a result set. A DBNull output or scalar is read as
' "not found": an empty string or False. On an exception, the existence and usage checks return
' True, the same value as a match or "in use", so a caller that treats True as a conflict blocks
' the action when the database cannot be reached.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Shared queries for card records. Each one logs its failure and returns a fallback: 0, True,
''' String.Empty or Nothing.
''' </summary>
Public Class CMCreditCard
    Inherits CMCreditCardBase

#Region " NewID"
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function
#End Region

#Region " RowCount"
    ''' <summary>
    ''' An empty scalar converts to 0, and so does a failure, so 0 can mean either an empty table or
    ''' an error.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMRowCountCMCreditCard", c)
                    m.CommandType = CommandType.StoredProcedure
                    Return Convert.ToInt32(m.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function
#End Region

#Region "GetAllCMCreditCardSearch"
    ''' <summary>
    ''' Fills a DataTable directly rather than through a DataSet, then keys it on CardID so callers
    ''' can use Rows.Find. Duplicate CardIDs throw while the key is set, and the method returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetAllCMCreditCardSearch() As DataTable
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMGetAllCMCreditCardSearch", c)
                    m.CommandType = CommandType.StoredProcedure
                    Dim dt = New DataTable()
                    Using da As New SqlDataAdapter(m)
                        da.Fill(dt)
                    End Using
                    dt.PrimaryKey = New DataColumn() {dt.Columns("CardID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMCreditCardSearch", ex)
            Return Nothing
        End Try
    End Function
#End Region

#Region "GetCardNameByCardID"
    ''' <summary>
    ''' The name comes back through a 200-character NVarChar output parameter. A card that is not
    ''' found and a failed call both give String.Empty.
    ''' </summary>
    Public Shared Function GetCardNameByCardID(CardID As String) As String
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMGetNameCMCreditCard_ByCardID", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@CardID", CardID)
                    m.Parameters.Add("@CardName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    m.ExecuteNonQuery()
                    If m.Parameters("@CardName").Value IsNot DBNull.Value Then
                        Return (m.Parameters("@CardName").Value).ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetCardNameByCardID", ex)
            Return String.Empty
        End Try
    End Function
#End Region

#Region "ExisteByCardCode"

    ''' <summary>
    ''' Both CardID and CardCode go to the procedure, and the count it returns decides the result.
    ''' Any result above 0 means True.
    ''' </summary>
    Public Shared Function ExisteByCardCode(CardID As String, CardCode As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMExistsCMCreditCard_ByCardCode", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@CardID", CardID)
                    m.Parameters.AddWithValue("@CardCode", CardCode)
                    ' An empty result converts to 0 (False). A DBNull result throws, and that
                    ' ends in True.
                    Dim result As Integer = Convert.ToInt32(m.ExecuteScalar)
                    Return result > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCardCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Despite its name, this returns the matching CardID read from an output parameter, not a
    ''' Boolean. A code that is not found and an error both give String.Empty, so an empty result
    ''' cannot tell them apart.
    ''' </summary>
    Public Shared Function ExisteByCardCodeOnly(CardCode As String) As String
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMExistsCMCreditCard_ByCardCodeOnly", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.Add("@CardID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    m.Parameters.AddWithValue("@CardCode", CardCode)
                    m.ExecuteNonQuery()
                    If m.Parameters("@CardID").Value IsNot DBNull.Value Then
                        Return (m.Parameters("@CardID").Value).ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCardCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

#End Region

#Region "ExisteByCardName"

    ''' <summary>
    ''' Unlike ExisteByCardCode, this checks for Nothing and DBNull before converting, so a NULL
    ''' scalar gives False instead of ending in True.
    ''' </summary>
    Public Shared Function ExisteByCardName(CardID As String, CardName As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMExistsCMCreditCard_ByCardName", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@CardID", CardID)
                    ' The name is trimmed but the CardID is not. A Nothing name throws here and
                    ' the method returns True.
                    m.Parameters.AddWithValue("@CardName", CardName.Trim())
                    Dim result = m.ExecuteScalar
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return Convert.ToInt32(result) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCardName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByCardNameEng(CardID As String, CardName As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMExistsCMCreditCard_ByCardNameEng", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@CardID", CardID)
                    m.Parameters.AddWithValue("@CardNameEng", CardName.Trim())
                    Dim result = m.ExecuteScalar
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return Convert.ToInt32(result) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCardNameEng", ex)
            Return True
        End Try
    End Function

#End Region

#Region "UsedCardID"
    ''' <summary>
    ''' The procedure reports usage through a BigInt output. Example: a HaveUsed of 3 returns True,
    ''' and 0 or DBNull returns False.
    ''' </summary>
    Public Shared Function UsedCardID(ByVal CardID As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using m As New SqlCommand("CMUsedCMCreditCard", c)
                    m.CommandType = CommandType.StoredProcedure
                    m.Parameters.AddWithValue("@CardID", CardID)
                    m.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    m.ExecuteNonQuery()

                    ' The output is read as Object and compared with DBNull before conversion,
                    ' because Convert.ToInt64 would throw on DBNull.
                    Dim HaveUsed As Object = m.Parameters("@HaveUsed").Value
                    If HaveUsed IsNot DBNull.Value Then
                        Return Convert.ToInt64(HaveUsed) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedCardID", ex)
            ' An error returns True, the same value as "in use".
            Return True
        End Try
    End Function
#End Region

End Class
