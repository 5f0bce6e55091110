' Adds shared lookups on transport records to CMTransportBase. Each one runs a single stored
' procedure on its own connection and reads back a scalar, an output parameter or a filled table.
' TransportID travels as a string throughout, and NewID supplies new ones as GUID text. The check
' methods differ in what they return: counts become Booleans, while ExisteByTransportCodeOnly
' hands back the matching ID as a string.
Imports Microsoft.Data.SqlClient
Imports System.Data

''' <summary>
''' Shared lookups over transport records. Each call opens its own connection and returns a
''' neutral value (0, empty or Nothing) on failure after logging; the duplicate and in-use
''' checks return True.
''' </summary>
Public Class CMTransport
  Inherits CMTransportBase


#Region " Shared Methods "

  Public Shared Function NewID() As String
    Return System.Guid.NewGuid.ToString
  End Function

  ''' <summary>
  ''' Takes the first column of the first row from CMRowCountCMTransport. An empty result gives
  ''' Nothing, which Convert turns into 0, and a failure also gives 0, so 0 alone does not prove the
  ''' table is empty.
  ''' </summary>
  Public Shared Function RowCount() As Integer
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMRowCountCMTransport", conn)
          cmd.CommandType = CommandType.StoredProcedure

          Return Convert.ToInt32(cmd.ExecuteScalar())
        End Using
      End Using
    Catch ex As Exception
      log.Error("RowCount", ex)
      Return 0
    End Try
  End Function

  ''' <summary>
  ''' Fills a DataTable directly rather than through a DataSet and keys it on TransportID for
  ''' Rows.Find. Duplicate TransportID values make the key assignment throw, so the method returns
  ''' Nothing.
  ''' </summary>
  Public Overloads Shared Function GetAllCMTransportSearch() As DataTable
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMGetAllCMTransportSearch", conn)
          cmd.CommandType = CommandType.StoredProcedure

          Dim dt As DataTable = New DataTable()
          Using da As SqlDataAdapter = New SqlDataAdapter(cmd)
            da.Fill(dt)
          End Using
          dt.PrimaryKey = New DataColumn() {dt.Columns("TransportID")}

          Return dt
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllCMTransportSearch", ex)
      Return Nothing
    End Try
  End Function

  Public Shared Function GetTransportNameByTransportID(ByVal TransportID As String) As String
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMGetNameCMTransport_ByTransportID", conn)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TransportID", TransportID)
          ' The name comes back only through this NVarChar output of size 200, not as a result
          ' set. A NULL output gives an empty string, the same value a failure gives, so callers
          ' cannot tell the two apart.
          cmd.Parameters.Add("@TransportName", SqlDbType.NVarChar, 200).Direction = System.Data.ParameterDirection.Output
          cmd.ExecuteNonQuery()
          Dim oValue As Object = cmd.Parameters("@TransportName").Value
          If oValue IsNot DBNull.Value Then
            Return oValue.ToString

          Else
            Return String.Empty
          End If
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetTransportNameByTransportID", ex)
      Return String.Empty
    End Try
  End Function

  ''' <summary>
  ''' Sends both the ID and the code, and returns True when the scalar count is above zero. A
  ''' connection or procedure error also returns True.
  ''' </summary>
  Public Shared Function ExisteByTransportCode(ByVal TransportID As String, ByVal TransportCode As String) As Boolean
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMExistsCMTransport_ByTransportCode", conn)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TransportID", TransportID)
          cmd.Parameters.AddWithValue("@TransportCode", TransportCode)
          ' A NULL scalar throws in Convert and is caught, so it yields True, unlike an empty
          ' result.
          Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
        End Using
      End Using
    Catch ex As Exception
      log.Error("ExisteByTransportCode", ex)
      Return True
    End Try
  End Function

  Public Shared Function ExisteByTransportCodeOnly(ByVal TransportCode As String) As String
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMExistsCMTransport_ByTransportCodeOnly", conn)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.Add("@TransportID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
          cmd.Parameters.AddWithValue("@TransportCode", TransportCode)
          cmd.ExecuteNonQuery()
          Dim oValue As Object = cmd.Parameters("@TransportID").Value
          If oValue IsNot DBNull.Value Then
            Return oValue.ToString
          Else
            Return String.Empty
          End If
        End Using
      End Using
    Catch ex As Exception
      log.Error("ExisteByTransportCodeOnly", ex)
      Return String.Empty
    End Try
  End Function

  ''' <summary>
  ''' Only the name is trimmed, so "  Truck " and "Truck" are checked as the same value while the ID
  ''' is sent as given. An empty or NULL scalar returns False, whereas an exception returns True.
  ''' </summary>
  Public Shared Function ExisteByTransportName(ByVal TransportID As String, ByVal TransportName As String) As Boolean
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMExistsCMTransport_ByTransportName", conn)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TransportID", TransportID)
          ' A Nothing name throws here, inside the Try, so it is logged and returns True.
          cmd.Parameters.AddWithValue("@TransportName", TransportName.Trim)
          Dim oValue As Object = cmd.ExecuteScalar()
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            Return Convert.ToInt32(oValue) > 0
          Else
            Return False
          End If
        End Using
      End Using
    Catch ex As Exception
      log.Error("ExisteByTransportName", ex)
      Return True
    End Try
  End Function

  Public Shared Function ExisteByTransportNameEng(ByVal TransportID As String, ByVal TransportName As String) As Boolean
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMExistsCMTransport_ByTransportNameEng", conn)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TransportID", TransportID)
          cmd.Parameters.AddWithValue("@TransportNameEng", TransportName.Trim)
          Dim oValue As Object = cmd.ExecuteScalar()
          If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
            Return Convert.ToInt32(oValue) > 0
          Else
            Return False
          End If
        End Using
      End Using
    Catch ex As Exception
      log.Error("ExisteByTransportNameEng", ex)
      Return True
    End Try
  End Function

  Public Shared Function UsedTransportID(ByVal TransportID As String) As Boolean
    Try
      Using conn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
        conn.Open()
        Using cmd As SqlCommand = New SqlCommand("CMUsedCMTransport", conn)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TransportID", TransportID)
          cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
          cmd.ExecuteNonQuery()
          Dim oValue As Object = cmd.Parameters("@HaveUsed").Value
          ' NULL and 0 return False, which reads as not in use; any failure returns True.
          If (oValue IsNot DBNull.Value) Then
            Return Convert.ToInt64(oValue) > 0
          Else
            Return False
          End If
        End Using
      End Using
    Catch ex As Exception
      log.Error("UsedTransportID", ex)
      Return True
    End Try
  End Function

#End Region

End Class
