' Looks up customer data through SQL Server stored procedures and answers whether a customer code,
' name, English name or tax ID and branch pair is already taken, or whether a customer ID is in
' use. Results come back in one of three ways: a scalar from ExecuteScalar, an output parameter
' read after ExecuteNonQuery, or a DataTable filled by an adapter. The methods are Shared and keep
' no state between calls, so they can be called in any order. The only things they share are the
' connection string and the logger.
Imports Microsoft.Data.SqlClient
''' <summary>
''' Every method opens its own connection, calls one stored procedure and disposes both. Any
''' exception is logged and turned into a fallback value (0, Nothing or empty string), so
''' callers cannot tell a database failure from an empty result. The duplicate and in-use
''' checks return True on a failure.
''' </summary>
Public Class CMCustomer
    Inherits LorbeDor.DataAccess.CMCustomerBase

    ''' <summary>
    ''' Touches no database. It returns a new GUID as a 36-character hyphenated string, and its
    ''' uniqueness rests on the GUID itself, not on any check against stored IDs.
    ''' </summary>
    Public Shared Function NewID() As String
        Return Guid.NewGuid().ToString()
    End Function
    ''' <summary>
    ''' Convert.ToInt32 turns a Nothing scalar into 0 but throws on DBNull, and the catch then also
    ''' gives 0. So a table with no rows, a procedure that returns no row, a NULL count and a
    ''' failure all look the same to the caller.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMRowCountCMCustomer", conn)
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
    ''' Callers must check for Nothing before using the table, because any failure, including one
    ''' while setting the key, returns Nothing.
    ''' </summary>
    Public Shared Function GetAllCMCustomerSearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetAllCMCustomerSearch", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dtbDB As New DataTable
                    Using adaDa As New SqlDataAdapter(cmd)
                        adaDa.Fill(dtbDB)
                    End Using
                    ' Setting the primary key lets callers look rows up with Rows.Find by CustID.
                    ' If the filled rows hold a duplicate CustID, setting the key throws and the
                    ' method returns Nothing instead of the data.
                    dtbDB.PrimaryKey = New DataColumn() {dtbDB.Columns("CustID")}

                    Return dtbDB
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMCustomerSearch", ex)
            Return Nothing
        End Try
    End Function
    Public Shared Function GetCustNameByCustID(ByVal CustID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetNameCMCustomer_ByCustID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CustID", CustID)
                    ' The output parameter must be declared with a direction and size before
                    ' execution, and its value is only filled once ExecuteNonQuery has finished.
                    cmd.Parameters.Add("@CustName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    ' A DBNull output, which is what comes back when the procedure leaves the
                    ' parameter unset, gives an empty string. An empty result can therefore mean
                    ' no name, no matching customer or a failure.
                    If Not cmd.Parameters("@CustName").Value Is DBNull.Value Then
                        Return cmd.Parameters("@CustName").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetCustNameByCustID", ex)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Same output-parameter pattern as GetCustNameByCustID, but with a 50-character VarChar. An
    ''' empty string stands for no default contact or for a failure.
    ''' </summary>
    Public Shared Function GetDefaultContactID(ByVal CustID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetContactIDCMCustomer_ByCustID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CustID", CustID)
                    cmd.Parameters.Add("@ContactID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    If Not cmd.Parameters("@ContactID").Value Is DBNull.Value Then
                        Return cmd.Parameters("@ContactID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetDefaultContactID", ex)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Same pattern again for the default shipment. The procedure name is passed exactly as written
    ''' here, so it must match the stored procedure's name character for character.
    ''' </summary>
    Public Shared Function GetDefaultShipmentID(ByVal CustID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGettShipmentIDCMCustomer_ByCustID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CustID", CustID)
                    cmd.Parameters.Add("@ShipmentID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    If Not cmd.Parameters("@ShipmentID").Value Is DBNull.Value Then
                        Return cmd.Parameters("@ShipmentID").Value.ToString
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetDefaultShipmentID", ex)
            Return String.Empty
        End Try
    End Function

	''' <summary>
	''' The count decides the answer: a scalar of 1 or more gives True and 0 gives False. Both the
	''' customer ID and the code are sent to the procedure.
	''' </summary>
	Public Shared Function ExisteByCustCode(ByVal CustID As String, ByVal CustCode As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMCustomer_ByCustCode", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@CustID", CustID)
					cmd.Parameters.AddWithValue("@CustCode", CustCode)
                    ' If the procedure returns no row, ExecuteScalar gives Nothing and
                    ' Convert.ToInt32 turns it into 0, so the result is False. A DBNull would
                    ' throw and end as True through the catch.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByCustCode", ex)
			Return True
		End Try
	End Function


    ''' <summary>
    ''' Despite its name, this returns the CustID found for the code through the output parameter,
    ''' not a Boolean. Unlike the Boolean checks, a failure gives an empty string here, the same as
    ''' no match, so callers cannot tell the two apart.
    ''' </summary>
    Public Shared Function ExisteByCustCodeOnly(ByVal CustCode As String) As String
        Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMCustomer_ByCustCodeOnly", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.Add("@CustID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
					cmd.Parameters.AddWithValue("@CustCode", CustCode)
					cmd.ExecuteNonQuery()
					If Not cmd.Parameters("@CustID").Value Is DBNull.Value Then
						Return cmd.Parameters("@CustID").Value.ToString
					Else
						Return String.Empty
					End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByCustCodeOnly", ex)
            Return String.Empty
		End Try
    End Function

    Public Shared Function ExisteByCustName(ByVal CustID As String, ByVal CustName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMCustomer_ByCustName", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CustID", CustID)
                    ' The name is trimmed so that leading or trailing spaces do not hide a
                    ' duplicate. A Nothing name throws here and is reported as True.
                    cmd.Parameters.AddWithValue("@CustName", CustName.Trim())
                    ' Both Nothing and DBNull are checked before converting, so here a NULL scalar
                    ' gives False. In ExisteByCustCode and ExisteByCustTaxID the same NULL would
                    ' throw and end as True.
                    Dim result As Object = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return Convert.ToInt32(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCustName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByCustNameEng(ByVal CustID As String, ByVal CustName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMCustomer_ByCustNameEng", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CustID", CustID)
                    cmd.Parameters.AddWithValue("@CustNameEng", CustName.Trim())
                    Dim result As Object = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return Convert.ToInt32(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByCustNameEng", ex)
            Return True
        End Try
    End Function

	''' <summary>
	''' The tax ID and branch number are sent as separate parameters, so the procedure decides
	''' whether the pair or each value counts as a match. No result checks are done here: a Nothing
	''' scalar becomes 0 and False, while DBNull throws and becomes True.
	''' </summary>
	Public Shared Function ExisteByCustTaxID(ByVal CustID As String, ByVal CustTaxID As String, ByVal BranchNo As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMExistsCMCustomer_ByCustTaxID", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@CustID", CustID)
					cmd.Parameters.AddWithValue("@CustTaxID", CustTaxID)
					cmd.Parameters.AddWithValue("@BranchNo", BranchNo)
                    ' A failed query gives True, the same answer as "duplicate".
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
			End Using
		Catch ex As Exception
			log.Error("ExisteByCustTaxID", ex)
            Return True
		End Try
    End Function

	Public Shared Function UsedCustID(ByVal CustID As String) As Boolean
		Try
			Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
				conn.Open()
				Using cmd As New SqlCommand("CMUsedCMCustomer", conn)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@CustID", CustID)
					cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
					cmd.ExecuteNonQuery()
                    Dim value As Object = cmd.Parameters("@HaveUsed").Value
                    If value IsNot DBNull.Value Then
                        ' Convert.ToInt64 matches the BigInt parameter type, so large counts are
                        ' not narrowed to Int32 before the comparison.
                        Return Convert.ToInt64(value) > 0
                    Else
                        Return False
                    End If
				End Using
			End Using
		Catch ex As Exception
			log.Error("UsedCustID", ex)
            ' A caller that blocks a change whenever this returns True stays blocked while the
            ' database is failing.
            Return True
		End Try
	End Function
End Class
