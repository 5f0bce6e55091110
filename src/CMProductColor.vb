' Static data-access helpers for product colors. Each one opens its own SQL connection, calls one
' stored procedure and closes the connection before returning, so calls share no connection or
' state. They add to the record logic inherited from CMProductColorBase. NewID supplies a fresh
' key, and the Existe* methods count matches for a code or name. UsedColorID reports whether a
' color is in use, and the table and count methods return lists and totals. Every query method
' here catches its own errors, logs them and returns a fallback instead of throwing, and the
' fallback differs per method, so callers must know which one they get.
#Region "Imports"

Imports Microsoft.Data.SqlClient
Imports System.Data.SqlTypes
Imports DatabaseUtilities

#End Region

<Serializable()> _
Public Class CMProductColor
    Inherits CMProductColorBase

#Region "Constuctors"

    Public Shared Function NewID() As String
        Return Guid.NewGuid.ToString()
    End Function


    Public Shared Function RowCount() As Integer

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMRowCountCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' ExecuteScalar reads the first column of the first row. Convert.ToInt32 turns
                    ' a missing result (Nothing) into 0 and throws on DBNull, so an empty result
                    ' and a failed call both end in 0.
                    Return Convert.ToInt32(cmd.ExecuteScalar)
                End Using

            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try

    End Function

    Public Shared Function GetAllCMProductColorSearch() As DataTable

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMGetAllCMProductColorSearch", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim dt As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using

                    ' Keying the table on ColorID lets callers find rows with Rows.Find. If the
                    ' result holds a repeated ColorID, this assignment throws and the method
                    ' returns Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("ColorID")}
                    Return dt
                End Using

            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductColorSearch", ex)
            ' After any failure callers get Nothing, not an empty table, so they must check for it
            ' before use.
            Return Nothing
        End Try

    End Function

    Public Shared Function GetColorNameByColorID(ByVal ColorID As String) As String

        Try
            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMGetNameCMProductColor_ByColorID", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)
                    ' The name comes back through an output parameter sized to 200 characters
                    ' rather than as a result set, so ExecuteNonQuery is enough.
                    cmd.Parameters.Add("@ColorName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    ' An unset output, a NULL name and a failed call all return String.Empty, so
                    ' an empty result does not say which of these happened.
                    If Not cmd.Parameters("@ColorName").Value Is DBNull.Value Then
                        Return cmd.Parameters("@ColorName").Value.ToString
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using

        Catch ex As Exception
            log.Error("GetColorNameByColorID", ex)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' A failed call returns True, so an error reads as the code being taken.
    ''' </summary>
    Public Shared Function ExisteByColorCode(ByVal ColorID As String, ByVal ColorCode As String) As Boolean

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMExistsCMProductColor_ByColorCode", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)
                    cmd.Parameters.AddWithValue("@ColorCode", ColorCode)

                    ' When no row comes back the result is Nothing, which converts to 0 and
                    ' returns False. A DBNull result makes Convert.ToInt32 throw, which lands in
                    ' the catch and returns True.
                    Return (Convert.ToInt32(cmd.ExecuteScalar) > 0)
                End Using

            End Using
        Catch ex As Exception
            log.Error("ExisteByColorCode", ex)
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Returns the ColorID that the procedure reports for ColorCode. It returns String.Empty when
    ''' the procedure reports none or the call fails. The result is a string, not a Boolean.
    ''' </summary>
    Public Shared Function ExisteByColorCodeOnly(ByVal ColorCode As String) As String

        Try
            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMExistsCMProductColor_ByColorCodeOnly", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' The output is VarChar(50), which holds the 36-character IDs made by NewID.
                    ' Unlike the other checks, only the code is sent, with no ColorID.
                    cmd.Parameters.Add("@ColorID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@ColorCode", ColorCode)

                    cmd.ExecuteNonQuery()

                    If Not cmd.Parameters("@ColorID").Value Is DBNull.Value Then
                        Return cmd.Parameters("@ColorID").Value.ToString
                    Else
                        Return String.Empty
                    End If

                End Using
            End Using

        Catch ex As Exception
            log.Error("ExisteByColorCodeOnly", ex)
            Return String.Empty
        End Try

    End Function

    Public Shared Function ExisteByColorName(ByVal ColorID As String, ByVal ColorName As String) As Boolean

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMExistsCMProductColor_ByColorName", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' ColorID is sent along with the name, and how it affects the count is decided
                    ' inside the procedure.
                    cmd.Parameters.AddWithValue("@ColorID", ColorID)
                    ' The name is trimmed, so "Red " is checked as "Red". A Nothing name
                    ' throws, is logged, and returns True.
                    cmd.Parameters.AddWithValue("@ColorName", ColorName.Trim())

                    Dim obj As Object = cmd.ExecuteScalar
                    ' Unlike ExisteByColorCode, a missing or DBNull scalar is checked first and
                    ' returns False instead of reaching the catch.
                    If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                        Return (Convert.ToInt32(obj) > 0)
                    Else
                        Return False
                    End If
                End Using

            End Using
        Catch ex As Exception
            log.Error("ExisteByColorName", ex)
            Return True
        End Try

    End Function

    Public Shared Function ExisteByColorNameEng(ByVal ColorID As String, ByVal ColorName As String) As Boolean

        Try

            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMExistsCMProductColor_ByColorNameEng", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)
                    ' The English name is trimmed the same way. A Nothing name throws here, and
                    ' the catch returns True.
                    cmd.Parameters.AddWithValue("@ColorNameEng", ColorName.Trim())

                    Dim obj As Object = cmd.ExecuteScalar
                    If obj IsNot Nothing AndAlso obj IsNot DBNull.Value Then
                        Return (Convert.ToInt32(obj) > 0)
                    Else
                        Return False
                    End If
                End Using

            End Using
        Catch ex As Exception
            log.Error("ExisteByColorNameEng", ex)
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the procedure reports more than zero uses. A failed call returns
    ''' True, which reads as "in use".
    ''' </summary>
    Public Shared Function UsedColorID(ByVal ColorID As String) As Boolean

        Try
            Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
                con.Open()

                Using cmd As New SqlCommand("CMUsedCMProductColor", con)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@ColorID", ColorID)
                    ' The output is BigInt and is read with Convert.ToInt64, so a count above
                    ' Int32.MaxValue still compares correctly.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output

                    cmd.ExecuteNonQuery()

                    Dim o As Object = cmd.Parameters("@HaveUsed").Value
                    ' If the procedure leaves @HaveUsed unset, it stays DBNull and the color
                    ' counts as unused.
                    If o IsNot DBNull.Value Then
                        Return Convert.ToInt64(o) > 0
                    Else
                        Return False
                    End If

                End Using
            End Using

        Catch ex As Exception
            log.Error("UsedColorID", ex)
            Return True
        End Try

    End Function

#End Region


End Class
