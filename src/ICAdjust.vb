' Runs stored-procedure lookups for inventory adjustment documents, plus two helpers that never
' touch the database. Each lookup opens its own SqlConnection and runs one procedure. The
' connection and command are disposed by Using blocks, so calls share no state and can run in any
' order. The results come from three sources: a scalar (RowCount, ExisteByDocCode), a filled
' DataTable keyed on DocID, or an output parameter (ExisteByDocCodeOnly).
Imports Microsoft.Data.SqlClient

''' <summary>
''' Shared lookups for inventory adjustment documents. Failures are logged and return 0, True,
''' Nothing or an empty string.
''' </summary>
Public Class ICAdjust
  Inherits ICAdjustBase

#Region " Public Shared Methods "

  ''' <summary>
  ''' Makes the ID in the process from Guid.NewGuid, with no database call, as a 36-character
  ''' hyphenated string.
  ''' </summary>
  Public Shared Function NewID() As String

    Return Guid.NewGuid.ToString

  End Function

  Public Shared Function RowCount() As Integer

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("ICRowCountICAdjust", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          ' If the procedure returns no row, ExecuteScalar gives Nothing, which Convert.ToInt32
          ' turns into 0.
          RowCount = Convert.ToInt32(cmd.ExecuteScalar())
        End Using
      End Using
    Catch ex As Exception
      log.Error("RowCount", ex)
      RowCount = 0
    End Try

  End Function

  Public Shared Function GetAllICAdjustSearch() As DataTable
    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("ICGetAllICAdjustSearch", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          Dim dt As New DataTable
          Using da As New SqlDataAdapter(cmd)
            da.Fill(dt)
          End Using
          ' The key on DocID lets callers use dt.Rows.Find. If the result holds two rows with the
          ' same DocID, setting the key throws, and the method then returns Nothing.
          dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
          GetAllICAdjustSearch = dt
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllICAdjustSearch", ex)
      GetAllICAdjustSearch = Nothing
    End Try
  End Function

  Public Shared Function ExisteByDocCode(DocID As String, DocCode As String) As Boolean

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("ICExistsICAdjust_ByDocCode", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@DocID", DocID)
          cmd.Parameters.AddWithValue("@DocCode", DocCode)
          ' Any count above zero gives True; no row gives Nothing, which converts to 0 and so
          ' False.
          ExisteByDocCode = Convert.ToInt32(cmd.ExecuteScalar()) > 0
        End Using
      End Using
    Catch ex As Exception
      log.Error("ExisteByDocCode", ex)
      ' A failed query reads the same as a found match, so callers cannot tell the two apart.
      ExisteByDocCode = True
    End Try
  End Function

  Public Shared Function ExisteByDocCodeOnly(DocCode As String) As String

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("ICExistsICAdjust_ByDocCodeOnly", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          ' The output parameter must be added before ExecuteNonQuery; its Value is only filled
          ' once the procedure has run.
          cmd.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
          cmd.Parameters.AddWithValue("@DocCode", DocCode)
          cmd.ExecuteNonQuery()
          ' DBNull here and a failed call both end as String.Empty, so an empty result does not
          ' tell a missing code from an error.
          If cmd.Parameters("@DocID").Value IsNot DBNull.Value Then
            ExisteByDocCodeOnly = cmd.Parameters("@DocID").Value.ToString()
          Else
            ExisteByDocCodeOnly = String.Empty
          End If
        End Using
      End Using
    Catch ex As Exception
      log.Error("ExisteByDocCodeOnly", ex)
      ExisteByDocCodeOnly = String.Empty
    End Try
  End Function

  ''' <summary>
  ''' Returns False for every DocID without any query.
  ''' </summary>
  Public Shared Function UsedDocID(DocID As String) As Boolean
    Return False
  End Function

#End Region


End Class
