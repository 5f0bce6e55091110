' Answers lookups and duplicate or in-use checks on CMMember rows in SQL Server. Every query goes
' through a stored procedure except the card-ID check, which runs an inline parameterized COUNT.
' Each call opens and disposes its own connection from DatabaseUtilities.ConnectionString and logs
' through CMMemberBase.log, so no state is shared between calls and any order of calls works. The
' checks that take a MemberID pass it next to the value being tested; the inline card query uses
' it to leave that member's own row out of the count.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Data access for CMMember rows. Every method logs and swallows its own exceptions, then
''' returns a fallback (0, Nothing, empty string, False, or True for the duplicate and
''' in-use checks), so callers cannot tell a database
''' failure from an empty result.
''' </summary>
Public Class CMMember
    Inherits CMMemberBase

    ''' <summary>
    ''' Returns a new GUID in its 36-character hyphenated form. Unlike the other methods it has no
    ''' Try, and it never touches the database.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid.ToString
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                _Connection.Open()

                Using _Command As SqlCommand = New SqlCommand("CMRowCountCMMember", _Connection)
                    _Command.CommandType = CommandType.StoredProcedure
                    ' A Nothing scalar converts to 0, while DBNull makes Convert.ToInt32 throw.
                    ' The catch below then also returns 0, so both cases end as 0.
                    RowCount = Convert.ToInt32(_Command.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            CMMemberBase.log.Error("RowCount", ex)
            RowCount = 0
        End Try
    End Function

Public Shared Function GetAllCMMemberSearch() As DataTable
Try
Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
	_Connection.Open()

	Using _Command As SqlCommand = New SqlCommand("CMGetAllCMMemberSearch", _Connection)
		_Command.CommandType = CommandType.StoredProcedure

		Dim _CMMember As New DataTable()
		Using _DataAdapter As New SqlDataAdapter(_Command)
			_DataAdapter.Fill(_CMMember)
		End Using

		' Making MemberID the key lets callers use Rows.Find. If the procedure returns the same
		' MemberID twice, setting the key throws, and the method returns Nothing.
		_CMMember.PrimaryKey = {_CMMember.Columns("MemberID")}

                    Return _CMMember
	End Using
End Using
Catch ex As Exception
            CMMemberBase.log.Error("GetAllCMMemberSearch", ex)
            Return Nothing
        End Try
End Function


    Public Shared Function GetMemberNameByMemberID(ByVal MemberID As String) As String
Try
Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
	_Connection.Open()

	Using _Command As SqlCommand = New SqlCommand("CMGetNameCMMember_ByMemberID", _Connection)
		_Command.CommandType = CommandType.StoredProcedure
		_Command.Parameters.AddWithValue("@MemberID", MemberID)
		' A string output parameter needs an explicit size; 200 is declared here.
		_Command.Parameters.Add("@MemberName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output

		_Command.ExecuteNonQuery()

		' An output left unset comes back as DBNull and gives the same empty string as a failed
		' call.
		If _Command.Parameters("@MemberName").Value IsNot System.DBNull.Value Then
			Return _Command.Parameters("@MemberName").Value.ToString
		End If

		Return String.Empty
	End Using
End Using
Catch ex As Exception
            CMMemberBase.log.Error("GetMemberNameByMemberID", ex)
            Return String.Empty
        End Try
End Function


Public Shared Function ExisteByMemberCode(MemberID As String, MemberCode As String) As Boolean
Try
Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
	_Connection.Open()

	Using _Command As SqlCommand = New SqlCommand("CMExistsCMMember_ByMemberCode", _Connection)
		_Command.CommandType = CommandType.StoredProcedure
		_Command.Parameters.AddWithValue("@MemberID", MemberID)
		_Command.Parameters.AddWithValue("@MemberCode", MemberCode)

		' Convert.ToInt32(Nothing) is 0, so an empty result set means "no duplicate". A DBNull
		' scalar throws instead and is reported as True.
		Return (Convert.ToInt32(_Command.ExecuteScalar()) > 0)
	End Using
End Using
Catch ex As Exception
            CMMemberBase.log.Error("ExisteByMemberCode", ex)
' Returning True on failure makes a caller that treats True as "duplicate" refuse the value,
' rather than let a possible duplicate through.
Return True
End Try
End Function

    Public Shared Function ExisteByCardCode(MemberID As String, CardCode As String) As Boolean
        Try
            Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                _Connection.Open()

                Using _Command As SqlCommand = New SqlCommand("CMExistsCMMember_ByCardCode", _Connection)
                    _Command.CommandType = CommandType.StoredProcedure
                    _Command.Parameters.AddWithValue("@MemberID", MemberID)
                    _Command.Parameters.AddWithValue("@CardCode", CardCode)

                    Return (Convert.ToInt32(_Command.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch ex As Exception
            CMMemberBase.log.Error("ExisteByCardCode", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByMemberCardID(MemberID As String, MemberCardID As String) As Boolean
        ' Blank or whitespace card IDs are never looked up, so any number of members may have no
        ' card ID without being flagged.
        If String.IsNullOrWhiteSpace(MemberCardID) Then
            Return False
        End If

        Try
            Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                _Connection.Open()

                ' Query SELECT trực tiếp để chắc chắn count MemberCardID và MemberID
                Dim sql As String = "SELECT COUNT(*) FROM CMMember WHERE (MemberID <> @MemberID) AND (MemberCardID = @MemberCardID)"
                ' Example: member A holds card "C1". Checking A with "C1" counts 0 rows, since A
                ' itself is excluded, and returns False. Checking member B with "C1" counts 1 and
                ' returns True. A Nothing MemberID leaves the parameter without a value, the
                ' command fails, and the result is True.
                Using _Command As New SqlCommand(sql, _Connection)
                    _Command.Parameters.AddWithValue("@MemberID", MemberID)
                    _Command.Parameters.AddWithValue("@MemberCardID", MemberCardID)

                    Return (Convert.ToInt32(_Command.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch ex As Exception
            CMMemberBase.log.Error("ExisteByMemberCardID", ex)
            Return True
        End Try
    End Function

''' <summary>
''' Despite its name this returns the matching MemberID rather than a Boolean. An empty string means
''' either no match or a failure.
''' </summary>
Public Shared Function ExisteByMemberCodeOnly(MemberCode As String) As String
Try
Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
	_Connection.Open()

	Using _Command As SqlCommand = New SqlCommand("CMExistsCMMember_ByMemberCodeOnly", _Connection)
		_Command.CommandType = CommandType.StoredProcedure
		_Command.Parameters.Add("@MemberID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
		_Command.Parameters.AddWithValue("@MemberCode", MemberCode)

		' The procedure's answer arrives only through the @MemberID output parameter, so
		' ExecuteNonQuery is enough.
		_Command.ExecuteNonQuery()

		If _Command.Parameters("@MemberID").Value IsNot System.DBNull.Value Then
			Return _Command.Parameters("@MemberID").Value.ToString
		End If

		Return String.Empty
	End Using
End Using
Catch ex As Exception
            CMMemberBase.log.Error("ExisteByMemberCodeOnly", ex)
            Return String.Empty
        End Try
End Function

Public Shared Function ExisteByMemberName(MemberID As String, MemberName As String) As Boolean
Try
Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
	_Connection.Open()

	Using _Command As SqlCommand = New SqlCommand("CMExistsCMMember_ByMemberName", _Connection)
		_Command.CommandType = CommandType.StoredProcedure
		_Command.Parameters.AddWithValue("@MemberID", MemberID)
		' The name is trimmed so surrounding spaces cannot hide a duplicate. A
		' Nothing name throws inside the Try and yields True.
		_Command.Parameters.AddWithValue("@MemberName", MemberName.Trim)

		Dim result As Object = _Command.ExecuteScalar()
		' This check, unlike the code-based ones, guards Nothing and DBNull explicitly and treats
		' both as "no duplicate".
		If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
			Return (Convert.ToInt32(result) > 0)
		End If
		Return False

	End Using
End Using
Catch ex As Exception
            CMMemberBase.log.Error("ExisteByMemberName", ex)
            Return True
        End Try
End Function

Public Shared Function ExisteByMemberNameEng(MemberID As String, MemberName As String) As Boolean
Try
Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
	_Connection.Open()

	Using _Command As SqlCommand = New SqlCommand("CMExistsCMMember_ByMemberNameEng", _Connection)
		_Command.CommandType = CommandType.StoredProcedure
		_Command.Parameters.AddWithValue("@MemberID", MemberID)
		' The value is trimmed here too and is sent as @MemberNameEng. A Nothing name throws and
		' yields True.
		_Command.Parameters.AddWithValue("@MemberNameEng", MemberName.Trim)

		Dim result As Object = _Command.ExecuteScalar()
		If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
			Return (Convert.ToInt32(result) > 0)
		End If
		Return False

                End Using
            End Using
        Catch ex As Exception
            CMMemberBase.log.Error("ExisteByMemberNameEng", ex)
            Return True
        End Try
    End Function

    Public Shared Function UsedMemberID(ByVal MemberID As String) As Boolean
        Try
            Using _Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                _Connection.Open()
                Using _Command As SqlCommand = New SqlCommand("CMUsedCMMember", _Connection)
                    _Command.CommandType = CommandType.StoredProcedure
                    _Command.Parameters.AddWithValue("@MemberID", MemberID)
                    ' The in-use count comes back as a BigInt output, so it is read with
                    ' Convert.ToInt64.
                    _Command.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    _Command.ExecuteNonQuery()
                    Dim o As Object = _Command.Parameters("@HaveUsed").Value
                    ' A DBNull output means not in use and returns False. Only a failure returns
                    ' True, so a caller that treats True as "in use" keeps the member rather than
                    ' removing it.
                    If o IsNot DBNull.Value Then
                        Return Convert.ToInt64(o) > 0
                    Else
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            CMMemberBase.log.Error("UsedMemberID", ex)
            Return True
        End Try
    End Function

End Class
