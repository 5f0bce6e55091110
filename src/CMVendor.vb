' Reads and writes transport-type rows and answers vendor lookups through SQL Server stored
' procedures, with two vendor checks using inline queries instead. A transport object starts with
' blank defaults from its constructor, is filled by Load, and is written back by Save. Save
' chooses between Insert and Update from IsNew, and both send blank text through SetNullValue so
' it becomes SQL NULL. The vendor class holds only shared functions that turn a scalar or output
' parameter into a Boolean or string. Its duplicate and in-use checks take the current VendorID so
' that the vendor's own row is left out of the match.
#Region "LibraryName"
Imports System.Data.Common
Imports Microsoft.Data.SqlClient

''' <summary>
''' Base for one transport-type row. Each database call opens and closes its own connection.
''' Failures are logged; Existe, Load and Remove rethrow them, the others return False or Nothing.
''' </summary>
Public MustInherit Class CMTransportBase
    ''' <summary>
    ''' Shared by all instances and named after CMTransportBase. Every catch block logs the method
    ''' name with the exception before returning or rethrowing.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMTransportBase))
    Private _TransportID As String
    Private _TransportCode As String
    Private _TransportName As String
    Private _TransportNameEng As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date
    ''' <summary>
    ''' Drives Save. True sends the object through Insert, False through Update. Only a successful
    ''' Save-driven insert clears it.
    ''' </summary>
    Private _IsNew As Boolean

    ''' <summary>
    ''' Returns True when the procedure reports at least one row for TransportID. A failed call is
    ''' logged and rethrown, so "not found" and "lookup failed" stay apart.
    ''' </summary>
    Shared Function Existe(TransportID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)

                conn.Open()

                Using cmd As New SqlCommand("CMExistsCMTransport", conn)

                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TransportID", TransportID)
                    ' ExecuteScalar gives Nothing when the procedure returns no rows, and
                    ' Convert.ToInt32 turns Nothing into 0, so an empty result reads as not found
                    ' rather than failing.
                    Dim count As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return count > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Text fields start as empty strings and both dates start as the same placeholder date that
    ''' Load uses for NULL columns. This means a fresh object and a loaded row with missing values
    ''' look alike.
    ''' </summary>
    Public Sub New()
        TransportID = String.Empty
        TransportCode = String.Empty
        TransportName = String.Empty
        TransportNameEng = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = New Date(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New Date(1900, 1, 1)
        ' New objects default to the update path, so a caller creating a row must set IsNew to
        ' True before calling Save or the row is sent to the update procedure instead.
        IsNew = False
    End Sub

    ''' <summary>
    ''' Fills a DataSet and keeps only its first result table, then keys it on TransportID so
    ''' callers can use Rows.Find. Any failure, including duplicate TransportID values that make the
    ''' primary-key assignment throw, is logged and returns Nothing.
    ''' </summary>
    Public Shared Function GetAllCMTransport() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetAllCMTransport", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet()
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    ' Assigning to the function name sets the return value. It is handed back at
                    ' End Function after the command and connection have been disposed.
                    GetAllCMTransport = ds.Tables(0)
                    GetAllCMTransport.PrimaryKey = New DataColumn() {GetAllCMTransport.Columns("TransportID")}
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMTransport", ex)
            Return Nothing
        End Try
    End Function
    Public Property TransportID As String
        Get
            Return _TransportID
        End Get
        Set(value As String)
            _TransportID = value
        End Set
    End Property
    Public Property TransportCode As String
        Get
            Return _TransportCode
        End Get
        Set(value As String)
            _TransportCode = value
        End Set
    End Property
    Public Property TransportName As String
        Get
            Return _TransportName
        End Get
        Set(value As String)
            _TransportName = value
        End Set
    End Property
    Public Property TransportNameEng As String
        Get
            Return _TransportNameEng
        End Get
        Set(value As String)
            _TransportNameEng = value
        End Set
    End Property
    Public Property Remark As String
        Get
            Return _Remark
        End Get
        Set(value As String)
            _Remark = value
        End Set
    End Property
    Public Property CreateBy As String
        Get
            Return _CreateBy
        End Get
        Set(value As String)
            _CreateBy = value
        End Set
    End Property
    Public Property CreateDate As Date
        Get
            Return _CreateDate
        End Get
        Set(value As Date)
            _CreateDate = value
        End Set
    End Property
    Public Property ModifyBy As String
        Get
            Return _ModifyBy
        End Get
        Set(value As String)
            _ModifyBy = value
        End Set
    End Property
    Public Property ModifyDate As Date
        Get
            Return _ModifyDate
        End Get
        Set(value As Date)
            _ModifyDate = value
        End Set
    End Property
    ''' <summary>
    ''' Not set by Load or Update. Only the caller and the insert branch of Save change it.
    ''' </summary>
    Public Property IsNew As Boolean
        Get
            Return _IsNew
        End Get
        Set(value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' Overwrites the properties only when a row is found. If there is no match, the object keeps
    ''' its earlier values; a failed call is logged and rethrown. IsNew is never changed here.
    ''' </summary>
    Public Overridable Sub Load(TransportID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMGetCMTransport", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TransportID", TransportID)

                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        ' Only the first row is read; any further rows from the procedure are
                        ' ignored.
                        If reader.Read() Then
                            ' TransportID is read without a DBNull check, unlike the other
                            ' columns, so a NULL here throws and is logged and rethrown by the
                            ' catch below.
                            Me.TransportID = reader.GetString(reader.GetOrdinal("TransportID"))
                            ' NULL text columns become empty strings, matching the constructor.
                            ' Insert and Update then send them back as NULL again, because empty
                            ' text counts as whitespace there.
                            Me.TransportCode = If(reader.IsDBNull(reader.GetOrdinal("TransportCode")), String.Empty, reader.GetString(reader.GetOrdinal("TransportCode")))
                            Me.TransportName = If(reader.IsDBNull(reader.GetOrdinal("TransportName")), String.Empty, reader.GetString(reader.GetOrdinal("TransportName")))
                            Me.TransportNameEng = If(reader.IsDBNull(reader.GetOrdinal("TransportNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("TransportNameEng")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' A NULL date becomes the same placeholder date the constructor sets,
                            ' so "never set" and "NULL in the table" end up holding the same
                            ' value.
                            Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Never throws, because Insert and Update catch everything and return False. IsNew is cleared
    ''' only after a successful insert, so a failed insert can be retried with the same object and
    ''' still takes the insert path.
    ''' </summary>
    Public Function Save() As Boolean

        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Sends all nine fields. TransportID is passed as is, while every other field may become
    ''' DBNull through SetNullValue. Text fields are tested with IsNullOrWhiteSpace and dates with
    ''' DatabaseUtilities.DateIsNullOrEmpty.
    ''' </summary>
    Private Function Insert() As Boolean

        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMAddCMTransport", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TransportID", _TransportID)
                    ' Example: TransportCode "   " makes the flag True, so DBNull is sent. "A1"
                    ' gives False and is sent as "A1". Non-blank values are not trimmed before
                    ' sending.
                    cmd.Parameters.AddWithValue("@TransportCode", SetNullValue(String.IsNullOrWhiteSpace(Me._TransportCode), Me._TransportCode))
                    cmd.Parameters.AddWithValue("@TransportName", SetNullValue(String.IsNullOrWhiteSpace(Me._TransportName), Me._TransportName))
                    cmd.Parameters.AddWithValue("@TransportNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._TransportNameEng), Me._TransportNameEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using

            End Using
            ' True means the command ran without an exception. The affected-row count from
            ' ExecuteNonQuery is discarded, so it does not prove that a row was added.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Public, so it can be called directly without going through Save. In that case IsNew is left
    ''' untouched. It uses the same null mapping as Insert, and it also returns True when no row
    ''' matched TransportID, because the row count is not checked.
    ''' </summary>
    Public Function Update() As Boolean

        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMUpdateCMTransport", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TransportID", _TransportID)
                    cmd.Parameters.AddWithValue("@TransportCode", SetNullValue(String.IsNullOrWhiteSpace(Me._TransportCode), Me._TransportCode))
                    cmd.Parameters.AddWithValue("@TransportName", SetNullValue(String.IsNullOrWhiteSpace(Me._TransportName), Me._TransportName))
                    cmd.Parameters.AddWithValue("@TransportNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._TransportNameEng), Me._TransportNameEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors are logged and rethrown, so the caller learns that the delete failed.
    ''' </summary>
    Public Shared Sub Remove(TransportID As String)
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMDeleteCMTransport", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TransportID", TransportID)
                    ' The affected-row count is discarded, so when no exception occurs, deleting
                    ' an ID that does not exist looks the same to the caller as a real delete.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Lets each parameter line decide blankness with its own test, whether string whitespace or
    ''' the date check. When the flag is set, DBNull.Value is returned so AddWithValue sends SQL
    ''' NULL; otherwise the original value is passed through unchanged as Object.
    ''' </summary>
    Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
''' <summary>
''' Shared vendor lookups. Each one opens its own connection and returns 0 or "" on failure; the
''' duplicate and in-use checks return True.
''' </summary>
Public Class CMVendor
    Inherits CMVendorBase
    ''' <summary>
    ''' Returns a new GUID in its default 36-character hyphenated form. This fits the VarChar(50)
    ''' size used for the VendorID output parameter below.
    ''' </summary>
    Public Shared Function NewID() As String
        Return System.Guid.NewGuid.ToString
    End Function
    ''' <summary>
    ''' Returns 0 both for an empty table and for a failed call, so the caller cannot tell the two
    ''' apart.
    ''' </summary>
    Public Shared Function RowCount() As Integer
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMRowCountCMVendor", conn)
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
    ''' Unlike GetAllCMTransport, the adapter fills a DataTable directly, so only the first result
    ''' set is kept. The table is keyed on VendorID for Rows.Find, and any failure returns Nothing.
    ''' </summary>
    Public Shared Function GetAllCMVendorSearch() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetAllCMVendorSearch", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    Dim dtVendor As New DataTable
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(dtVendor)
                    End Using
                    GetAllCMVendorSearch = dtVendor
                    GetAllCMVendorSearch.PrimaryKey = New DataColumn() {GetAllCMVendorSearch.Columns("VendorID")}
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMVendorSearch", ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The name comes back through an NVarChar(200) output parameter. DBNull, meaning the procedure
    ''' set no name, and a failed call both give an empty string.
    ''' </summary>
    Public Shared Function GetVendorNameByVendorID(ByVal VendorID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetNameCMVendor_ByVendorID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.Add("@VendorName", SqlDbType.NVarChar, 200).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    If cmd.Parameters("@VendorName").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@VendorName").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetVendorNameByVendorID", ex)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Same output-parameter pattern as the name lookup but VarChar(50). An empty string means no
    ''' contact was returned or the call failed.
    ''' </summary>
    Public Shared Function GetDefaultContactID(ByVal VendorID As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMGetContactIDCMVendor_ByVendorID", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.Add("@ContactID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    If cmd.Parameters("@ContactID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@ContactID").Value.ToString()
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
    ''' Converts the scalar directly. A failed call returns True, which reads as "code is taken".
    ''' </summary>
    Public Shared Function ExisteByVendorCode(VendorID As String, VendorCode As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)

                conn.Open()

                Using cmd As New SqlCommand("CMExistsCMVendor_ByVendorCode", conn)

                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.AddWithValue("@VendorCode", VendorCode)
                    ' A Nothing scalar converts to 0 and returns False. Only an exception leads to
                    ' the True in the catch.
                    Dim count As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return count > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByVendorCode", ex)
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Despite the Exists-style name, this returns the matching VendorID rather than a Boolean. An
    ''' empty string covers both "no vendor has this code" and a failed call.
    ''' </summary>
    Public Shared Function ExisteByVendorCodeOnly(ByVal VendorCode As String) As String
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMVendor_ByVendorCodeOnly", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' The output parameter is added before the input. SqlClient binds
                    ' stored-procedure parameters by name, so the order does not matter.
                    cmd.Parameters.Add("@VendorID", SqlDbType.VarChar, 50).Direction = ParameterDirection.Output
                    cmd.Parameters.AddWithValue("@VendorCode", VendorCode)
                    cmd.ExecuteNonQuery()
                    If cmd.Parameters("@VendorID").Value IsNot DBNull.Value Then
                        Return cmd.Parameters("@VendorID").Value.ToString()
                    Else
                        Return String.Empty
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByVendorCodeOnly", ex)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' The name is trimmed before comparing, so "Acme " and "Acme" are checked as the same name. A
    ''' Nothing name makes Trim throw, which is logged and returns True.
    ''' </summary>
    Public Shared Function ExisteByVendorName(VendorID As String, VendorName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMVendor_ByVendorName", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.AddWithValue("@VendorName", VendorName.Trim)
                    ' Unlike ExisteByVendorCode, a Nothing or DBNull scalar is checked first and
                    ' treated as no match, so it returns False instead of reaching Convert.
                    Dim result As Object = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Dim count As Integer = Convert.ToInt32(result)
                        Return count > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByVendorName", ex)
            Return True
        End Try
    End Function
    Public Shared Function ExisteByVendorNameEng(VendorID As String, VendorName As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)

                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMVendor_ByVendorNameEng", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.AddWithValue("@VendorNameEng", VendorName.Trim)
                    Dim result As Object = cmd.ExecuteScalar()
                    If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                        Dim count As Integer = Convert.ToInt32(result)
                        Return count > 0
                    End If
                    Return False
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByVendorNameEng", ex)
            Return True
        End Try
    End Function
    Public Shared Function ExisteByVendorTaxID(ByVal VendorID As String, ByVal VendorTaxID As String, ByVal BranchNo As String) As Boolean
        ' A blank tax ID never counts as a duplicate and skips the database, so any number of
        ' vendors may share an empty tax ID.
        If String.IsNullOrWhiteSpace(VendorTaxID) Then
            Return False
        End If
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                ' The vendor's own row is excluded by VendorID, and a NULL BranchNo is compared as
                ' ''. Example: a row with tax ID "123" and NULL branch, checked from another
                ' vendor with "123" and BranchNo "", gives COUNT 1, so the result is True.
                Dim query As String = "SELECT COUNT(*) FROM CMVendor WHERE (VendorID <> @VendorID) AND (VendorTaxID = @VendorTaxID) AND (ISNULL(BranchNo,'') = @BranchNo)"

                Using cmd As New SqlCommand(query, conn)

                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.AddWithValue("@VendorTaxID", VendorTaxID)
                    ' To match rows whose BranchNo is NULL, callers must pass "" here, because the
                    ' query folds only the column side to ''.
                    cmd.Parameters.AddWithValue("@BranchNo", BranchNo)


                    Dim result As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return result > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByVendorTaxID", ex)
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Same rules as the tax-ID check: blank input returns False without a query, and the caller's
    ''' own row is excluded. There is no branch dimension, so any other vendor with the same card ID
    ''' counts.
    ''' </summary>
    Public Shared Function ExisteByVendorCardID(ByVal VendorID As String, ByVal VendorCardID As String) As Boolean
        If String.IsNullOrWhiteSpace(VendorCardID) Then
            Return False
        End If
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Dim query As String = "SELECT COUNT(*) FROM CMVendor WHERE (VendorID <> @VendorID) AND (VendorCardID = @VendorCardID)"
                Using cmd As New SqlCommand(query, conn)

                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    cmd.Parameters.AddWithValue("@VendorCardID", VendorCardID)


                    Dim result As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return result > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("ExisteByVendorCardID", ex)
            Return True
        End Try
    End Function
    Public Shared Function UsedVendorID(ByVal VendorID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMUsedCMVendor", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@VendorID", VendorID)
                    ' Declared as BigInt, so the value is read with Convert.ToInt64. Any count
                    ' above zero means the vendor is referenced.
                    cmd.Parameters.Add("@HaveUsed", SqlDbType.BigInt).Direction = ParameterDirection.Output
                    cmd.ExecuteNonQuery()
                    Dim haveUsed As Object = cmd.Parameters("@HaveUsed").Value
                    If haveUsed IsNot DBNull.Value Then
                        Return Convert.ToInt64(haveUsed) > 0
                    Else
                        ' DBNull means the procedure set no value, which is treated as not used. A
                        ' failed call returns True instead, so the vendor is treated as in use.
                        Return False
                    End If
                End Using
            End Using
        Catch ex As Exception
            log.Error("UsedVendorID", ex)
            Return True
        End Try
    End Function
End Class
#End Region
