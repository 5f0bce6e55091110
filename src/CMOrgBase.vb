' Maps one organisation record to SQL Server stored procedures and back, keeping every column
' value in private fields exposed through plain properties. Shared methods test whether an OrgID
' exists, read all rows into a keyed DataTable, or delete a row by OrgID, while instance methods
' fill the object from one row (Load) or write it back (Save, which dispatches to Insert or Update
' on the IsNew flag). Blank strings, empty logos and dates that
' DatabaseUtilities.DateIsNullOrEmpty flags are sent as NULL on write, and Load turns NULLs back
' into empty strings, an empty byte array or the constructor's default date. Errors are always
' logged to one shared logger; Existe, Load and Remove rethrow them, while GetAllCMOrg, Insert and
' Update swallow them and return Nothing.
Imports Microsoft.Data.SqlClient


''' <summary>
''' MustInherit, so it is only used through a derived class, which inherits the data access and may
''' override Load.
''' </summary>
Public MustInherit Class CMOrgBase

#Region " Private Members "
''' <summary>
''' Key passed to every stored procedure; unlike the other strings it is never converted to NULL on
''' write.
''' </summary>
Private _OrgID As String 
Private _TaxID As String 
Private _BusinessReg As String 
Private _OrgCode As String 
Private _OrgName As String 
Private _OrgNameOwner As String 
Private _OrgAddr1 As String 
Private _OrgAddr2 As String 
Private _OrgAddr3 As String 
Private _OrgAddr4 As String 
Private _OrgNameEng As String 
Private _OrgNameEngOwner As String 
Private _OrgAddrEng1 As String 
Private _OrgAddrEng2 As String 
Private _OrgAddrEng3 As String 
Private _OrgAddrEng4 As String 
Private _OrgTel As String 
Private _OrgFax As String 
''' <summary>
''' Empty array and NULL are treated alike: writes send NULL for either, and Load returns an empty
''' array for NULL.
''' </summary>
Private _OrgLogo As Byte() 
Private _OrgWebSite As String 
Private _OrgEmail As String 
Private _Establishment As String 
Private _BranchNo As String 
Private _Remark As String 
Private _CreateBy As String 
''' <summary>
''' Holds the constructor's fixed default date until a Load or assignment replaces it.
''' </summary>
Private _CreateDate As Date 
Private _ModifyBy As String 
Private _ModifyDate As Date 
''' <summary>
''' Sole switch Save uses to pick insert over update; the constructor leaves it False.
''' </summary>
Private _IsNew As Boolean 
#End Region

#Region " Public Properties "
Public Property OrgID() As String
	Get
		Return _OrgID
	End Get
	Set(value As String)
		_OrgID = value
	End Set
End Property

Public Property TaxID() As String
	Get
		Return _TaxID
	End Get
	Set(value As String)
		_TaxID = value
	End Set
End Property

Public Property BusinessReg() As String
	Get
		Return _BusinessReg
	End Get
	Set(value As String)
		_BusinessReg = value
	End Set
End Property

Public Property OrgCode() As String
	Get
		Return _OrgCode
	End Get
	Set(value As String)
		_OrgCode = value
	End Set
End Property

Public Property OrgName() As String
	Get
		Return _OrgName
	End Get
	Set(value As String)
		_OrgName = value
	End Set
End Property

Public Property OrgNameOwner() As String
	Get
		Return _OrgNameOwner
	End Get
	Set(value As String)
		_OrgNameOwner = value
	End Set
End Property

Public Property OrgAddr1() As String
	Get
		Return _OrgAddr1
	End Get
	Set(value As String)
		_OrgAddr1 = value
	End Set
End Property

Public Property OrgAddr2() As String
	Get
		Return _OrgAddr2
	End Get
	Set(value As String)
		_OrgAddr2 = value
	End Set
End Property

Public Property OrgAddr3() As String
	Get
		Return _OrgAddr3
	End Get
	Set(value As String)
		_OrgAddr3 = value
	End Set
End Property

Public Property OrgAddr4() As String
	Get
		Return _OrgAddr4
	End Get
	Set(value As String)
		_OrgAddr4 = value
	End Set
End Property

Public Property OrgNameEng() As String
	Get
		Return _OrgNameEng
	End Get
	Set(value As String)
		_OrgNameEng = value
	End Set
End Property

Public Property OrgNameEngOwner() As String
	Get
		Return _OrgNameEngOwner
	End Get
	Set(value As String)
		_OrgNameEngOwner = value
	End Set
End Property

Public Property OrgAddrEng1() As String
	Get
		Return _OrgAddrEng1
	End Get
	Set(value As String)
		_OrgAddrEng1 = value
	End Set
End Property

Public Property OrgAddrEng2() As String
	Get
		Return _OrgAddrEng2
	End Get
	Set(value As String)
		_OrgAddrEng2 = value
	End Set
End Property

Public Property OrgAddrEng3() As String
	Get
		Return _OrgAddrEng3
	End Get
	Set(value As String)
		_OrgAddrEng3 = value
	End Set
End Property

Public Property OrgAddrEng4() As String
	Get
		Return _OrgAddrEng4
	End Get
	Set(value As String)
		_OrgAddrEng4 = value
	End Set
End Property

Public Property OrgTel() As String
	Get
		Return _OrgTel
	End Get
	Set(value As String)
		_OrgTel = value
	End Set
End Property

Public Property OrgFax() As String
	Get
		Return _OrgFax
	End Get
	Set(value As String)
		_OrgFax = value
	End Set
End Property

''' <summary>
''' The getter hands back the stored array reference itself, so a caller editing its bytes edits
''' this object's logo.
''' </summary>
Public Property OrgLogo() As Byte()
	Get
		Return _OrgLogo
	End Get
	Set(value As Byte())
		_OrgLogo = value
	End Set
End Property

Public Property OrgWebSite() As String
	Get
		Return _OrgWebSite
	End Get
	Set(value As String)
		_OrgWebSite = value
	End Set
End Property

Public Property OrgEmail() As String
	Get
		Return _OrgEmail
	End Get
	Set(value As String)
		_OrgEmail = value
	End Set
End Property

Public Property Establishment() As String
	Get
		Return _Establishment
	End Get
	Set(value As String)
		_Establishment = value
	End Set
End Property

Public Property BranchNo() As String
	Get
		Return _BranchNo
	End Get
	Set(value As String)
		_BranchNo = value
	End Set
End Property

Public Property Remark() As String
	Get
		Return _Remark
	End Get
	Set(value As String)
		_Remark = value
	End Set
End Property

Public Property CreateBy() As String
	Get
		Return _CreateBy
	End Get
	Set(value As String)
		_CreateBy = value
	End Set
End Property

Public Property CreateDate() As Date
	Get
		Return _CreateDate
	End Get
	Set(value As Date)
		_CreateDate = value
	End Set
End Property

Public Property ModifyBy() As String
	Get
		Return _ModifyBy
	End Get
	Set(value As String)
		_ModifyBy = value
	End Set
End Property

Public Property ModifyDate() As Date
	Get
		Return _ModifyDate
	End Get
	Set(value As Date)
		_ModifyDate = value
	End Set
End Property

Public Property IsNew() As Boolean
	Get
		Return _IsNew
	End Get
	Set(value As Boolean)
		_IsNew = value
	End Set
End Property
#End Region

#Region "Constructors"
''' <summary>
''' Shared by this class and every derived class, and always named after CMOrgBase, so log entries
''' from subclasses appear under the base type.
''' </summary>
Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMOrgBase))

''' <summary>
''' Starts every string as empty rather than Nothing, so the IsNullOrWhiteSpace checks in Insert and
''' Update and any caller string handling never see a null reference on a fresh object.
''' </summary>
Public Sub New()
	Me.OrgID=String.Empty
	Me.TaxID=String.Empty
	Me.BusinessReg=String.Empty
	Me.OrgCode=String.Empty
	Me.OrgName=String.Empty
	Me.OrgNameOwner=String.Empty
	Me.OrgAddr1=String.Empty
	Me.OrgAddr2=String.Empty
	Me.OrgAddr3=String.Empty
	Me.OrgAddr4=String.Empty
	Me.OrgNameEng=String.Empty
	Me.OrgNameEngOwner=String.Empty
	Me.OrgAddrEng1=String.Empty
	Me.OrgAddrEng2=String.Empty
	Me.OrgAddrEng3=String.Empty
	Me.OrgAddrEng4=String.Empty
	Me.OrgTel=String.Empty
	Me.OrgFax=String.Empty
	' A zero-length array, not Nothing, so OrgLogo.Length is safe to read right after
	' construction.
	Me.OrgLogo=New Byte(){}
	Me.OrgWebSite=String.Empty
	Me.OrgEmail=String.Empty
	Me.Establishment=String.Empty
	Me.BranchNo=String.Empty
	Me.Remark=String.Empty
	Me.CreateBy=String.Empty
	' Same default date that Load substitutes for a NULL CreateDate, so a fresh object and a
	' reloaded NULL date compare equal.
	Me.CreateDate= #1/1/1900#
	Me.ModifyBy=String.Empty
	Me.ModifyDate= #1/1/1900#
	' A new object is not marked for insert; callers creating a record must set IsNew to True
	' before Save, or Save runs Update instead.
	Me.IsNew = False
End Sub
#End Region

#Region "Static Methods"
'<summary>
'Returns true if a CMOrg with the given OrgID exists in the database, otherwise returns false
'</summary>
Public Shared Function Existe(OrgID As String) As Boolean
	' Opens its own connection for this single call and closes it through Using whether the query
	' succeeds or throws.
	Try
		Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
			connection.Open()
			Using command As New SqlCommand("CMExistsCMOrg", connection)
				command.CommandType = CommandType.StoredProcedure
				command.Parameters.AddWithValue("@OrgID", OrgID)
				' The procedure's first column of the first row is read as a count: 1 gives True,
				' 0 gives False, and no row at all makes ExecuteScalar return Nothing, which
				' Convert.ToInt32 turns into 0 and so False.
				Return Convert.ToInt32(command.ExecuteScalar()) > 0
			End Using
		End Using
	Catch ex As Exception
		log.Error("Existe", ex)
		' Any error is rethrown, so it does not look to the caller like "not found".
		Throw
	End Try

End Function

'<summary>
'Returns all of the CMOrgs in the database
'</summary>
Public Shared Function GetAllCMOrg() As DataTable
	' Unlike Existe, a failure here is not rethrown; callers must check the result for Nothing
	' before using it.
	Try
		Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
			connection.Open()
			Using command As New SqlCommand("CMGetAllCMOrg", connection)
				command.CommandType = CommandType.StoredProcedure
				Dim ds As New DataSet()
				Using adapter As New SqlDataAdapter(command)
					adapter.Fill(ds)
				End Using
				' Only the first result set is kept; if the procedure returns none, Tables(0)
				' throws and the method returns Nothing.
				Dim table As DataTable = ds.Tables(0)
				' Setting the key lets callers look rows up with Rows.Find(OrgID); if the result
				' holds duplicate or null OrgID values, this assignment throws and the whole call
				' returns Nothing.
				table.PrimaryKey = New DataColumn(){ table.Columns("OrgID") }
				Return table
			End Using
		End Using
	Catch ex As Exception
		log.Error("GetAllCMOrg", ex)
		' Nothing rather than an empty table, so "failed" and "no organisations" stay
		' distinguishable.
		Return Nothing
	End Try
    
End Function

#End Region

#Region "Load Method"

'<summary>
'Loads an instance from the database
'</summary>
Public Overridable Sub Load(OrgID As String)
	' Fills the properties of the existing instance in place; it does not touch IsNew, so a caller
	' reusing an object for a loaded record must keep that flag False.
	Try 
		Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
			connection.Open()
			Using command As New SqlCommand("CMGetCMOrg", connection)
				command.CommandType = CommandType.StoredProcedure
				command.Parameters.AddWithValue("@OrgID" , OrgID)
				' Only the first row is read; any further rows returned by the procedure are
				' ignored.
				Using reader As SqlDataReader = command.ExecuteReader()
					' When no row matches, nothing is assigned and no error is raised, so the
					' object keeps whatever values it had before the call.
					If reader.Read() Then
						' OrgID has no NULL check. A NULL here makes GetString throw, which is
						' logged and rethrown, and the instance is left unchanged.
						Me.OrgID = reader.GetString(reader.GetOrdinal("OrgID"))
                        ' Each column is looked up by name, so a column missing from the
                        ' procedure's result makes GetOrdinal throw. Properties are set one after
                        ' another, so a throw at a later column leaves the earlier ones already
                        ' overwritten.
                        TaxID = If(reader.IsDBNull(reader.GetOrdinal("TaxID")), String.Empty, reader.GetString(reader.GetOrdinal("TaxID")))
						BusinessReg = If(reader.IsDBNull(reader.GetOrdinal("BusinessReg")), String.Empty, reader.GetString(reader.GetOrdinal("BusinessReg")))
						OrgCode = If(reader.IsDBNull(reader.GetOrdinal("OrgCode")), String.Empty, reader.GetString(reader.GetOrdinal("OrgCode")))
						OrgName = If(reader.IsDBNull(reader.GetOrdinal("OrgName")), String.Empty, reader.GetString(reader.GetOrdinal("OrgName")))
						OrgNameOwner = If(reader.IsDBNull(reader.GetOrdinal("OrgNameOwner")), String.Empty, reader.GetString(reader.GetOrdinal("OrgNameOwner")))
						OrgAddr1 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddr1")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddr1")))
						OrgAddr2 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddr2")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddr2")))
						OrgAddr3 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddr3")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddr3")))
						OrgAddr4 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddr4")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddr4")))
						OrgNameEng = If(reader.IsDBNull(reader.GetOrdinal("OrgNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("OrgNameEng")))
						OrgNameEngOwner = If(reader.IsDBNull(reader.GetOrdinal("OrgNameEngOwner")), String.Empty, reader.GetString(reader.GetOrdinal("OrgNameEngOwner")))
						OrgAddrEng1 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddrEng1")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddrEng1")))
						OrgAddrEng2 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddrEng2")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddrEng2")))
						OrgAddrEng3 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddrEng3")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddrEng3")))
						OrgAddrEng4 = If(reader.IsDBNull(reader.GetOrdinal("OrgAddrEng4")), String.Empty, reader.GetString(reader.GetOrdinal("OrgAddrEng4")))
						OrgTel = If(reader.IsDBNull(reader.GetOrdinal("OrgTel")), String.Empty, reader.GetString(reader.GetOrdinal("OrgTel")))
						OrgFax = If(reader.IsDBNull(reader.GetOrdinal("OrgFax")), String.Empty, reader.GetString(reader.GetOrdinal("OrgFax")))
						' TryCast yields Nothing instead of throwing if the column holds something
						' other than a byte array, so OrgLogo can end up Nothing here even though
						' NULL gives an empty array.
						OrgLogo = If(reader.IsDBNull(reader.GetOrdinal("OrgLogo")), New Byte(){}, TryCast(reader("OrgLogo"), Byte()))
						OrgWebSite = If(reader.IsDBNull(reader.GetOrdinal("OrgWebSite")), String.Empty, reader.GetString(reader.GetOrdinal("OrgWebSite")))
						OrgEmail = If(reader.IsDBNull(reader.GetOrdinal("OrgEmail")), String.Empty, reader.GetString(reader.GetOrdinal("OrgEmail")))
						Establishment = If(reader.IsDBNull(reader.GetOrdinal("Establishment")), String.Empty, reader.GetString(reader.GetOrdinal("Establishment")))
						BranchNo = If(reader.IsDBNull(reader.GetOrdinal("BranchNo")), String.Empty, reader.GetString(reader.GetOrdinal("BranchNo")))
						Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
						CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
						' Parse uses the current culture, but this string reads the same day-first
						' or month-first, giving the same default the constructor uses.
						CreateDate =If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
						ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
						ModifyDate =If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
					End If
				End Using
			End Using
		End Using
	Catch ex As Exception
		' Load has no return value. A failure is logged and rethrown, so the caller can tell a
		' failed load from a missing row.
		log.Error("Load", ex)
		Throw
	End Try
End Sub

#End Region

#Region "Save Method"
'" Insert or update the current instance based on the value of IsNew "
Public Function Save() As Boolean
	' IsNew is the only thing that chooses between insert and update. A successful insert clears
	' IsNew, so saving again runs Update.
	If (Me.IsNew) Then
		' Insert catches its own errors and reports them as False, so a failed insert leaves IsNew
		' True and the next Save tries the insert again.
		Dim inserted As Boolean = Insert()
		If inserted Then Me.IsNew = False
		Return inserted
	Else
		' Update is also public and can be called directly; going through Save only adds the IsNew
		' check.
		Return Update()
	End If
End Function

#End Region

#Region "Insert"

'<summary>
'Inserts an instance into the database
'</summary>
Private Function Insert() As Boolean
	' Reached only through Save; it sends every field, including the audit fields, exactly as
	' currently held in the private fields.
	Try
		Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
			connection.Open()
			Using command As New SqlCommand("CMAddCMOrg", connection)
				command.CommandType = CommandType.StoredProcedure
				' Sent as is, whitespace included; an OrgID of Nothing is not converted to DBNull
				' here as the other values are.
				command.Parameters.AddWithValue("@OrgID", _OrgID)
				' For example a TaxID of "   " is whitespace-only, so SetNullValue sends DBNull,
				' while " 12 " is sent unchanged with its spaces; after a reload the NULL comes
				' back as String.Empty.
				command.Parameters.AddWithValue("@TaxID", SetNullValue( String.IsNullOrWhiteSpace(_TaxID), _TaxID))
				command.Parameters.AddWithValue("@BusinessReg", SetNullValue( String.IsNullOrWhiteSpace(_BusinessReg), _BusinessReg))
				command.Parameters.AddWithValue("@OrgCode", SetNullValue( String.IsNullOrWhiteSpace(_OrgCode), _OrgCode))
				command.Parameters.AddWithValue("@OrgName", SetNullValue( String.IsNullOrWhiteSpace(_OrgName), _OrgName))
				command.Parameters.AddWithValue("@OrgNameOwner", SetNullValue( String.IsNullOrWhiteSpace(_OrgNameOwner), _OrgNameOwner))
				command.Parameters.AddWithValue("@OrgAddr1", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr1), _OrgAddr1))
				command.Parameters.AddWithValue("@OrgAddr2", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr2), _OrgAddr2))
				command.Parameters.AddWithValue("@OrgAddr3", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr3), _OrgAddr3))
				command.Parameters.AddWithValue("@OrgAddr4", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr4), _OrgAddr4))
				command.Parameters.AddWithValue("@OrgNameEng", SetNullValue( String.IsNullOrWhiteSpace(_OrgNameEng), _OrgNameEng))
				command.Parameters.AddWithValue("@OrgNameEngOwner", SetNullValue( String.IsNullOrWhiteSpace(_OrgNameEngOwner), _OrgNameEngOwner))
				command.Parameters.AddWithValue("@OrgAddrEng1", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng1), _OrgAddrEng1))
				command.Parameters.AddWithValue("@OrgAddrEng2", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng2), _OrgAddrEng2))
				command.Parameters.AddWithValue("@OrgAddrEng3", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng3), _OrgAddrEng3))
				command.Parameters.AddWithValue("@OrgAddrEng4", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng4), _OrgAddrEng4))
				command.Parameters.AddWithValue("@OrgTel", SetNullValue( String.IsNullOrWhiteSpace(_OrgTel), _OrgTel))
				command.Parameters.AddWithValue("@OrgFax", SetNullValue( String.IsNullOrWhiteSpace(_OrgFax), _OrgFax))
				' The parameter type is set to Image explicitly instead of inferred by
				' AddWithValue. DirectCast to Object gives If() a common type for the Byte() and
				' DBNull branches; both Nothing and a zero-length array are sent as NULL.
				command.Parameters.Add("@OrgLogo", SqlDbType.Image).Value = If(_OrgLogo IsNot Nothing AndAlso _OrgLogo.Length <> 0, _OrgLogo, DirectCast(DBNull.Value , Object))
				command.Parameters.AddWithValue("@OrgWebSite", SetNullValue( String.IsNullOrWhiteSpace(_OrgWebSite), _OrgWebSite))
				command.Parameters.AddWithValue("@OrgEmail", SetNullValue( String.IsNullOrWhiteSpace(_OrgEmail), _OrgEmail))
				command.Parameters.AddWithValue("@Establishment", SetNullValue( String.IsNullOrWhiteSpace(_Establishment), _Establishment))
				command.Parameters.AddWithValue("@BranchNo", SetNullValue( String.IsNullOrWhiteSpace(_BranchNo), _BranchNo))
				command.Parameters.AddWithValue("@Remark", SetNullValue( String.IsNullOrWhiteSpace(_Remark), _Remark))
				command.Parameters.AddWithValue("@CreateBy", SetNullValue( String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
				' Whether a date goes as NULL is decided by DatabaseUtilities.DateIsNullOrEmpty;
				' otherwise the Date value is passed through.
				command.Parameters.AddWithValue("@CreateDate", SetNullValue( DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
				command.Parameters.AddWithValue("@ModifyBy", SetNullValue( String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
				command.Parameters.AddWithValue("@ModifyDate", SetNullValue( DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
				command.ExecuteNonQuery()
			End Using
		End Using
		' True only means the procedure ran without an exception; the affected-row count from
		' ExecuteNonQuery is discarded.
		Return True
	Catch ex As Exception
		log.Error("Insert", ex)
		' In a Boolean function Return Nothing yields False, so callers see False after the
		' exception has been logged, with no exception reaching them.
		Return Nothing
	End Try
End Function

#End Region

#Region "Update"

'<summary>
'Update an instance into the database
'</summary>
Public Function Update() As Boolean
	' Builds the same parameter list as Insert, with the same NULL mapping, and runs the update
	' procedure keyed by OrgID; a change to one column usually has to be made in both methods.
	Try
		Using Connection As New SqlConnection(DatabaseUtilities.ConnectionString)
			Connection.Open()
			Using command As New SqlCommand("CMUpdateCMOrg", Connection)
				command.CommandType = CommandType.StoredProcedure
				' The row to change is chosen by OrgID; changing OrgID on a loaded object points
				' the update at a different row.
				command.Parameters.AddWithValue("@OrgID", _OrgID)
			 	command.Parameters.AddWithValue("@TaxID", SetNullValue( String.IsNullOrWhiteSpace(_TaxID), _TaxID))
				command.Parameters.AddWithValue("@BusinessReg", SetNullValue( String.IsNullOrWhiteSpace(_BusinessReg), _BusinessReg))
				command.Parameters.AddWithValue("@OrgCode", SetNullValue( String.IsNullOrWhiteSpace(_OrgCode), _OrgCode))
				command.Parameters.AddWithValue("@OrgName", SetNullValue( String.IsNullOrWhiteSpace(_OrgName), _OrgName))
				command.Parameters.AddWithValue("@OrgNameOwner", SetNullValue( String.IsNullOrWhiteSpace(_OrgNameOwner), _OrgNameOwner))
				command.Parameters.AddWithValue("@OrgAddr1", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr1), _OrgAddr1))
				command.Parameters.AddWithValue("@OrgAddr2", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr2), _OrgAddr2))
				command.Parameters.AddWithValue("@OrgAddr3", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr3), _OrgAddr3))
				command.Parameters.AddWithValue("@OrgAddr4", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddr4), _OrgAddr4))
				command.Parameters.AddWithValue("@OrgNameEng", SetNullValue( String.IsNullOrWhiteSpace(_OrgNameEng), _OrgNameEng))
				command.Parameters.AddWithValue("@OrgNameEngOwner", SetNullValue( String.IsNullOrWhiteSpace(_OrgNameEngOwner), _OrgNameEngOwner))
				command.Parameters.AddWithValue("@OrgAddrEng1", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng1), _OrgAddrEng1))
				command.Parameters.AddWithValue("@OrgAddrEng2", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng2), _OrgAddrEng2))
				command.Parameters.AddWithValue("@OrgAddrEng3", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng3), _OrgAddrEng3))
				command.Parameters.AddWithValue("@OrgAddrEng4", SetNullValue( String.IsNullOrWhiteSpace(_OrgAddrEng4), _OrgAddrEng4))
				command.Parameters.AddWithValue("@OrgTel", SetNullValue( String.IsNullOrWhiteSpace(_OrgTel), _OrgTel))
				command.Parameters.AddWithValue("@OrgFax", SetNullValue( String.IsNullOrWhiteSpace(_OrgFax), _OrgFax))
				command.Parameters.Add("@OrgLogo", SqlDbType.Image).Value = If(_OrgLogo IsNot Nothing AndAlso _OrgLogo.Length <> 0, _OrgLogo, DirectCast(DBNull.Value , Object))
				command.Parameters.AddWithValue("@OrgWebSite", SetNullValue( String.IsNullOrWhiteSpace(_OrgWebSite), _OrgWebSite))
				command.Parameters.AddWithValue("@OrgEmail", SetNullValue( String.IsNullOrWhiteSpace(_OrgEmail), _OrgEmail))
				command.Parameters.AddWithValue("@Establishment", SetNullValue( String.IsNullOrWhiteSpace(_Establishment), _Establishment))
				command.Parameters.AddWithValue("@BranchNo", SetNullValue( String.IsNullOrWhiteSpace(_BranchNo), _BranchNo))
				command.Parameters.AddWithValue("@Remark", SetNullValue( String.IsNullOrWhiteSpace(_Remark), _Remark))
				command.Parameters.AddWithValue("@CreateBy", SetNullValue( String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
				command.Parameters.AddWithValue("@CreateDate", SetNullValue( DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
				command.Parameters.AddWithValue("@ModifyBy", SetNullValue( String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
				command.Parameters.AddWithValue("@ModifyDate", SetNullValue( DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
				command.ExecuteNonQuery()
			End Using
		End Using
		' Also True when no row has the given OrgID, because the row count is not read.
		Return True
	Catch ex As Exception
		log.Error("Update", ex)
		' Gives False, as in Insert; IsNew is left untouched here either way.
		Return Nothing
	End Try
End Function

#End Region

#Region "Delete"

'<summary>
'Deletes a CMOrg from the database
'</summary>
Public Shared Sub Remove(OrgID As String)
	' No result reaches the caller. A failed delete is logged and rethrown.
	Try
		Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
			connection.Open()
			Using command As New SqlCommand("CMDeleteCMOrg", connection)
				command.CommandType = CommandType.StoredProcedure
				command.Parameters.AddWithValue("@OrgID" , OrgID)
				' The row count is ignored, so deleting an OrgID that does not exist completes
				' without error.
				command.ExecuteNonQuery()
			End Using
		End Using
	Catch ex As Exception
		log.Error("Remove", ex)
		Throw
	End Try
End Sub

#End Region

#Region " Private Methods "

''' <summary>
''' Picks the value to send: when isNullValue is False the value passes through, when True
''' DBNull.Value is returned so the parameter carries SQL NULL. For example, (True, "x") gives
''' DBNull and (False, "x") gives "x".
''' </summary>
Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
	Return If(isNullValue = False, value, DBNull.Value)
End Function

#End Region

End Class
