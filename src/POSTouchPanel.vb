' Gives the checks that run beside the base class's Load, Save and Remove: a fresh GUID for a new
' CategoryID, a row count, a search table keyed by CategoryID, duplicate tests by code or by name,
' and an in-use test. All calls are shared and keep no state, so they can run in any order, and
' they log through the logger the base class declares. The fallbacks lean two ways. The Boolean
' duplicate and in-use tests answer True on failure, so a failure reads as taken or in use. The
' count, table and code lookup answer 0, Nothing or an empty string, which look like an empty
' result.
Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' Adds lookups the base class lacks: a row count, a search list, duplicate checks by code or
''' by name, and an in-use check. Every method opens its own connection. On error it logs and
''' returns a fallback value instead of throwing.
''' </summary>
Public Class POSTouchPanel
    Inherits POSTouchPanelBase

    ''' <summary>
    ''' Returns a new random GUID in its 36-character hyphenated form, suited to CategoryID, which
    ''' Insert sends without the blank-to-NULL mapping the other fields get.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid().ToString
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSRowCountPOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' ExecuteScalar gives Nothing when the procedure returns no row, and
                    ' Convert.ToInt32 turns that into 0; the Catch also gives 0, so an empty table
                    ' and an error look the same.
                    Return Convert.ToInt32(cmd.ExecuteScalar)

                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllPOSTouchPanelSearch() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSGetAllPOSTouchPanelSearch", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable

                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using

                    ' Keying the table on CategoryID lets callers use Rows.Find; if CategoryID
                    ' values repeat, setting the key throws and the method logs and returns
                    ' Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("CategoryID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOSTouchPanelSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' True when the procedure's scalar is above zero. A database error returns True, so the
    ''' code is treated as taken.
    ''' </summary>
    Public Shared Function ExisteByCategoryCode(ByVal CategoryID As String, ByVal CategoryCode As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSExistsPOSTouchPanel_ByCategoryCode", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                    cmd.Parameters.AddWithValue("@CategoryCode", CategoryCode)

                    ' No row gives Nothing, which converts to 0 and so False; a NULL scalar makes
                    ' Convert.ToInt32 throw, which the Catch turns into True.
                    Return Convert.ToInt32(cmd.ExecuteScalar) > 0

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns the CategoryID that the procedure writes to the output parameter for this code. When
    ''' the procedure writes NULL or the call fails, it returns an empty string, so a failure reads
    ''' as not found, unlike the Boolean checks.
    ''' </summary>
    Public Shared Function ExisteByCategoryCodeOnly(ByVal CategoryCode As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSExistsPOSTouchPanel_ByCategoryCodeOnly", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim prmCategoryID = cmd.Parameters.Add("@CategoryID", SqlDbType.VarChar, 50)
                    prmCategoryID.Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@CategoryCode", CategoryCode)
                    ' The output parameter is only filled once this call returns, so it must run
                    ' before the value is read.
                    cmd.ExecuteNonQuery()

                    Return If(prmCategoryID.Value IsNot DBNull.Value, prmCategoryID.Value.ToString(), String.Empty)
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByCategoryName(ByVal CategoryID As String, ByVal CategoryName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSExistsPOSTouchPanel_ByCategoryName", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                    ' Only the name is trimmed; the code checks pass their value as given. A
                    ' Nothing name throws here and the method returns True.
                    cmd.Parameters.AddWithValue("@CategoryName", CategoryName.Trim())

                    Dim count = cmd.ExecuteScalar()
                    ' Unlike ExisteByCategoryCode, this guards both Nothing (no row) and DBNull
                    ' before converting, so both read as not a duplicate instead of reaching the
                    ' Catch.
                    Return count IsNot Nothing AndAlso count IsNot DBNull.Value AndAlso Convert.ToInt32(count) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCategoryName", ex)
            Return True
        End Try
    End Function

    Public Shared Function UsedCategoryID(ByVal CategoryID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSUsedPOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                    ' The output is BigInt, so it is read with ToInt64. NULL reads as not
                    ' used; any error reads as used.
                    Dim prmHaveUsed = cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt)
                    prmHaveUsed.Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()

                    Dim haveUsed As Object = prmHaveUsed.Value

                    If haveUsed IsNot DBNull.Value Then
                        ' Example: an output of 3 gives True, 0 gives False.
                        Return Convert.ToInt64(haveUsed) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedCategoryID", ex)
            Return True
        End Try
    End Function

End Class
