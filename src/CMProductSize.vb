' Adds shared lookups for product sizes on top of CMProductSizeBase, each calling one stored
' procedure over a connection it opens and disposes itself. The methods provide a row count, a
' search table, name-by-ID and ID-by-code lookups read from output parameters, and Boolean
' duplicate and usage checks. None of them rethrows: errors are logged and turned into a fallback
' value. The fallback depends on the kind of call: 0, Nothing or String.Empty for the queries, but
' True for the existence and usage checks, so a failed check reads as "already exists" or "in
' use".
Imports Microsoft.Data.SqlClient

Public Class CMProductSize
    Inherits CMProductSizeBase

#Region "New GUID"
    ''' <summary>
    ''' Guid.ToString uses the default format of 32 lowercase hex digits in five hyphen-separated
    ''' groups, 36 characters in all, and each call produces a new value.
    ''' </summary>
    Public Shared Function NewID() As String
        NewID = System.Guid.NewGuid.ToString
    End Function
#End Region

#Region "Shared Methods"


    ''' <summary>
    ''' 0 is returned both for an empty table and for any error, including a DBNull scalar, which
    ''' Convert.ToInt32 rejects.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMRowCountCMProductSize", connection)
                    command.CommandType = CommandType.StoredProcedure

                    Return Convert.ToInt32(command.ExecuteScalar())

                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Fills a DataTable directly from the first result set, with no DataSet. Duplicate or NULL
    ''' SizeID values make the primary-key assignment throw, so the method returns Nothing, just as
    ''' it does on a failed query.
    ''' </summary>
    Public Shared Function GetAllCMProductSizeSearch() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMGetAllCMProductSizeSearch", connection)
                    command.CommandType = CommandType.StoredProcedure


                    Dim tbl As New DataTable
                    Using adapter As New SqlDataAdapter(command)
                        adapter.Fill(tbl)
                    End Using

                    tbl.PrimaryKey = New DataColumn() {tbl.Columns("SizeID")}

                    Return tbl

                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductSizeSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The result is String.Empty both when the output is NULL and when the call fails, so callers
    ''' cannot tell an unknown SizeID from a database error.
    ''' </summary>
    Public Shared Function GetSizeNameBySizeID(ByVal SizeID As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMGetNameCMProductSize_BySizeID", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@SizeID", SizeID)
                    ' An output parameter carries no value to infer from, so its type and size are
                    ' given explicitly here.
                    command.Parameters.Add("@SizeName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

                    command.ExecuteNonQuery()

                    If Not command.Parameters("@SizeName").Value Is DBNull.Value Then
                        Return command.Parameters("@SizeName").Value.ToString
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("GetSizeNameBySizeID", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns True only for a count greater than zero. A DBNull scalar throws inside the Try,
    ''' so it returns True the same way any error does, and a failed query reads as a
    ''' duplicate. The code is sent untrimmed, unlike the name checks below.
    ''' </summary>
    Public Shared Function ExisteBySizeCode(ByVal SizeID As String, ByVal SizeCode As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMExistsCMProductSize_BySizeCode", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@SizeID", SizeID)
                    command.Parameters.AddWithValue("@SizeCode", SizeCode)

                    Dim count As Integer = Convert.ToInt32(command.ExecuteScalar())
                    Return (count > 0)

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteBySizeCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Despite the name, this returns a string: the SizeID of a size with this code, or
    ''' String.Empty when none is found or the call fails. The code is sent untrimmed.
    ''' </summary>
    Public Shared Function ExisteBySizeCodeOnly(ByVal SizeCode As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMExistsCMProductSize_BySizeCodeOnly", connection)
                    command.CommandType = CommandType.StoredProcedure

                    ' The SizeID comes back through this VarChar output parameter, which the
                    ' procedure fills, and a NULL means no match.
                    command.Parameters.Add("@SizeID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    command.Parameters.AddWithValue("@SizeCode", SizeCode)

                    command.ExecuteNonQuery()

                    If Not command.Parameters("@SizeID").Value Is DBNull.Value Then
                        Return command.Parameters("@SizeID").Value.ToString
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteBySizeCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Unlike ExisteBySizeCode, a Nothing or DBNull scalar returns False here instead of failing
    ''' into True. For example, a scalar of 2 returns True, while 0 or NULL returns False.
    ''' </summary>
    Public Shared Function ExisteBySizeName(ByVal SizeID As String, ByVal SizeName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMExistsCMProductSize_BySizeName", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@SizeID", SizeID)
                    ' The name is trimmed before the lookup, so " M " is checked as "M". A
                    ' SizeName of Nothing throws here, and the method logs it and returns
                    ' True.
                    command.Parameters.AddWithValue("@SizeName", SizeName.Trim())

                    Dim obj As Object = command.ExecuteScalar()
                    If Not obj Is Nothing AndAlso Not obj Is DBNull.Value Then
                        Dim count As Integer = Convert.ToInt32(obj)
                        Return (count > 0)
                    Else
                        Return False
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteBySizeName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteBySizeNameEng(ByVal SizeID As String, ByVal SizeName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMExistsCMProductSize_BySizeNameEng", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@SizeID", SizeID)
                    command.Parameters.AddWithValue("@SizeNameEng", SizeName.Trim())

                    Dim obj As Object = command.ExecuteScalar()
                    If Not obj Is Nothing AndAlso Not obj Is DBNull.Value Then
                        Dim count As Integer = Convert.ToInt32(obj)
                        Return (count > 0)
                    Else
                        Return False
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteBySizeNameEng", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the BigInt output count is greater than zero. A NULL output returns
    ''' False; any error returns True, so a failed check reports the size as used.
    ''' </summary>
    Public Shared Function UsedSizeID(SizeID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)

                connection.Open()

                Using command As New SqlCommand("CMUsedCMProductSize", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@SizeID", SizeID)
                    command.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    command.ExecuteNonQuery()

                    ' The BigInt output comes back as a Long, hence Convert.ToInt64. For example,
                    ' an output of 3 returns True, and 0 returns False.
                    Dim obj As Object = command.Parameters("@HaveUsed").Value

                    If obj IsNot DBNull.Value Then
                        Return Convert.ToInt64(obj) > 0
                    Else
                        Return False
                    End If


                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedSizeID", ex)
            Return True
        End Try
    End Function

#End Region

End Class
