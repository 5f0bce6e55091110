' Static data-access helpers for the CMOrg table. Each call opens its own SqlConnection from
' DatabaseUtilities.ConnectionString, runs one stored procedure or inline query, and disposes the
' connection before returning, so calls share no state and need no order. Every database method
' catches its own exceptions, logs them through log.Error under a label, and returns a fallback
' instead of throwing: 0, "N/A", True or an empty string.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports Microsoft.Data.SqlClient
Imports log4net

Public Class CMOrg
	Inherits CMOrgBase
	Public Sub New()
		MyBase.New()
	End Sub

       ''' <summary>
       ''' Builds a random GUID in its default 36-character hyphenated text form without touching
       ''' the database.
       ''' </summary>
       Public Shared Function NewID() As String
           Return Guid.NewGuid().ToString()
       End Function

#Region " RowCount () "
       Public Shared Function RowCount() As Integer
           Try
               Using objConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                   objConnection.Open()
                   Using objCommand As New SqlCommand("CMRowCountCMOrg", objConnection)
                       objCommand.CommandType = CommandType.StoredProcedure
                       ' A null scalar converts to 0, while a DBNull result throws
                       ' InvalidCastException and ends up in the catch below.
                       Return Convert.ToInt32(objCommand.ExecuteScalar())
                   End Using
               End Using
           Catch ex As Exception
               log.Error("RowCount", ex)
               ' An empty table and a failed query both give 0, so the result alone cannot tell
               ' them apart.
               Return 0
           End Try
       End Function

       Public Shared Function GetCompanyName() As String
           Try
               Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                   conn.Open()
                   ' With no WHERE or ORDER BY, only the first row the server returns is read, so
                   ' with several CMOrg rows which one is chosen is not fixed. ISNULL turns a null
                   ' column into an empty string, which keeps GetString from throwing and means a
                   ' stored null comes back as an empty string rather than "N/A".
                   Using comm As New SqlCommand("SELECT ISNULL(OrgName,'') AS OrgName FROM CMOrg", conn)
                       Dim reader As SqlDataReader = comm.ExecuteReader()
                       If reader.Read() Then
                           Return reader.GetString(0)
                       Else
                           ' "N/A" here means the query returned no rows, and the catch returns
                           ' the same text on error, so the two cases look alike to callers.
                           Return "N/A"
                       End If
                   End Using
               End Using
           Catch ex As Exception
               log.Error("GetCompanyName", ex)
               Return "N/A"
           End Try
       End Function

       Public Shared Function GetCompanyNameEng() As String
           Try
               Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                   conn.Open()
                   ' Follows the same pattern as GetCompanyName but reads OrgNameEng, with the
                   ' same null and no-row handling.
                   Using comm As New SqlCommand("SELECT ISNULL(OrgNameEng,'') AS OrgNameEng FROM CMOrg", conn)
                       Dim reader As SqlDataReader = comm.ExecuteReader()
                       If reader.Read() Then
                           Return reader.GetString(0)
                       Else
                           Return "N/A"
                       End If
                   End Using
               End Using
           Catch ex As Exception
               log.Error("GetCompanyNameEng", ex)
               Return "N/A"
           End Try
       End Function

       Public Shared Function GetCompanyTaxID() As String
           Try
               Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                   conn.Open()
                   Using comm As New SqlCommand("SELECT ISNULL(TaxID,'') AS TaxID FROM CMOrg", conn)
                       Dim reader As SqlDataReader = comm.ExecuteReader()
                       If reader.Read() Then
                           Return reader.GetString(0)
                       Else
                           Return "N/A"
                       End If
                   End Using
               End Using
           Catch ex As Exception
               ' The log label is GetTaxID rather than the method name, which matters when
               ' searching the log for this method's failures.
               log.Error("GetTaxID", ex)
               Return "N/A"
           End Try
       End Function
#End Region

#Region "ExisteByOrgCode"
       Public Shared Function ExisteByOrgCode(ByVal OrgID As String, ByVal OrgCode As String) As Boolean
           Try
               Using objConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
                   objConnection.Open()
                   Using objCommand As New SqlCommand("CMExistsCMOrg_ByOrgCode", objConnection)
                       objCommand.CommandType = CommandType.StoredProcedure
                       objCommand.Parameters.AddWithValue("@OrgID", OrgID)
                       objCommand.Parameters.AddWithValue("@OrgCode", OrgCode)
                       ' Any positive count means the code is in use. A null scalar converts to 0
                       ' (False). A DBNull result throws and is caught, so it yields True.
                       Return (Convert.ToInt32(objCommand.ExecuteScalar()) > 0)
                   End Using
               End Using
           Catch ex As Exception
               ' A failed query reports True, so the code reads as taken.
               log.Error("ExisteByOrgCode", ex)
               Return True
           End Try
       End Function

       Public Shared Function ExisteByOrgCodeOnly(ByVal OrgCode As String) As String
           Try
               Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                   conn.Open()
                   Using comm As New SqlCommand("CMExistsCMOrg_ByOrgCodeOnly", conn)
                       comm.CommandType = CommandType.StoredProcedure

                       ' The output parameter is sized to 50 characters, and its value after
                       ' execution is the method's result. If the procedure leaves it unset, it
                       ' reads back as DBNull.
                       comm.Parameters.Add("@OrgID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                       comm.Parameters.AddWithValue("@OrgCode", OrgCode)

                       ' Output parameter values are only filled in once the command has executed,
                       ' so this call must come before the value is read.
                       comm.ExecuteNonQuery()
                       If Not comm.Parameters("@OrgID").Value Is DBNull.Value Then
                           Return comm.Parameters("@OrgID").Value.ToString()
                       Else
                           ' An empty string covers both an unset output value and, through the
                           ' catch, a failed call, so callers cannot distinguish "not found" from
                           ' an error.
                           Return String.Empty
                       End If

                   End Using
               End Using
           Catch ex As Exception
               log.Error("ExisteByOrgCodeOnly", ex)
               Return String.Empty
           End Try
       End Function
#End Region


End Class
