Imports Microsoft.Data.SqlClient

''' <summary>
''' Static helpers over the brand stored procedures. Each call opens and closes its own
''' connection, so an existence check and a later Save run as separate round trips. Failures
''' never reach the caller: they are logged and turned into 0, Nothing, an empty string, or
''' True from the duplicate and in-use checks.
''' </summary>
Public Class CMProductBrand
    Inherits CMProductBrandBase

    ''' <summary>
    ''' Get new ID by create new Guid
    ''' </summary>
    ''' <returns>string</returns>
    ''' <remarks></remarks>
    Public Shared Function NewID() As String
        ' The result is the 36-character hyphenated form of 8-4-4-4-12 hex digits. It fits the
        ' 50-character @BrandID output used by ExisteByBrandCodeOnly.
        Return System.Guid.NewGuid().ToString()
    End Function


    ''' <summary>
    ''' Get row count CMProductBrand
    ''' </summary>
    ''' <returns>int</returns>
    ''' <remarks></remarks>
    Public Shared Function RowCount() As Integer
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMRowCountCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    ' ExecuteScalar gives Nothing when the procedure returns no row, and
                    ' Convert.ToInt32 turns that into 0. A failed call also gives 0, so 0 does
                    ' not prove the table is empty.
                    Return Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Get All CMProductBrand
    ''' </summary>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Public Shared Function GetAllCMProductBrandSearch() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetAllCMProductBrandSearch", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    Dim dtResults As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dtResults)
                    End Using

                    ' Keying on BrandID lets callers use Rows.Find. A missing BrandID column,
                    ' or a duplicate or null BrandID, makes this line throw, and the method
                    ' then returns Nothing.
                    dtResults.PrimaryKey = New DataColumn() {dtResults.Columns("BrandID")}

                    Return dtResults
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductBrandSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Get BrandName By BrandID
    ''' </summary>
    ''' <returns>string</returns>
    ''' <remarks>For ถามว่า CMProductBrand รุ่น นี้เป็น CMProductBrand อะไร</remarks>
    Public Shared Function GetBrandNameByBrandID(BrandID As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetNameCMProductBrand_ByBrandID", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)
                    cmd.Parameters.Add("@BrandName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()

                    ' A NULL output, for example when no brand has that ID, comes back as an
                    ' empty string, the same as a failed call.
                    If cmd.Parameters("@BrandName").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@BrandName").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetBrandNameByBrandID", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Check CMProductBrand is existing by BrandID and BrandCode
    ''' </summary>
    ''' <returns>bool</returns>
    ''' <remarks></remarks>
    Public Shared Function ExisteByBrandCode(BrandID As String, BrandCode As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductBrand_ByBrandCode", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)
                    cmd.Parameters.AddWithValue("@BrandCode", BrandCode)

                    ' A count above zero means the code is taken. A DBNull result makes
                    ' Convert.ToInt32 throw, which is caught and reported as True.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBrandCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Check CMProductBrand is existing by BrandCode only
    ''' </summary>
    ''' <returns>string</returns>
    ''' <remarks></remarks>
    Public Shared Function ExisteByBrandCodeOnly(BrandCode As String) As String
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductBrand_ByBrandCodeOnly", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    ' Output only: it receives the ID of the brand that carries this code.
                    cmd.Parameters.Add("@BrandID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@BrandCode", BrandCode)
                    cmd.ExecuteNonQuery()

                    ' An empty string means no brand has the code or the call failed.
                    ' Otherwise the matching brand's ID is returned.
                    If cmd.Parameters("@BrandID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@BrandID").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBrandCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Check CMProductBrand is existing by BrandName
    ''' </summary>
    ''' <returns>bool</returns>
    ''' <remarks></remarks>
    Public Shared Function ExisteByBrandName(BrandID As String, BrandName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductBrand_ByBrandName", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)
                    ' Only the name is trimmed, so " ABC " is checked as "ABC". A Nothing name
                    ' throws here, and the method returns True.
                    cmd.Parameters.AddWithValue("@BrandName", BrandName.Trim())

                    Dim objResult As Object = cmd.ExecuteScalar()
                    ' Unlike ExisteByBrandCode, a missing or DBNull scalar counts as not taken
                    ' without going through the exception path.
                    If (objResult IsNot Nothing AndAlso objResult IsNot DBNull.Value) Then
                        Return Convert.ToInt32(objResult) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBrandName", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Check CMProductBrand is existing by BrandNameEng
    ''' </summary>
    ''' <returns>bool</returns>
    ''' <remarks></remarks>
    Public Shared Function ExisteByBrandNameEng(BrandID As String, BrandName As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductBrand_ByBrandNameEng", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)
                    ' Uses the same trimming and Nothing handling as ExisteByBrandName, but
                    ' sends the value as @BrandNameEng.
                    cmd.Parameters.AddWithValue("@BrandNameEng", BrandName.Trim())

                    Dim objResult As Object = cmd.ExecuteScalar()
                    If (objResult IsNot Nothing AndAlso objResult IsNot DBNull.Value) Then
                        Return Convert.ToInt32(objResult) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByBrandNameEng", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Check BrandID is used
    ''' </summary>
    ''' <returns>bool</returns>
    ''' <remarks></remarks>
    Public Shared Function UsedBrandID(BrandID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMUsedCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)
                    ' The count is BigInt, so it is read with Convert.ToInt64 and not as
                    ' Int32.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()
                    Dim obj As Object = cmd.Parameters("@HaveUsed").Value
                    ' A NULL count returns False, the same answer as an unused brand; a failed
                    ' call returns True, so the brand reads as in use.
                    If obj IsNot DBNull.Value Then
                        Return Convert.ToInt64(obj) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedBrandID", ex)
            Return True
        End Try
    End Function

End Class
