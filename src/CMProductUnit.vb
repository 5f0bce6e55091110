' Adds to the unit record a set of shared lookups, each of which opens its own connection, calls
' one stored procedure and turns its scalar, output parameter or result set into a plain value.
' NewID makes GUID keys, RowCount and the two search methods return counts and tables, and
' GetUnitNameByUnitID and ExisteByUnitCodeOnly map an ID to a name and a code to an ID. The
' ExisteBy checks and UsedUnitID return True when the procedure reports a count above zero. None
' of the helpers keeps state between calls, so they can be called in any order.
Imports Microsoft.Data.SqlClient
Imports System.Data

''' <summary>
''' Unit record with shared helpers for search screens, duplicate checks and an in-use test.
''' Each helper logs failures and returns 0, Nothing or an empty string, the same value it
''' returns for "none found"; the duplicate and in-use checks return True instead.
''' </summary>
Public Class CMProductUnit
    Inherits CMProductUnitBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Shared Function NewID() As String
        Return System.Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' The first column of the first row is converted to Integer: no row gives 0, and a NULL throws
    ''' and is caught as 0, so an empty table, a NULL count and a failure all read as 0.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdExists As New SqlCommand("CMRowCountCMProductUnit", ConnectionDB)
                    cmdExists.CommandType = CommandType.StoredProcedure

                    Return Convert.ToInt32(cmdExists.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Fills a DataTable from the first result set and keys it on UnitID so callers can find a row
    ''' by ID; duplicate or NULL UnitID values make the key assignment throw, and Nothing is
    ''' returned.
    ''' </summary>
    Public Shared Function GetAllCMProductUnitSearch() As DataTable
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdGet As New SqlCommand("CMGetAllCMProductUnitSearch", ConnectionDB)
                    cmdGet.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmdGet)
                        da.Fill(dt)
                    End Using
                    dt.PrimaryKey = New DataColumn() {dt.Columns("UnitID")}
                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductUnitSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unlike the single-unit search, no primary key is set, so duplicate UnitID values are
    ''' accepted and Rows.Find cannot be used on the returned table.
    ''' </summary>
    Public Shared Function GetAllCMProductMultiUnitSearch() As DataTable
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()

                Using cmdGet As New SqlCommand("CMGetAllCMProductMultiUnitSearch", ConnectionDB)
                    cmdGet.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable

                    Using da As New SqlDataAdapter(cmdGet)
                        da.Fill(dt)
                    End Using

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductMultiUnitSearch", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the name from a 200-character NVarChar output parameter rather than from a result set.
    ''' A NULL output returns an empty string, the same value a failure gives.
    ''' </summary>
    Public Shared Function GetUnitNameByUnitID(ByVal UnitID As String) As String
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdGet As New SqlCommand("CMGetNameCMProductUnit_ByUnitID", ConnectionDB)
                    cmdGet.CommandType = CommandType.StoredProcedure
                    cmdGet.Parameters.AddWithValue("@UnitID", UnitID)
                    cmdGet.Parameters.Add("@UnitName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

                    cmdGet.ExecuteNonQuery()

                    If cmdGet.Parameters("@UnitName").Value IsNot DBNull.Value Then
                        Return cmdGet.Parameters("@UnitName").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetUnitNameByUnitID", ex)
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' The code is sent untrimmed, unlike the name checks below. A zero or missing count gives
    ''' False; a failure gives True.
    ''' </summary>
    Public Shared Function ExisteByUnitCode(ByVal UnitID As String, ByVal UnitCode As String) As Boolean
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdExists As New SqlCommand("CMExistsCMProductUnit_ByUnitCode", ConnectionDB)
                    cmdExists.CommandType = CommandType.StoredProcedure
                    cmdExists.Parameters.AddWithValue("@UnitID", UnitID)
                    cmdExists.Parameters.AddWithValue("@UnitCode", UnitCode)

                    ' Convert.ToInt32 turns Nothing into 0 but throws on DBNull, so here a NULL
                    ' count ends in the Catch and returns True, whereas the name checks below
                    ' return False for NULL.
                    Return Convert.ToInt32(cmdExists.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByUnitCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Looks a unit up by code alone and returns its UnitID from a 50-character output parameter;
    ''' an unmatched code and a failure both give an empty string, so callers test for String.Empty.
    ''' </summary>
    Public Shared Function ExisteByUnitCodeOnly(ByVal UnitCode As String) As String
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdExists As New SqlCommand("CMExistsCMProductUnit_ByUnitCodeOnly", ConnectionDB)
                    cmdExists.CommandType = CommandType.StoredProcedure
                    cmdExists.Parameters.Add("@UnitID", SqlDbType.VarChar, 50).Direction = System.Data.ParameterDirection.Output
                    cmdExists.Parameters.AddWithValue("@UnitCode", UnitCode)

                    cmdExists.ExecuteNonQuery()

                    If cmdExists.Parameters("@UnitID").Value IsNot DBNull.Value Then
                        Return cmdExists.Parameters("@UnitID").Value.ToString()
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByUnitCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The name is trimmed first, so " Box " is checked as "Box". A Nothing name throws inside
    ''' the Try and returns True.
    ''' </summary>
    Public Shared Function ExisteByUnitName(ByVal UnitID As String, ByVal UnitName As String) As Boolean
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdExists As New SqlCommand("CMExistsCMProductUnit_ByUnitName", ConnectionDB)
                    cmdExists.CommandType = CommandType.StoredProcedure
                    cmdExists.Parameters.AddWithValue("@UnitID", UnitID)
                    cmdExists.Parameters.AddWithValue("@UnitName", UnitName.Trim())

                    ' Nothing and DBNull are both checked before converting, so an empty result or
                    ' a NULL count gives False instead of reaching the Catch.
                    Dim countrows As Object = cmdExists.ExecuteScalar()
                    If countrows IsNot Nothing AndAlso countrows IsNot DBNull.Value Then
                        Return Convert.ToInt32(countrows) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByUnitName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByUnitNameEng(ByVal UnitID As String, ByVal UnitName As String) As Boolean
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdExists As New SqlCommand("CMExistsCMProductUnit_ByUnitNameEng", ConnectionDB)
                    cmdExists.CommandType = CommandType.StoredProcedure
                    cmdExists.Parameters.AddWithValue("@UnitID", UnitID)
                    cmdExists.Parameters.AddWithValue("@UnitNameEng", UnitName.Trim())

                    Dim countrows As Object = cmdExists.ExecuteScalar()
                    If countrows IsNot Nothing AndAlso countrows IsNot DBNull.Value Then
                        Return Convert.ToInt32(countrows) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByUnitNameEng", ex)
            Return True
        End Try
    End Function


    ''' <summary>
    ''' True when the procedure reports one or more uses. A NULL result returns False; a failure
    ''' returns True, so the unit is treated as in use.
    ''' </summary>
    Public Shared Function UsedUnitID(ByVal UnitID As String) As Boolean
        Try
            Using ConnectionDB As New SqlConnection(DatabaseUtilities.ConnectionString)
                ConnectionDB.Open()
                Using cmdExists As New SqlCommand("CMUsedCMProductUnit", ConnectionDB)
                    cmdExists.CommandType = CommandType.StoredProcedure
                    cmdExists.Parameters.AddWithValue("@UnitID", UnitID)
                    ' The parameter is declared BigInt, so the value is read with Convert.ToInt64;
                    ' if the procedure never assigns the output, it comes back as DBNull and the
                    ' method returns False.
                    cmdExists.Parameters.Add("@HaveUsed", System.Data.SqlDbType.BigInt).Direction = System.Data.ParameterDirection.Output

                    cmdExists.ExecuteNonQuery()
                    Dim returnValue As Object = cmdExists.Parameters("@HaveUsed").Value
                    If returnValue IsNot DBNull.Value Then
                        Return Convert.ToInt64(returnValue) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedUnitID", ex)
            Return True
        End Try
    End Function

End Class
