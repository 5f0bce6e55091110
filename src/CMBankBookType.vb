' Answers questions about bank account types, such as counts, names, duplicate codes and names,
' and whether a type is in use, through shared methods that need no instance. Each method opens
' its own connection, runs one stored procedure, and reads either a scalar or an output parameter.
' The fallback values are chosen per method: the duplicate and usage checks fall back toward True,
' so a caller that treats True as a reason to refuse also refuses when the database cannot be
' reached.
Imports Microsoft.Data.SqlClient
Imports log4net

#Region "CMBankBookType Class: Concrete Derived Class For CMBankBookType Object"

''' <summary>
''' Account type data access with shared lookups and duplicate checks. Each call opens its own
''' connection, and failures are logged and mapped to 0, True or an empty string.
''' </summary>
Public Class CMBankBookType
    Inherits CMBankBookTypeBase

#Region "Constructors"
    Public Sub New()
    End Sub
#End Region

#Region "Methods Concrete: Public"
    ''' <summary>
    ''' Produces a new GUID in its default 36-character form of hyphen-separated hex groups. It does
    ''' not touch the database, so uniqueness rests on the GUID alone.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid().ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMRowCountCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' An error returns 0, so an empty table and a failed query look the same to
                    ' the caller.
                    Return Convert.ToInt32(command.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetTypeNameByTypeID(ByVal TypeID As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMGetNameCMBankBookType_ByTypeID", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    ' The name comes back through this output parameter rather than a result set.
                    ' A null output and an error both end in an empty string.
                    command.Parameters.Add("@TypeName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    command.ExecuteNonQuery()
                    If command.Parameters("@TypeName").Value IsNot DBNull.Value Then
                        Return command.Parameters("@TypeName").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetTypeNameByTypeID", ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' True when the procedure counts a match for this TypeID and TypeCode. TypeCode is not
    ''' trimmed here, unlike the name checks. An error returns True, the same answer as
    ''' "duplicate".
    ''' </summary>
    Public Shared Function ExisteByTypeCode(ByVal TypeID As String, ByVal TypeCode As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankBookType_ByTypeCode", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    command.Parameters.AddWithValue("@TypeCode", TypeCode)
                    ' Unlike the name checks, the scalar goes straight to Convert.ToInt32. Nothing
                    ' becomes 0 and returns False, while DBNull throws and the catch returns True.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeCode", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Although named like a check, this returns a String: the TypeID the procedure writes to its
    ''' output for this TypeCode. It returns an empty string when that output is null or the call
    ''' fails.
    ''' </summary>
    Public Shared Function ExisteByTypeCodeOnly(ByVal TypeCode As String) As String
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankBookType_ByTypeCodeOnly", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' The output is declared VarChar of 50, which holds a 36-character value from
                    ' NewID.
                    command.Parameters.Add("@TypeID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    command.Parameters.AddWithValue("@TypeCode", TypeCode)
                    command.ExecuteNonQuery()
                    If command.Parameters("@TypeID").Value IsNot DBNull.Value Then
                        Return command.Parameters("@TypeID").Value.ToString()
                    End If
                    Return String.Empty
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeCodeOnly", ex)
            Return String.Empty
        End Try
    End Function

    Public Shared Function ExisteByTypeName(ByVal TypeID As String, ByVal TypeName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankBookType_ByTypeName", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    ' The name is trimmed before comparison. A Nothing TypeName throws on
                    ' Trim, and the catch turns that into True.
                    command.Parameters.AddWithValue("@TypeName", TypeName.Trim())
                    Dim result As Object = command.ExecuteScalar()
                    ' A missing or null scalar is read as no match, so only a positive count
                    ' returns True.
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return Convert.ToInt32(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeName", ex)
            Return True
        End Try
    End Function

    Public Shared Function ExisteByTypeNameEng(ByVal TypeID As String, ByVal TypeName As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMExistsCMBankBookType_ByTypeNameEng", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    ' The method's TypeName argument is sent as @TypeNameEng and trimmed the same
                    ' way as in ExisteByTypeName, so a Nothing argument also ends in True.
                    command.Parameters.AddWithValue("@TypeNameEng", TypeName.Trim())
                    Dim result As Object = command.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Return Convert.ToInt32(result) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByTypeNameEng", ex)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Any positive HaveUsed count means the type is referenced. A null output returns False; an
    ''' error returns True, the same answer as "used".
    ''' </summary>
    Public Shared Function UsedTypeID(ByVal TypeID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As New SqlCommand("CMUsedCMBankBookType", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@TypeID", TypeID)
                    ' HaveUsed is a BigInt output, so it is read with Convert.ToInt64, which keeps
                    ' counts above the Int32 range from overflowing.
                    command.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    command.ExecuteNonQuery()
                    Dim obj As Object = command.Parameters("@HaveUsed").Value
                    If obj IsNot DBNull.Value Then
                        Return Convert.ToInt64(obj) > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedTypeID", ex)
            Return True
        End Try
    End Function

#End Region

End Class

#End Region
