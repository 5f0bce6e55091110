' Adds shared stored-procedure queries for deposit documents: a new-ID generator, a row count, two
' search tables keyed by DocID, two document-code lookups and a usage check. Each call opens and
' disposes its own connection. On failure each logs and returns a fallback value rather than
' throwing, and the fallbacks differ: RowCount gives 0, the searches give Nothing, ExisteByDocCode
' and UsedDocID give True, and ExisteByDocCodeOnly gives an empty string.
Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient

Public Class PODeposit
	Inherits PODepositBase

       ''' <summary>
       ''' Returns a new GUID in its default 36-character hyphenated form.
       ''' </summary>
       Public Shared Function NewID() As String
           Return Guid.NewGuid().ToString()
       End Function

       Public Shared Function RowCount() As Integer
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("PORowCountPODeposit", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       ' A missing scalar converts to 0. A DBNull scalar throws and is caught,
                       ' which also gives 0, so callers cannot tell an empty table from a failure.
                       Return Convert.ToInt32(cmdMan.ExecuteScalar())
                   End Using
               End Using
           Catch ex As Exception
               log.Error("RowCount", ex)
               Return 0
           End Try
       End Function

       Public Shared Function GetAllPODepositSearch() As DataTable
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POGetAllPODepositSearch", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       Dim dt As DataTable = New DataTable()
                       Using sqlDat As SqlDataAdapter = New SqlDataAdapter(cmdMan)
                           sqlDat.Fill(dt)
                       End Using

                       ' The DocID primary key enables Rows.Find. Duplicate or NULL DocIDs make
                       ' this assignment throw, and the method then returns Nothing.
                       dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                       Return dt
                   End Using
               End Using
           Catch ex As Exception
               log.Error("GetAllPODepositSearch", ex)
               Return Nothing
           End Try
       End Function

       Public Shared Function GetAllPODepositRemainSearch(
           ByVal VendorID As String,
           ByVal DocID As String) As DataTable
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POGetAllPODepositRemainSearch", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       cmdMan.Parameters.AddWithValue("@VendorID", VendorID)
                       ' A Nothing, empty or whitespace-only DocID is sent as the literal "N/A"
                       ' rather than NULL or an empty string.
                       cmdMan.Parameters.AddWithValue("@DocID", If(String.IsNullOrWhiteSpace(DocID), "N/A", DocID))
                       Dim dt As DataTable = New DataTable()
                       Using sqlDat As SqlDataAdapter = New SqlDataAdapter(cmdMan)
                           sqlDat.Fill(dt)
                       End Using

                       dt.PrimaryKey = New DataColumn() {dt.Columns("DocID")}
                       Return dt
                   End Using
               End Using
           Catch ex As Exception
               log.Error("GetAllPODepositRemainSearch", ex)
               Return Nothing
           End Try
       End Function

       Public Shared Overloads Function ExisteByDocCode(
           ByVal DocID As String,
           ByVal DocCode As String) As Boolean
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POExistsPODeposit_ByDocCode", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       cmdMan.Parameters.AddWithValue("@DocID", DocID)
                       cmdMan.Parameters.AddWithValue("@DocCode", DocCode)
                       ' True when the procedure counts at least one match for this DocID and
                       ' DocCode pair. On any error it returns True, so a failure reads the same
                       ' as "exists".
                       Dim i As Int32 = Convert.ToInt32(cmdMan.ExecuteScalar())
                       Return (i > 0)
                   End Using
               End Using
           Catch ex As Exception
               log.Error("ExisteByDocCode", ex)
               Return True
           End Try
       End Function

       Public Shared Overloads Function ExisteByDocCodeOnly(
           ByVal DocCode As String) As String
           Try
               Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
                   conMan.Open()
                   Using cmdMan As New SqlCommand("POExistsPODeposit_ByDocCodeOnly", conMan)
                       cmdMan.CommandType = CommandType.StoredProcedure
                       ' The output parameter must be added before execution and is read only
                       ' after ExecuteNonQuery.
                       cmdMan.Parameters.Add("@DocID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                       cmdMan.Parameters.AddWithValue("@DocCode", DocCode)
                       cmdMan.ExecuteNonQuery()

                       Dim DocID As Object = cmdMan.Parameters("@DocID").Value
                       ' A DBNull output gives String.Empty, and so does any error, so an empty
                       ' result means either "not found" or "failed".
                       If DocID IsNot DBNull.Value Then
                           Return DocID.ToString()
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
		Try
			Using conMan As SqlConnection = New SqlConnection(DatabaseUtilities.ConnectionString)
				conMan.Open()
				Using cmdMan As New SqlCommand("POUsedPODeposit", conMan)
					cmdMan.CommandType = CommandType.StoredProcedure
					cmdMan.Parameters.AddWithValue("@DocID", DocID)
					' The BigInt output is read as Int64. A NULL output gives False, a positive
					' count gives True, and any error also gives True.
					cmdMan.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
					cmdMan.ExecuteNonQuery()
					
					Dim objData As Object = cmdMan.Parameters("@HaveUsed").Value
					If objData IsNot DBNull.Value Then
						Return Convert.ToInt64(objData) > 0
					End If
                       Return False
                   End Using
               End Using
           Catch ex As Exception
               log.Error("UsedDocID", ex)
               Return True
           End Try
       End Function

   End Class
