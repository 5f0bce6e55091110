' Adds static helpers for issue documents to ICIssueBase: key generation, a row count, a search
' table keyed by DocID, and two lookups by document code. Each database call opens its own
' connection and logs failures through the inherited log. None of them rethrows; each returns its
' own fallback instead: 0, Nothing, True or an empty string.
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class ICIssue
   Inherits ICIssueBase

   Public Shared Function NewID() As String
      ' Keys are made in memory without a database round trip, as 36-character hyphenated GUID
      ' strings.
      Return Guid.NewGuid().ToString()
   End Function

   Public Shared Function RowCount() As Integer
      Try
         Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cm As SqlCommand = New SqlCommand("ICRowCountICIssue", cn)
               cm.CommandType = CommandType.StoredProcedure
               Return (Convert.ToInt32(cm.ExecuteScalar()))
            End Using
         End Using
      Catch ex As Exception
         log.Error("RowCount", ex)
         ' A failure returns 0, which looks the same as an empty table.
         Return 0
      End Try
   End Function

   Public Shared Function GetAllICIssueSearch() As DataTable
      Try
         Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cm As SqlCommand = New SqlCommand("ICGetAllICIssueSearch", cn)
               cm.CommandType = CommandType.StoredProcedure
               Dim dt As DataTable = New DataTable()
               Using da As SqlDataAdapter = New SqlDataAdapter(cm)
                  da.Fill(dt)
               End Using
               ' Keys the search table on DocID for Rows.Find; duplicate or NULL DocID values make
               ' this throw and the method returns Nothing.
               dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
               Return dt
            End Using
         End Using
      Catch ex As Exception
         log.Error("GetAllICIssueSearch", ex)
         Return Nothing
      End Try
   End Function

   ''' <summary>
   ''' Returns False on no match. A failure returns True, so the code is treated as taken.
   ''' </summary>
   Public Shared Function ExisteByDocCode(ByVal DocID As String, ByVal DocCode As String) As Boolean
      Try
         Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cm As SqlCommand = New SqlCommand("ICExistsICIssue_ByDocCode", cn)
               cm.CommandType = CommandType.StoredProcedure
               cm.Parameters.AddWithValue("@DocID", DocID)
               cm.Parameters.AddWithValue("@DocCode", DocCode)
               Return (Convert.ToInt32(cm.ExecuteScalar()) > 0)
            End Using
         End Using
      Catch ex As Exception
         log.Error("ExisteByDocCode", ex)
         Return True
      End Try
   End Function

   Public Shared Function ExisteByDocCodeOnly(ByVal DocCode As String) As String
      Try
         Using cn As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
            cn.Open()
            Using cm As SqlCommand = New SqlCommand("ICExistsICIssue_ByDocCodeOnly", cn)
               cm.CommandType = CommandType.StoredProcedure
               ' The matching DocID comes back through a 50-character output parameter rather than
               ' a result set.
               cm.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
               cm.Parameters.AddWithValue("@DocCode", DocCode)
               cm.ExecuteNonQuery()
               ' NULL means no issue has that code and yields an empty string, which is also what
               ' a failure returns. Callers therefore cannot tell "not found" from "lookup
               ' failed".
               If cm.Parameters("@DocID").Value IsNot DBNull.Value Then
                  Return cm.Parameters("@DocID").Value.ToString()
               Else
                  Return String.Empty
               End If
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
