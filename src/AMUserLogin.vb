Imports System.Collections.Generic
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports LorbeDorBaseObjects

''' <summary>
''' Adds identifier generation, row counting and lookup checks to the record-level load and save
''' members inherited from AMUserLoginBase. Every method here is Shared and opens and closes its own
''' connection.
''' </summary>
Public Class AMUserLogin
    Inherits AMUserLoginBase

    ''' <summary>
    ''' Need for advance optimization (may need to increase SQL table size by more default value is 2)
    ''' </summary>
    Public Shared Function NewID() As String
        ' Guid.ToString() uses the default hyphenated format: 32 hex digits in groups of
        ' 8-4-4-4-12 plus four hyphens. That is always 36 characters, so any column that stores
        ' this value needs room for 36.
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' Return number of rows in the table
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMRowCountAMUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    ' Convert.ToInt32 turns a null scalar into 0 but throws on DBNull, and the
                    ' Catch below turns that case into 0 as well.
                    Return Convert.ToInt32(cmdObj.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            ' A failure returns 0, the same value as an empty table, so callers cannot tell the
            ' two apart.
            Return 0
        End Try
    End Function

#Region "Custom Fx"

    ''' <summary>
    ''' Authenticate Username and Password
    ''' </summary>
    Public Shared Function Authenticate(ByVal UserName As String, ByVal UserPass As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMAuthenUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserName", UserName)
                    cmdObj.Parameters.AddWithValue("@UserPassword", UserPass)
                    ' Only a scalar above zero counts as a match. No result row (a null scalar)
                    ' gives 0 and so False, while a DBNull or non-numeric scalar throws and lands
                    ' in the Catch.
                    Return Convert.ToInt32(cmdObj.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Authenticate", ex)
            ' Any connection or procedure error is logged and reported as a failed login rather
            ' than raised to the caller.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Check if LorbeDor user is logging in after Cloud package expires
    ''' </summary>
    Public Shared Function IsCloudDatabaseExpired() As Boolean
        ' Returns 1 when at least one UserName contains the marker text anywhere in it. No date or
        ' expiry column is read, so the result depends only on which user names exist. Whether the
        ' match ignores case follows the column's collation.
        Dim sSQLString As String = "SELECT CASE WHEN EXISTS (SELECT 1 FROM AMUserLogin WHERE CHARINDEX('@LORBEDOR', UserName) > 0) THEN 1 ELSE 0 END"
        Dim bIsLorbeDorUser As Boolean = False

        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand(sSQLString, conn)
                    bIsLorbeDorUser = Convert.ToInt32(cmd.ExecuteScalar()) = 1
                End Using
            End Using
        Catch ex As Exception
            log.Error("IsCloudDatabaseExpired()", ex)
            ' On error the method answers False, the same answer as when no matching user exists.
            bIsLorbeDorUser = False
        End Try

        Return bIsLorbeDorUser
    End Function

    ''' <summary>
    ''' Goto store to get Login detail
    ''' </summary>
    Public Shared Function LogInDetail(ByVal UserName As String) As List(Of Dictionary(Of String, Object))
        Dim RetList As New List(Of Dictionary(Of String, Object))
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMGetAMUserLoginDetail_ByUserLogin", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserName", UserName)
                    ' Each row becomes one dictionary keyed by column name. NULL columns keep
                    ' DBNull.Value rather than Nothing, and if a column name repeats, the last
                    ' column with that name wins.
                    Using dr As SqlDataReader = cmdObj.ExecuteReader
                        While dr.Read()
                            Dim FieldEntries As New Dictionary(Of String, Object)
                            For index = 0 To dr.FieldCount - 1
                                FieldEntries(dr.GetName(index)) = dr.Item(index)
                            Next
                            RetList.Add(FieldEntries)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The error is swallowed, so the caller gets the rows read before the failure, or an
            ' empty list, and never Nothing.
            log.Error("LogInDetail", ex)
        End Try
        Return RetList
    End Function

    ''' <summary>
    ''' Does UserName has relationship with EmpID?
    ''' </summary>
    Public Shared Function ExisteByEmpID(ByVal UserID As String, ByVal EmpID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMExistsAMUserLogin_ByEmpID", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserID", UserID)
                    cmdObj.Parameters.AddWithValue("@EmpID", EmpID)
                    ' A count above zero means the pair was found; a null scalar counts as 0.
                    Return Convert.ToInt32(cmdObj.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByEmpID", ex)
            ' On error this returns True, the opposite default from Authenticate, so callers see
            ' an unreachable database as an existing link.
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Is UserID same as UserLogin? E.g. Joe &amp; Joe - excluding system setup username
    ''' </summary>
    Public Shared Function ExisteByUserLogin(ByVal UserID As String, ByVal UserName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmdObj As New SqlCommand("AMExistsAMUserLogin_ByUserName", conn)
                    cmdObj.CommandType = CommandType.StoredProcedure
                    cmdObj.Parameters.AddWithValue("@UserID", UserID)
                    cmdObj.Parameters.AddWithValue("@UserName", UserName)
                    Return Convert.ToInt32(cmdObj.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByUserLogin", ex)
            ' Follows the same True-on-error rule as ExisteByEmpID. Unlike the inherited Existe,
            ' which rethrows, neither of these checks raises.
            Return True
        End Try
    End Function

#End Region

End Class ' AMUserLogin
