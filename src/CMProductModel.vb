' Adds shared lookup and check helpers for product models on top of CMProductModelBase. Each
' helper opens its own connection, calls one stored procedure and disposes everything before it
' returns. On failure, the duplicate and usage checks return True, so an error reads as "exists"
' or "used". The lookups fall back to 0, String.Empty or Nothing, which callers cannot tell apart
' from an empty result. Every error is logged through log before the fallback is returned.
Imports Microsoft.Data.SqlClient
Public Class CMProductModel
  Inherits CMProductModelBase

#Region " Methods "

#Region " CreateID "
  Public Shared Function NewID() As String
    Return System.Guid.NewGuid.ToString
  End Function

#End Region

#Region " Rowcount "

  Public Shared Function RowCount() As Integer
    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMRowCountCMProductModel", con)
          cmd.CommandType = CommandType.StoredProcedure

          ' A missing scalar converts to 0, while a DBNull scalar throws and is caught, so 0 means
          ' either no rows or a failure.
          Return Convert.ToInt32(cmd.ExecuteScalar())
        End Using
      End Using

    Catch ex As Exception
      log.Error("RowCount", ex)
      Return 0
    End Try

  End Function

#End Region

#Region " GetAllCMProductModelSearch "

  ''' <summary>
  ''' Fills a DataTable directly and keys it on ModelID so Rows.Find works by id; any error,
  ''' including duplicate or NULL ModelID values rejected when the key is set, returns Nothing.
  ''' </summary>
  Public Shared Function GetAllCMProductModelSearch() As DataTable

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMGetAllCMProductModelSearch", con)
          cmd.CommandType = CommandType.StoredProcedure

          Dim dt As New DataTable
          Using da As New SqlDataAdapter(cmd)
            da.Fill(dt)
          End Using

          dt.PrimaryKey = New DataColumn() {dt.Columns("ModelID")}

          Return dt

        End Using
      End Using

    Catch ex As Exception
      log.Error("GetAllCMProductModelSearch", ex)

      Return Nothing

    End Try

  End Function

#End Region

#Region " GetNameByID "

  Public Shared Function GetModelNameByModelID(ByVal ModelID As String) As String
    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMGetNameCMProductModel_ByModelID", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@ModelID", ModelID)
          ' The output is declared as NVarChar of size 200, so a longer name comes back cut to 200
          ' characters.
          cmd.Parameters.Add("@ModelName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

          cmd.ExecuteNonQuery()

          ' A NULL output and a failed call both give String.Empty.
          If Not cmd.Parameters("@ModelName").Value Is DBNull.Value Then
            Return cmd.Parameters("@ModelName").Value.ToString
          Else
            Return String.Empty
          End If

        End Using
      End Using
    Catch ex As Exception
      log.Error("GetModelNameByModelID", ex)
      Return String.Empty
    End Try

  End Function

#End Region

#Region " Existe "

  ''' <summary>
  ''' Sends the model id together with the code. A DBNull scalar or any error gives True.
  ''' </summary>
  Public Shared Function ExisteByModelCode(ByVal ModelID As String, ByVal ModelCode As String) As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMExistsCMProductModel_ByModelCode", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@ModelID", ModelID)
          cmd.Parameters.AddWithValue("@ModelCode", ModelCode)
          ' A missing scalar converts to 0 and gives False.
          Return Convert.ToInt32(cmd.ExecuteScalar()) > 0

        End Using
      End Using

    Catch ex As Exception
      log.Error("ExisteByModelCode", ex)

      Return True

    End Try

  End Function

  ''' <summary>
  ''' Despite the name it returns a String: the ModelID the procedure writes to its output for this
  ''' code. It returns String.Empty when that output is NULL or the call fails, so an empty string
  ''' means no match only if the call succeeded.
  ''' </summary>
  Public Shared Function ExisteByModelCodeOnly(ByVal ModelCode As String) As String

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMExistsCMProductModel_ByModelCodeOnly", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.Add("@ModelID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
          cmd.Parameters.AddWithValue("@ModelCode", ModelCode)

          cmd.ExecuteNonQuery()

          If Not cmd.Parameters("@ModelID").Value Is DBNull.Value Then
            Return cmd.Parameters("@ModelID").Value.ToString
          Else
            Return String.Empty
          End If


        End Using
      End Using

    Catch ex As Exception
      log.Error("ExisteByModelCodeOnly", ex)

      Return String.Empty

    End Try

  End Function

  ''' <summary>
  ''' The name is trimmed before comparing, but codes in the ModelCode checks are not. A Nothing
  ''' ModelName throws on Trim and is caught as True.
  ''' </summary>
  Public Shared Function ExisteByModelName(ByVal ModelID As String, ByVal ModelName As String) As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMExistsCMProductModel_ByModelName", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@ModelID", ModelID)
          cmd.Parameters.AddWithValue("@ModelName", ModelName.Trim)
          Dim obj As Object = cmd.ExecuteScalar
          ' Unlike ExisteByModelCode, a missing or DBNull scalar is checked first and gives False
          ' instead of reaching the True fallback.
          If obj Is Nothing OrElse obj Is DBNull.Value Then Return False
          Return Convert.ToInt32(obj) > 0

        End Using
      End Using

    Catch ex As Exception
      log.Error("ExisteByModelName", ex)

      Return True

    End Try

  End Function

  Public Shared Function ExisteByModelNameEng(ByVal ModelID As String, ByVal ModelName As String) As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMExistsCMProductModel_ByModelNameEng", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@ModelID", ModelID)
          cmd.Parameters.AddWithValue("@ModelNameEng", ModelName.Trim)
          Dim obj As Object = cmd.ExecuteScalar
          If obj Is Nothing OrElse obj Is DBNull.Value Then Return False
          Return Convert.ToInt32(obj) > 0

        End Using
      End Using

    Catch ex As Exception
      log.Error("ExisteByModelNameEng", ex)

      Return True

    End Try

  End Function

#End Region

#Region " Used "

  ''' <summary>
  ''' True only when the procedure reports a usage count above 0. A NULL output returns False; any
  ''' error returns True, so a failed check reads as "used".
  ''' </summary>
  Public Shared Function UsedModelID(ByVal ModelID As String) As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMUsedCMProductModel", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@ModelID", ModelID)
          ' The count comes back as BigInt and is read with Convert.ToInt64; 0 gives False and 3
          ' gives True.
          cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
          cmd.ExecuteNonQuery()
          Dim obj As Object = cmd.Parameters("@HaveUsed").Value
          If obj IsNot DBNull.Value Then
            Return Convert.ToInt64(obj) > 0
          Else
            Return False
          End If

        End Using
      End Using

    Catch ex As Exception
      log.Error("UsedModelID", ex)

      Return True

    End Try

  End Function

#End Region

#End Region

End Class
