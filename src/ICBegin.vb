Imports Microsoft.Data.SqlClient

''' <summary>
''' Clase ICBegin; Hereda de ICBeginBase.
''' </summary>
Public Class ICBegin
    Inherits ICBeginBase

    ''' <summary>
    ''' Each call yields a new random GUID in hyphenated form, 36 characters long, for example
    ''' 8-4-4-4-12 hex digits.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' Devuelve el número de filas de la tabla ICBegin.
    ''' </summary>
    ''' <returns>Un entero con el número de filas.</returns>
    ''' <remarks>Parte manual no generada automáticamente. </remarks>
    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICRowCountICBegin", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' A failure returns 0, which cannot be told apart from an empty table.
                    Return Convert.ToInt32(comm.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllICBeginSearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICGetAllICBeginSearch", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable
                    Using adapter As New SqlDataAdapter(comm)
                        adapter.Fill(dt)
                    End Using
                    'Add the primary key
                    dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllICBeginSearch", ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Comprobamos si ya esta añadido el numero de pieza
    ''' </summary>
    Public Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICExistsICBegin_ByDocCode", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    comm.Parameters.AddWithValue("@DocID", DocID)
                    comm.Parameters.AddWithValue("@DocCode", DocCode)

                    ' Any count above zero counts as existing. Errors return True, so the code is
                    ' treated as taken.
                    Dim exists As Integer = Convert.ToInt32(comm.ExecuteScalar())
                    Return exists > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Comprobamos si ya esta añadido el numero de pieza, sin tener en cuenta la fecha
    ''' </summary>
    Public Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using comm As New SqlCommand("ICExistsICBegin_ByDocCodeOnly", conn)
                    comm.CommandType = CommandType.StoredProcedure

                    ' The procedure reports the found document through this output parameter,
                    ' at most 50 characters.
                    comm.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    comm.Parameters.AddWithValue("@DocCode", DocCode)
                    comm.ExecuteNonQuery()

                    ' A NULL output means no document uses this code, so an empty string is
                    ' returned. Errors also return an empty string, so the two cases look the
                    ' same to the caller.
                    If comm.Parameters("@DocID").Value IsNot DBNull.Value Then
                        Return (comm.Parameters("@DocID").Value).ToString()
                    End If

                    Return String.Empty

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByDocCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function UsedDocID(ByVal DocID As String) As Boolean
        Return False
    End Function

End Class
