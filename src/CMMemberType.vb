' Shared data-access helpers for member types. Each call opens its own SqlConnection from
' DatabaseUtilities.ConnectionString, runs one stored procedure and disposes the connection before
' it returns, so the methods share no state beyond the connection string and the log, and need no
' call order. Results come back as a scalar, an output parameter or a filled DataTable. Every
' exception is caught, logged and replaced by a fallback: 0, Nothing or an empty string for the
' lookups, and True for the Boolean checks, so a failed check reads as a match or as in use.
Imports Microsoft.Data.SqlClient

Public Class CMMemberType
    Inherits CMMemberTypeBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Gives a random GUID in the default hyphenated 36-character form.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMRowCountCMMemberType", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' ExecuteScalar gives Nothing when the procedure returns no rows, which
                    ' converts to 0. A DBNull or non-numeric result throws and is also returned as
                    ' 0, so callers cannot tell an empty table from a failure.
                    Return Convert.ToInt32(cmd.ExecuteScalar)
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try

    End Function

    Public Shared Function GetAllCMMemberTypeSearch() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetAllCMMemberTypeSearch", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim dataTable = New DataTable()
                    Using dataAdapter = New SqlDataAdapter(cmd)
                        dataAdapter.Fill(dataTable)
                    End Using
                    ' Setting the key after Fill lets callers use Rows.Find with a TypeID. If
                    ' TypeID values repeat, this assignment throws, and the method returns Nothing
                    ' instead of a table.
                    dataTable.PrimaryKey = New DataColumn() {dataTable.Columns("TypeID")}
                    Return dataTable

                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMMemberTypeSearch", ex)
            ' Callers must check for Nothing before using the table.
            Return Nothing
        End Try

    End Function

    Public Shared Function GetTypeNameByTypeID(ByVal TypeID As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetNameCMMemberType_ByTypeID", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", TypeID)

                    ' The output holds at most 200 characters, so a longer stored name comes back
                    ' cut to 200.
                    cmd.Parameters.Add("@TypeName", SqlDbType.NVarChar, 200).Direction = _
                       ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    ' A DBNull output gives an empty string, which is the same value the failure
                    ' path returns.
                    If cmd.Parameters("@TypeName").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@TypeName").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetTypeNameByTypeID", ex)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Returns False when nothing matches and True when the call fails.
    ''' </summary>
    Public Shared Function ExisteByTypeCode(ByVal TypeID As String, ByVal TypeCode As String) _
           As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMMemberType_ByTypeCode", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", TypeID)
                    cmd.Parameters.AddWithValue("@TypeCode", TypeCode)
                    ' A missing result converts to 0 and gives False. A DBNull result throws
                    ' and is returned as True.
                    Return Convert.ToInt32(cmd.ExecuteScalar) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeCode", ex)
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Returns the TypeID of the type that has this code, read from an output parameter, rather
    ''' than a Boolean. An empty string means either no match or a failed call.
    ''' </summary>
    Public Shared Function ExisteByTypeCodeOnly(ByVal TypeCode As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMMemberType_ByTypeCodeOnly", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' Declaring the output before the input is harmless, because stored procedure
                    ' parameters bind by name. A 36-character ID from NewID fits in the
                    ' 50-character size.
                    cmd.Parameters.Add("@TypeID", SqlDbType.VarChar, 50).Direction = _
                      ParameterDirection.Output

                    cmd.Parameters.AddWithValue("@TypeCode", TypeCode)
                    cmd.ExecuteNonQuery()

                    If cmd.Parameters("@TypeID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@TypeID").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeCodeOnly", ex)
            Return String.Empty
        End Try

    End Function

    Public Shared Function ExisteByTypeName(ByVal TypeID As String, ByVal TypeName As String) _
           As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMMemberType_ByTypeName", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", TypeID)

                    ' Only the name is trimmed, so "Gold " is checked as "Gold". A Nothing
                    ' name throws here and the method returns True.
                    cmd.Parameters.AddWithValue("@TypeName", TypeName.Trim())
                    Dim res = cmd.ExecuteScalar
                    ' Here both Nothing and DBNull are tested before converting, so an empty or
                    ' null result gives False. In ExisteByTypeCode a DBNull result instead throws
                    ' and ends as True.
                    If (res IsNot Nothing) AndAlso (res IsNot DBNull.Value) Then
                        Return Convert.ToInt32(res) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeName", ex)
            Return True
        End Try

    End Function

    Public Shared Function ExisteByTypeNameEng(ByVal TypeID As String, ByVal TypeName As String) _
           As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMMemberType_ByTypeNameEng", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", TypeID)

                    ' The trim works the same way as in ExisteByTypeName. A Nothing name throws
                    ' before the query runs, and the method then returns True.
                    cmd.Parameters.AddWithValue("@TypeNameEng", TypeName.Trim())
                    Dim res = cmd.ExecuteScalar
                    If (res IsNot Nothing) AndAlso (res IsNot DBNull.Value) Then
                        Return Convert.ToInt32(res) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeNameEng", ex)
            Return True
        End Try

    End Function


    ''' <summary>
    ''' Функция для проверки наличия членов или выплат
    ''' у типа членства
    ''' </summary>
    Public Shared Function UsedTypeID(ByVal TypeID As String) As Boolean
        Try

            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cmd As New SqlCommand("CMUsedCMMemberType", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@TypeID", TypeID)
                    ' The procedure reports usage as a BigInt count, so it is read with ToInt64.
                    ' Any positive count means used, and a count of 0 or a DBNull output means
                    ' unused.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = _
                        ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    Dim oHaveUsed = cmd.Parameters("@HaveUsed").Value
                    If oHaveUsed IsNot DBNull.Value Then
                        Return Convert.ToInt64(oHaveUsed) > 0
                    End If
                    Return False
                End Using

            End Using
        Catch ex As Exception
            log.Error("UsedTypeID", ex)
            ' A failed query reports the type as used, which matches the True fallback of the
            ' other Boolean checks.
            Return True
        End Try

    End Function

End Class
