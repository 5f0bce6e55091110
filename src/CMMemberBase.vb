' Maps one member row to and from SQL Server through stored procedures, opening and disposing a
' separate connection in each data method. The shared methods Existe, GetAllCMMember and Remove
' work by ID alone. Load fills an instance's properties from a row, and Save sends them back
' through the private Insert or the public Update, chosen by IsNew. Both write paths turn blank
' strings, zero numbers and empty images into database NULL through SetNullValue. Load turns NULLs
' back into empty strings, zero and 1 January 1900, the same values the constructor starts with,
' and the caller must set IsNew to True before saving a new row, since neither the constructor nor
' Load does.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Base for a member record: one instance holds one row and maps it to the CM*CMMember stored
''' procedures. Every data method catches its own exceptions and logs them. Existe, Load and
''' Remove then rethrow; the others report failure through their return value.
''' </summary>
Public MustInherit Class CMMemberBase
    
#Region "Member Variables"
    
''' <summary>
''' Backing fields for the properties below. Insert and Update read these fields directly, while
''' Load and the constructor write through the properties; every property is a plain pass-through,
''' so both routes touch the same storage.
''' </summary>
Private _MemberID As String
Private _MemberCode As String
Private _MemberName As String
Private _MemberNameEng As String
Private _MemberShortName As String
Private _MemberAddr1 As String
Private _MemberAddr2 As String
Private _MemberAddr3 As String
Private _MemberAddr4 As String
Private _MemberTel As String
Private _MemberEmail As String
Private _MemberCardID As String
Private _MemberSex As String
''' <summary>
''' Holds raw image bytes. Insert and Update send both an empty array and Nothing to the database as
''' NULL.
''' </summary>
Private _MemberImage As Byte()
Private _TypeID As String
Private _CardCode As String
Private _BirthDay As Date
Private _IssueDate As Date
Private _ExpireDate As Date
Private _CreditAmt As Decimal
Private _CreditDay As Integer
Private _IsActive As String
Private _Remark As String
Private _CreateBy As String
Private _CreateDate As Date
Private _ModifyBy As String
Private _ModifyDate As Date
    ''' <summary>
    ''' Decides whether Save inserts or updates. The shown code sets it itself only to False, in the
    ''' constructor and after a successful insert.
    ''' </summary>
    Private _IsNew As Boolean
    
    ''' <summary>
    ''' Shared by all instances and derived classes and named after CMMemberBase, so subclasses log
    ''' under the base type's logger. It must be Shared because the shared data methods have no
    ''' instance to log from.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMMemberBase))
    
#End Region

#Region "Public Properties"
    
Public Property MemberID As String
Get
Return _MemberID
End Get

Set(value As String)
_MemberID = value
End Set
End Property

Public Property MemberCode As String
Get
Return _MemberCode
End Get

Set(value As String)
_MemberCode = value
End Set
End Property

Public Property MemberName As String
Get
Return _MemberName
End Get

Set(value As String)
_MemberName = value
End Set
End Property

Public Property MemberNameEng As String
Get
Return _MemberNameEng
End Get

Set(value As String)
_MemberNameEng = value
End Set
End Property

Public Property MemberShortName As String
Get
Return _MemberShortName
End Get

Set(value As String)
_MemberShortName = value
End Set
End Property

Public Property MemberAddr1 As String
Get
Return _MemberAddr1
End Get

Set(value As String)
_MemberAddr1 = value
End Set
End Property

Public Property MemberAddr2 As String
Get
Return _MemberAddr2
End Get

Set(value As String)
_MemberAddr2 = value
End Set
End Property

Public Property MemberAddr3 As String
Get
Return _MemberAddr3
End Get

Set(value As String)
_MemberAddr3 = value
End Set
End Property

Public Property MemberAddr4 As String
Get
Return _MemberAddr4
End Get

Set(value As String)
_MemberAddr4 = value
End Set
End Property

Public Property MemberTel As String
Get
Return _MemberTel
End Get

Set(value As String)
_MemberTel = value
End Set
End Property

Public Property MemberEmail As String
Get
Return _MemberEmail
End Get

Set(value As String)
_MemberEmail = value
End Set
End Property

Public Property MemberCardID As String
Get
Return _MemberCardID
End Get

Set(value As String)
_MemberCardID = value
End Set
End Property

Public Property MemberSex As String
Get
Return _MemberSex
End Get

Set(value As String)
_MemberSex = value
End Set
End Property

''' <summary>
''' The getter hands back the stored array itself, so changing its bytes changes what the next
''' Insert or Update writes.
''' </summary>
Public Property MemberImage As Byte()
Get
Return _MemberImage
End Get

Set(value As Byte())
_MemberImage = value
End Set
End Property

Public Property TypeID As String
Get
Return _TypeID
End Get

Set(value As String)
_TypeID = value
End Set
End Property

Public Property CardCode As String
Get
Return _CardCode
End Get

Set(value As String)
_CardCode = value
End Set
End Property

Public Property BirthDay As Date
Get
Return _BirthDay
End Get

Set(value As Date)
_BirthDay = value
End Set
End Property

Public Property IssueDate As Date
Get
Return _IssueDate
End Get

Set(value As Date)
_IssueDate = value
End Set
End Property

Public Property ExpireDate As Date
Get
Return _ExpireDate
End Get

Set(value As Date)
_ExpireDate = value
End Set
End Property

Public Property CreditAmt As Decimal
Get
Return _CreditAmt
End Get

Set(value As Decimal)
_CreditAmt = value
End Set
End Property

Public Property CreditDay As Integer
Get
Return _CreditDay
End Get

Set(value As Integer)
_CreditDay = value
End Set
End Property

Public Property IsActive As String
Get
Return _IsActive
End Get

Set(value As String)
_IsActive = value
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

Public Property IsNew As Boolean
Get
Return _IsNew
End Get

Set(value As Boolean)
_IsNew = value
End Set
End Property
    
#End Region

    ''' <summary>
    ''' Starts every field at the value Load uses for a NULL column, so a fresh object and one
    ''' loaded from an all-NULL row hold the same values. Code that reads a string property gets
    ''' String.Empty rather than Nothing until a value is assigned.
    ''' </summary>
    Public Sub New()
        
MemberID = String.Empty
MemberCode = String.Empty
MemberName = String.Empty
MemberNameEng = String.Empty
MemberShortName = String.Empty
MemberAddr1 = String.Empty
MemberAddr2 = String.Empty
MemberAddr3 = String.Empty
MemberAddr4 = String.Empty
MemberTel = String.Empty
MemberEmail = String.Empty
MemberCardID = String.Empty
MemberSex = String.Empty
' An empty array rather than Nothing; Insert and Update send either one as NULL.
MemberImage = New Byte() {}
TypeID = String.Empty
CardCode = String.Empty
' 1 January 1900 is the placeholder date shared with Load. Whether Insert and Update send it as
' NULL depends on DatabaseUtilities.DateIsNullOrEmpty.
BirthDay = New Date(1900, 1, 1)
IssueDate = New Date(1900, 1, 1)
ExpireDate = New Date(1900, 1, 1)
CreditAmt = 0
CreditDay = 0
IsActive = String.Empty
Remark = String.Empty
CreateBy = String.Empty
CreateDate = New Date(1900, 1, 1)
ModifyBy = String.Empty
ModifyDate = New Date(1900, 1, 1)
' Because this is False, Save on a freshly constructed object calls Update, not Insert, unless the
' caller sets IsNew to True first.
IsNew = False

    End Sub
    
    ''' <summary>
    ''' Returns False when no row matches; a failed query is logged and rethrown, so False means
    ''' the member is absent. A result that converts to zero or less also counts as
    ''' absent.
    ''' </summary>
    Public Shared Function Existe(ByVal MemberID As String) As Boolean
        Dim result As Boolean
        Try
            Using connection = New SqlConnection(DatabaseUtilities.ConnectionString) 
                connection.Open()
                Using command As New SqlCommand("CMExistsCMMember", connection)
                    command.CommandType = CommandType.StoredProcedure
                    
                    command.Parameters.AddWithValue("@MemberID", MemberID)
                                            
                    ' ExecuteScalar returns Nothing when the procedure yields no rows, and
                    ' Convert.ToInt32(Nothing) is 0, so an empty result gives False; a returned 1
                    ' gives True. A DBNull value cannot be converted to Int32 and ends in the
                    ' Catch.
                    result = Convert.ToInt32(command.ExecuteScalar()) > 0
                    
                End Using
            End Using
            
            ' The return runs after both Using blocks have ended, so the connection is already
            ' closed when the caller gets the answer.
            Return result
        Catch ex As Exception
            log.Error("Existe", ex)
            ' Throw with no argument rethrows the same exception after logging and keeps its
            ' original stack trace.
            Throw
        End Try
    End Function
    
    ''' <summary>
    ''' Fills a DataSet and returns its first table, keyed on MemberID so callers can look rows up
    ''' with Rows.Find. Any failure becomes Nothing after logging, so callers must check for
    ''' Nothing. That includes a procedure that returns no result set, where Tables(0) throws, and
    ''' duplicate MemberID values, where setting the key throws.
    ''' </summary>
    Public Shared Function GetAllCMMember() As DataTable
        Try
            Using connection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
        
                Using command As New SqlCommand("CMGetAllCMMember", connection)
                    command.CommandType = CommandType.StoredProcedure
                    
                    Dim ds As New DataSet()
                    
                    ' The connection is already open, so Fill leaves it open, and the outer Using
                    ' disposes it.
                    Using da As New SqlDataAdapter(command)
                        da.Fill(ds)
                    End Using
                    
                    Dim dt As DataTable = ds.Tables(0)
                    dt.PrimaryKey = New DataColumn() {dt.Columns("MemberID")}
                    
                    ' Returning from inside both Using blocks still disposes the command and
                    ' connection before the caller receives the table. The rows are already in
                    ' memory and need no open connection.
                    Return dt
                                            
                End Using
                
            End Using
            
        Catch ex As Exception
            log.Error("GetAllCMMember", ex)
            Return Nothing
        End Try
    End Function
    
    ''' <summary>
    ''' Copies one row into this instance. If no row matches, reader.Read() is False, and every
    ''' property keeps its previous value with no error, so pair it with Existe when a miss matters.
    ''' IsNew is never touched here. Any failure is logged and rethrown.
    ''' </summary>
    Public Overridable Sub Load(ByVal MemberID As String)
        Try
            Using connection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                
                Using command As New SqlCommand("CMGetCMMember", connection)
                    command.CommandType = CommandType.StoredProcedure
                    
                    command.Parameters.AddWithValue("@MemberID", MemberID)
                    
                    Using reader As SqlDataReader = command.ExecuteReader()
                        If reader.Read() Then
                            ' Me. is needed because the parameter MemberID hides the property
                            ' inside this method. Without it the assignment would change the
                            ' parameter and leave the property as it was.
                            Me.MemberID = reader.GetString(reader.GetOrdinal("MemberID"))
				' Each column follows one pattern: a NULL becomes the constructor's default
				' (String.Empty, 0 or 1 January 1900); otherwise the typed getter reads the value
				' and throws if the column's type does not match it.
				MemberCode = If(reader.IsDBNull(reader.GetOrdinal("MemberCode")), String.Empty, reader.GetString(reader.GetOrdinal("MemberCode")))
				MemberName = If(reader.IsDBNull(reader.GetOrdinal("MemberName")), String.Empty, reader.GetString(reader.GetOrdinal("MemberName")))
				MemberNameEng = If(reader.IsDBNull(reader.GetOrdinal("MemberNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("MemberNameEng")))
				MemberShortName = If(reader.IsDBNull(reader.GetOrdinal("MemberShortName")), String.Empty, reader.GetString(reader.GetOrdinal("MemberShortName")))
				MemberAddr1 = If(reader.IsDBNull(reader.GetOrdinal("MemberAddr1")), String.Empty, reader.GetString(reader.GetOrdinal("MemberAddr1")))
				MemberAddr2 = If(reader.IsDBNull(reader.GetOrdinal("MemberAddr2")), String.Empty, reader.GetString(reader.GetOrdinal("MemberAddr2")))
				MemberAddr3 = If(reader.IsDBNull(reader.GetOrdinal("MemberAddr3")), String.Empty, reader.GetString(reader.GetOrdinal("MemberAddr3")))
				MemberAddr4 = If(reader.IsDBNull(reader.GetOrdinal("MemberAddr4")), String.Empty, reader.GetString(reader.GetOrdinal("MemberAddr4")))
				MemberTel = If(reader.IsDBNull(reader.GetOrdinal("MemberTel")), String.Empty, reader.GetString(reader.GetOrdinal("MemberTel")))
				MemberEmail = If(reader.IsDBNull(reader.GetOrdinal("MemberEmail")), String.Empty, reader.GetString(reader.GetOrdinal("MemberEmail")))
				MemberCardID = If(reader.IsDBNull(reader.GetOrdinal("MemberCardID")), String.Empty, reader.GetString(reader.GetOrdinal("MemberCardID")))
				MemberSex = If(reader.IsDBNull(reader.GetOrdinal("MemberSex")), String.Empty, reader.GetString(reader.GetOrdinal("MemberSex")))
				' TryCast yields Nothing instead of throwing when the value is not a byte array,
				' so MemberImage can end up Nothing here. Insert and Update treat Nothing the same
				' as an empty array.
				MemberImage = If(reader.IsDBNull(reader.GetOrdinal("MemberImage")), New Byte() {}, TryCast(reader("MemberImage"), Byte()))
				TypeID = If(reader.IsDBNull(reader.GetOrdinal("TypeID")), String.Empty, reader.GetString(reader.GetOrdinal("TypeID")))
				CardCode = If(reader.IsDBNull(reader.GetOrdinal("CardCode")), String.Empty, reader.GetString(reader.GetOrdinal("CardCode")))
				' In cultures that put the day or the month first, the literal 01/01/1900 parses
				' to the same date as the constructor's New Date(1900, 1, 1).
				BirthDay = If(reader.IsDBNull(reader.GetOrdinal("BirthDay")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("BirthDay")))
				IssueDate = If(reader.IsDBNull(reader.GetOrdinal("IssueDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("IssueDate")))
				ExpireDate = If(reader.IsDBNull(reader.GetOrdinal("ExpireDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ExpireDate")))
				' NULL loads as 0, and Insert and Update send 0 back as NULL, so zero and NULL are
				' interchangeable here. For example, a stored CreditAmt of 0 reloads as 0 and is
				' saved back as NULL.
				CreditAmt = If(reader.IsDBNull(reader.GetOrdinal("CreditAmt")), 0, reader.GetDecimal(reader.GetOrdinal("CreditAmt")))
				CreditDay = If(reader.IsDBNull(reader.GetOrdinal("CreditDay")), 0, reader.GetInt32(reader.GetOrdinal("CreditDay")))
				IsActive = If(reader.IsDBNull(reader.GetOrdinal("IsActive")), String.Empty, reader.GetString(reader.GetOrdinal("IsActive")))
				Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
				CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
				CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
				ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
				ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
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
    ''' Chooses Insert or Update by IsNew alone. IsNew is cleared after a successful insert,
    ''' so a second Save on the same object calls Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' If Insert fails, IsNew stays True, so the next Save retries the insert instead of
        ' switching to Update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            ' True from Update only means the procedure ran without an exception, not that a row
            ' with this MemberID existed.
            Return Update()
        End If
    End Function
    
    ''' <summary>
    ''' Reached only through Save, which clears IsNew on success. Returns True once the procedure
    ''' runs without an exception; the affected-row count from ExecuteNonQuery is not checked. Every
    ''' failure, from opening the connection to executing, is logged and reported as False, never
    ''' thrown.
    ''' </summary>
    Private Function Insert() As Boolean
        Try           
            Using connection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                
                Using command As New SqlCommand("CMAddCMMember", connection)
                    command.CommandType = CommandType.StoredProcedure
                    
                    ' MemberID bypasses SetNullValue, so an empty ID is sent as an empty string,
                    ' not NULL.
                    command.Parameters.AddWithValue("@MemberID", _MemberID)
		' String.IsNullOrWhiteSpace turns both empty and whitespace-only text into NULL. For
		' example, a Remark of "  " is stored as NULL and reloads as String.Empty.
		command.Parameters.AddWithValue("@MemberCode", SetNullValue(String.IsNullOrWhiteSpace(_MemberCode), _MemberCode))
		command.Parameters.AddWithValue("@MemberName", SetNullValue(String.IsNullOrWhiteSpace(_MemberName), _MemberName))
		command.Parameters.AddWithValue("@MemberNameEng", SetNullValue(String.IsNullOrWhiteSpace(_MemberNameEng), _MemberNameEng))
		command.Parameters.AddWithValue("@MemberShortName", SetNullValue(String.IsNullOrWhiteSpace(_MemberShortName), _MemberShortName))
		command.Parameters.AddWithValue("@MemberAddr1", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr1), _MemberAddr1))
		command.Parameters.AddWithValue("@MemberAddr2", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr2), _MemberAddr2))
		command.Parameters.AddWithValue("@MemberAddr3", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr3), _MemberAddr3))
		command.Parameters.AddWithValue("@MemberAddr4", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr4), _MemberAddr4))
		command.Parameters.AddWithValue("@MemberTel", SetNullValue(String.IsNullOrWhiteSpace(_MemberTel), _MemberTel))
		command.Parameters.AddWithValue("@MemberEmail", SetNullValue(String.IsNullOrWhiteSpace(_MemberEmail), _MemberEmail))
		command.Parameters.AddWithValue("@MemberCardID", SetNullValue(String.IsNullOrWhiteSpace(_MemberCardID), _MemberCardID))
		command.Parameters.AddWithValue("@MemberSex", SetNullValue(String.IsNullOrWhiteSpace(_MemberSex), _MemberSex))
		' Add with an explicit SqlDbType.Image is used instead of AddWithValue, so the parameter
		' stays binary even when its value is DBNull. CObj gives both branches of If the common
		' type Object.
		command.Parameters.Add("@MemberImage", SqlDbType.Image).Value = If((_MemberImage IsNot Nothing AndAlso _MemberImage.Length <> 0), CObj(_MemberImage), DBNull.Value)
		command.Parameters.AddWithValue("@TypeID", SetNullValue(String.IsNullOrWhiteSpace(_TypeID), _TypeID))
		command.Parameters.AddWithValue("@CardCode", SetNullValue(String.IsNullOrWhiteSpace(_CardCode), _CardCode))
		' Dates go through DatabaseUtilities.DateIsNullOrEmpty, and any date it flags is sent as
		' NULL.
		command.Parameters.AddWithValue("@BirthDay", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_BirthDay), _BirthDay))
		command.Parameters.AddWithValue("@IssueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_IssueDate), _IssueDate))
		command.Parameters.AddWithValue("@ExpireDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpireDate), _ExpireDate))
		' Only an amount of exactly 0 is sent as NULL; a negative amount such as -5 is sent
		' unchanged.
		command.Parameters.AddWithValue("@CreditAmt", SetNullValue(_CreditAmt = 0, _CreditAmt))
		command.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
		command.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
		command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
		command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
		command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
		command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
		command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    
                    command.ExecuteNonQuery()  
                End Using    
            End Using 
            
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function
    
    ''' <summary>
    ''' Public, so it can be called directly without going through IsNew. It sends every field,
    ''' CreateBy and CreateDate included, under the same NULL rules as Insert, so the object should
    ''' hold the full row, for example through Load, before Update is called. Failures are logged
    ''' and reported as False.
    ''' </summary>
    Public Function Update() As Boolean
        Try           
            Using connection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                
                Using command As New SqlCommand("CMUpdateCMMember", connection)
                    command.CommandType = CommandType.StoredProcedure
                    
                    ' As in Insert, MemberID is passed as it stands and identifies the row; the
                    ' remaining parameters match Insert one for one.
                    command.Parameters.AddWithValue("@MemberID", _MemberID)
		command.Parameters.AddWithValue("@MemberCode", SetNullValue(String.IsNullOrWhiteSpace(_MemberCode), _MemberCode))
		command.Parameters.AddWithValue("@MemberName", SetNullValue(String.IsNullOrWhiteSpace(_MemberName), _MemberName))
		command.Parameters.AddWithValue("@MemberNameEng", SetNullValue(String.IsNullOrWhiteSpace(_MemberNameEng), _MemberNameEng))
		command.Parameters.AddWithValue("@MemberShortName", SetNullValue(String.IsNullOrWhiteSpace(_MemberShortName), _MemberShortName))
		command.Parameters.AddWithValue("@MemberAddr1", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr1), _MemberAddr1))
		command.Parameters.AddWithValue("@MemberAddr2", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr2), _MemberAddr2))
		command.Parameters.AddWithValue("@MemberAddr3", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr3), _MemberAddr3))
		command.Parameters.AddWithValue("@MemberAddr4", SetNullValue(String.IsNullOrWhiteSpace(_MemberAddr4), _MemberAddr4))
		command.Parameters.AddWithValue("@MemberTel", SetNullValue(String.IsNullOrWhiteSpace(_MemberTel), _MemberTel))
		command.Parameters.AddWithValue("@MemberEmail", SetNullValue(String.IsNullOrWhiteSpace(_MemberEmail), _MemberEmail))
		command.Parameters.AddWithValue("@MemberCardID", SetNullValue(String.IsNullOrWhiteSpace(_MemberCardID), _MemberCardID))
		command.Parameters.AddWithValue("@MemberSex", SetNullValue(String.IsNullOrWhiteSpace(_MemberSex), _MemberSex))
		command.Parameters.Add("@MemberImage", SqlDbType.Image).Value = If((_MemberImage IsNot Nothing AndAlso _MemberImage.Length <> 0), CObj(_MemberImage), DBNull.Value)
		command.Parameters.AddWithValue("@TypeID", SetNullValue(String.IsNullOrWhiteSpace(_TypeID), _TypeID))
		command.Parameters.AddWithValue("@CardCode", SetNullValue(String.IsNullOrWhiteSpace(_CardCode), _CardCode))
		command.Parameters.AddWithValue("@BirthDay", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_BirthDay), _BirthDay))
		command.Parameters.AddWithValue("@IssueDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_IssueDate), _IssueDate))
		command.Parameters.AddWithValue("@ExpireDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ExpireDate), _ExpireDate))
		command.Parameters.AddWithValue("@CreditAmt", SetNullValue(_CreditAmt = 0, _CreditAmt))
		command.Parameters.AddWithValue("@CreditDay", SetNullValue(_CreditDay = 0, _CreditDay))
		command.Parameters.AddWithValue("@IsActive", SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))
		command.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
		command.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
		command.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
		command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
		command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    
                    command.ExecuteNonQuery()  
                End Using    
            End Using
        
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
            
    ''' <summary>
    ''' Failures are logged and rethrown, and nothing reports whether a row was deleted.
    ''' </summary>
    Public Shared Sub Remove(ByVal MemberID As String)
        Try
            Using connection = New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                
                Using command As New SqlCommand("CMDeleteCMMember", connection)
                    command.CommandType = CommandType.StoredProcedure
                    
                    ' Only the ID is used, so no instance is changed. An object still holding this
                    ' member keeps its values and its IsNew setting after the row is deleted.
                    command.Parameters.AddWithValue("@MemberID", MemberID)                        
                    
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub
    
    ''' <summary>
    ''' Callers run the emptiness test themselves and pass its result, so one helper serves strings,
    ''' dates and numbers alike. For example, SetNullValue(True, "x") gives DBNull.Value, and
    ''' SetNullValue(False, 5D) gives 5D boxed as Object, whose runtime type AddWithValue then uses
    ''' for the parameter.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        End If
        Return value
    End Function

End Class
