' Provides data access for customer contact rows through two classes: a static helper class, and
' an abstract base that holds one contact's columns as properties. A caller creates or loads an
' object, sets IsNew for a row not yet stored, and calls Save, which sends the fields to an insert
' or update procedure. The static members count, list, check and delete rows by key without any
' instance. Every call opens its own connection and command, so the shared log is the only state
' common to all members. Blank strings are written as NULL and NULLs are read back as empty
' strings, so empty and whitespace-only text do not survive a round trip as distinct values.
Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' Static helpers for contact rows. Every method catches its own exceptions and logs them.
''' RemoveByCustID then rethrows; the others return a fallback value instead of throwing.
''' </summary>
Public Class CMCustomerContact
    Inherits CMCustomerContactBase

    Public Shared Function NewID() As String
        ' Meant for a new contact's key. Insert sends ContactID as it stands, so a new object
        ' needs this value assigned before Save, or it sends the empty string set by the
        ' constructor.
        NewID = System.Guid.NewGuid().ToString()
    End Function

    Public Shared Function RowCount() As Integer
        Try

            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMRowCountCMCustomerContact", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    ' If the procedure returns no row, Convert.ToInt32 gets Nothing and yields 0.
                    ' A database failure also ends in 0, through the catch block.
                    RowCount = Convert.ToInt32(oCmd.ExecuteScalar())

                End Using
            End Using
        Catch ex As Exception
            CMCustomerContactBase.log.Error("RowCount", ex)
            Return 0
        End Try
    End Function

    Public Shared Function GetAllCMCustomerContactSearch() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMGetAllCMCustomerContactSearch", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    Dim tb As New DataTable
                    Using da As New SqlDataAdapter(oCmd)
                        da.Fill(tb)
                    End Using
                    ' The key allows Rows.Find by ContactID. Duplicate ContactID values make this
                    ' assignment throw, and the method then returns Nothing.
                    tb.PrimaryKey = New DataColumn() {tb.Columns("ContactID")}
                    Return tb
                End Using
            End Using
        Catch ex As Exception
            CMCustomerContactBase.log.Error("GetAllCMCustomerContactSearch", ex)
            Return Nothing
        End Try
    End Function

    Public Shared Function UsedContactID(ByVal ContactID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMUsedCMCustomerContact", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@ContactID", ContactID)
                    ' Declared BigInt and read only after ExecuteNonQuery has run. A count of 2
                    ' gives True, 0 gives False.
                    oCmd.Parameters.Add("@HaveUsed", System.Data.SqlDbType.BigInt).Direction = ParameterDirection.Output

                    oCmd.ExecuteNonQuery()
                    Dim value As Object = oCmd.Parameters.Item("@HaveUsed").Value
                    If (value IsNot DBNull.Value) Then
                        Return Convert.ToInt64(value) > 0

                    Else
                        Return False

                    End If
                End Using
            End Using
        Catch ex As Exception
            CMCustomerContactBase.log.Error("UsedContactID", ex)
            ' A failed check reports the contact as used, the same fallback the shipment helper
            ' uses.
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Failures are logged and rethrown to the caller.
    ''' </summary>
    Public Shared Sub RemoveByCustID(ByVal CustID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMDeleteCMCustomerContact_ByCustID", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@CustID", CustID)
                    oCmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            CMCustomerContactBase.log.Error("RemoveByCustID", ex)
            Throw
        End Try
    End Sub


End Class

''' <summary>
''' Holds one contact row as properties, plus the IsNew flag that Save reads. Its shared members
''' (Existe, GetAllCMCustomerContact, Remove) work by key without an instance, and objects come from
''' the derived CMCustomerContact.
''' </summary>
Public MustInherit Class CMCustomerContactBase

    ''' <summary>
    ''' One logger serves every instance and the derived class, which reaches it as
    ''' CMCustomerContactBase.log. It is named after the base type, so messages from both classes
    ''' appear under that name.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMCustomerContactBase))

    Private _ContactID As String

    Public Property ContactID() As String
        Get
            Return _ContactID
        End Get
        Set(ByVal Value As String)
            _ContactID = Value
        End Set
    End Property

    Private _CustID As String

    Public Property CustID() As String
        Get
            Return _CustID
        End Get
        Set(ByVal Value As String)
            _CustID = Value
        End Set
    End Property

    Private _ContactName As String

    Public Property ContactName() As String
        Get
            Return _ContactName
        End Get
        Set(ByVal Value As String)
            _ContactName = Value
        End Set
    End Property

    Private _ContactTel As String

    Public Property ContactTel() As String
        Get
            Return _ContactTel
        End Get
        Set(ByVal Value As String)
            _ContactTel = Value
        End Set
    End Property

    Private _ContactEmail As String

    Public Property ContactEmail() As String
        Get
            Return _ContactEmail
        End Get
        Set(ByVal Value As String)
            _ContactEmail = Value
        End Set
    End Property

    Private _ContactRemark As String

    Public Property ContactRemark() As String
        Get
            Return _ContactRemark
        End Get
        Set(ByVal Value As String)
            _ContactRemark = Value
        End Set
    End Property

    Private _PositionName As String

    Public Property PositionName() As String
        Get
            Return _PositionName
        End Get
        Set(ByVal Value As String)
            _PositionName = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text rather than Boolean, so any value the column holds passes through unchanged,
    ''' while a blank value is saved as NULL.
    ''' </summary>
    Private _IsDefault As String

    Public Property IsDefault() As String
        Get
            Return _IsDefault
        End Get
        Set(ByVal Value As String)
            _IsDefault = Value
        End Set
    End Property

    ''' <summary>
    ''' Load reads this column with GetInt16, so the column must hold a 16-bit integer. Save sends
    ''' it without a NULL conversion, so 0 is stored as 0, while a NULL read back also becomes 0.
    ''' </summary>
    Private _ListNo As Short

    Public Property ListNo() As Short
        Get
            Return _ListNo
        End Get
        Set(ByVal Value As Short)
            _ListNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False. Save on a newly constructed object therefore calls Update unless the
    ''' caller first sets IsNew to True.
    ''' </summary>
    Private _IsNew As Boolean
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' Strings start as empty rather than Nothing. On save, SetNullValue turns each empty string
    ''' into NULL, except ContactID, which is sent as the empty string.
    ''' </summary>
    Public Sub New()
        ContactID = String.Empty
        CustID = String.Empty
        ContactName = String.Empty
        ContactTel = String.Empty
        ContactEmail = String.Empty
        ContactRemark = String.Empty
        PositionName = String.Empty
        IsDefault = String.Empty
        ListNo = 0
        IsNew = False
    End Sub

    ''' <summary>
    ''' Returns False when no row matches. A failed call is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal ContactID As String) As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMExistsCMCustomerContact", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@ContactID", ContactID)
                    ' A procedure that returns no row gives Nothing, which converts to 0 and so to
                    ' False.
                    Return Convert.ToInt32(oCmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            ' Unlike the list and count methods, a failed existence check is rethrown rather than
            ' mapped to a default value.
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    Public Shared Function GetAllCMCustomerContact() As DataTable
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMGetAllCMCustomerContact", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(oCmd)
                        ' Filling a DataSet keeps every result set, but only the first is
                        ' returned. If the procedure returns none, Tables(0) throws and the method
                        ' returns Nothing.
                        da.Fill(ds)
                    End Using
                    Dim tb As DataTable = ds.Tables(0)
                    tb.PrimaryKey = New DataColumn() {tb.Columns("ContactID")}
                    Return tb
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMCustomerContact", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only the first row returned is read. If no row matches, nothing is assigned, the object
    ''' keeps its earlier values and no error is raised. IsNew is never changed here.
    ''' </summary>
    Public Overridable Sub Load(ByVal ContactID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMGetCMCustomerContact", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@ContactID", ContactID)

                    Using oReader As SqlDataReader = oCmd.ExecuteReader
                        If (oReader.Read) Then
                            ' ContactID has no null check. A NULL here throws, and the method then
                            ' logs and rethrows it.
                            Me.ContactID = oReader.GetString(oReader.GetOrdinal("ContactID"))

                            ' Each nullable column maps NULL to a default: empty string for text,
                            ' 0 for ListNo. Save then turns those empty strings back into NULL.
                            Me.CustID = If(oReader.IsDBNull(oReader.GetOrdinal("CustID")), String.Empty, oReader.GetString(oReader.GetOrdinal("CustID")))

                            Me.ContactName = If(oReader.IsDBNull(oReader.GetOrdinal("ContactName")), String.Empty, oReader.GetString(oReader.GetOrdinal("ContactName")))

                            Me.ContactTel = If(oReader.IsDBNull(oReader.GetOrdinal("ContactTel")), String.Empty, oReader.GetString(oReader.GetOrdinal("ContactTel")))

                            Me.ContactEmail = If(oReader.IsDBNull(oReader.GetOrdinal("ContactEmail")), String.Empty, oReader.GetString(oReader.GetOrdinal("ContactEmail")))

                            Me.ContactRemark = If(oReader.IsDBNull(oReader.GetOrdinal("ContactRemark")), String.Empty, oReader.GetString(oReader.GetOrdinal("ContactRemark")))

                            Me.PositionName = If(oReader.IsDBNull(oReader.GetOrdinal("PositionName")), String.Empty, oReader.GetString(oReader.GetOrdinal("PositionName")))

                            Me.IsDefault = If(oReader.IsDBNull(oReader.GetOrdinal("IsDefault")), String.Empty, oReader.GetString(oReader.GetOrdinal("IsDefault")))

                            Me.ListNo = If(oReader.IsDBNull(oReader.GetOrdinal("ListNo")), CType(0, Short), oReader.GetInt16(oReader.GetOrdinal("ListNo")))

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
    ''' IsNew alone picks Insert or Update. A successful Insert clears it, so a second Save on the
    ''' same object calls Update.
    ''' </summary>
    Public Function Save() As Boolean
        If (IsNew) Then
            Dim inserted As Boolean = Insert()
            ' A failed Insert leaves IsNew set to True, so calling Save again tries another insert
            ' rather than an update.
            If inserted Then IsNew = False
            Save = inserted
        Else
            ' The affected-row count from ExecuteNonQuery is discarded, so Update returns True
            ' even when no row has that ContactID.
            Save = Update()
        End If
    End Function

    Private Function Insert() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMAddCMCustomerContact", connection)
                    oCmd.CommandType = System.Data.CommandType.StoredProcedure
                    ' ContactID and ListNo are sent as they are. Every other field goes through
                    ' SetNullValue, so whitespace-only text becomes NULL.
                    oCmd.Parameters.AddWithValue("@ContactID", _ContactID)
                    oCmd.Parameters.AddWithValue("@CustID", SetNullValue((String.IsNullOrWhiteSpace(_CustID)), _CustID))
                    oCmd.Parameters.AddWithValue("@ContactName", SetNullValue((String.IsNullOrWhiteSpace(_ContactName)), _ContactName))
                    oCmd.Parameters.AddWithValue("@ContactTel", SetNullValue((String.IsNullOrWhiteSpace(_ContactTel)), _ContactTel))
                    oCmd.Parameters.AddWithValue("@ContactEmail", SetNullValue((String.IsNullOrWhiteSpace(_ContactEmail)), _ContactEmail))
                    oCmd.Parameters.AddWithValue("@ContactRemark", SetNullValue((String.IsNullOrWhiteSpace(_ContactRemark)), _ContactRemark))
                    oCmd.Parameters.AddWithValue("@PositionName", SetNullValue((String.IsNullOrWhiteSpace(_PositionName)), _PositionName))
                    oCmd.Parameters.AddWithValue("@IsDefault", SetNullValue((String.IsNullOrWhiteSpace(_IsDefault)), _IsDefault))
                    oCmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    oCmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Public, unlike Insert, so callers can update directly without Save; doing so leaves IsNew
    ''' untouched.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMUpdateCMCustomerContact", connection)
                    oCmd.CommandType = System.Data.CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@ContactID", _ContactID)
                    oCmd.Parameters.AddWithValue("@CustID", SetNullValue((String.IsNullOrWhiteSpace(_CustID)), _CustID))
                    oCmd.Parameters.AddWithValue("@ContactName", SetNullValue((String.IsNullOrWhiteSpace(_ContactName)), _ContactName))
                    oCmd.Parameters.AddWithValue("@ContactTel", SetNullValue((String.IsNullOrWhiteSpace(_ContactTel)), _ContactTel))
                    oCmd.Parameters.AddWithValue("@ContactEmail", SetNullValue((String.IsNullOrWhiteSpace(_ContactEmail)), _ContactEmail))
                    oCmd.Parameters.AddWithValue("@ContactRemark", SetNullValue((String.IsNullOrWhiteSpace(_ContactRemark)), _ContactRemark))
                    oCmd.Parameters.AddWithValue("@PositionName", SetNullValue((String.IsNullOrWhiteSpace(_PositionName)), _PositionName))
                    oCmd.Parameters.AddWithValue("@IsDefault", SetNullValue((String.IsNullOrWhiteSpace(_IsDefault)), _IsDefault))
                    oCmd.Parameters.AddWithValue("@ListNo", _ListNo)

                    oCmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are logged and rethrown to the caller.
    ''' </summary>
    Public Shared Sub Remove(ByVal ContactID As String)
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using oCmd As New SqlCommand("CMDeleteCMCustomerContact", connection)
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Parameters.AddWithValue("@ContactID", ContactID)

                    ' Deletes by key alone and does not call UsedContactID first, so a caller must
                    ' check usage itself if that matters.
                    oCmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The flag alone picks the result. For example, "  " arrives with True and yields
    ''' DBNull.Value, while "A" arrives with False and is passed through as "A".
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then Return DBNull.Value Else Return value
    End Function

End Class
