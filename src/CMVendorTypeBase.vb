' Maps one vendor-type row to properties and moves it to and from SQL Server through stored
' procedures, one procedure per operation. Each method opens and disposes its own connection, so
' no two calls share a transaction. Load fills the properties from a row. Save reads the IsNew
' flag to choose between the private Insert and the public Update, and both send every property,
' with blank strings turned into DBNull by SetNullValue. Existe, GetAllCMVendorType and Remove are
' shared and work by key without an instance.
Option Strict On
Option Explicit On

Imports System
Imports System.Text
Imports System.Data
Imports Microsoft.Data.SqlClient

''' <summary>
''' Data access for vendor-type records through stored procedures. Every member logs failures;
''' Existe, Load and Remove rethrow them, the others return False or Nothing, so callers must
''' check what comes back.
''' </summary>
Public MustInherit Class CMVendorTypeBase

    ''' <summary>
    ''' One logger shared by every instance; being Protected, derived classes write through it too,
    ''' and entries carry the CMVendorTypeBase type name whichever class logs them.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMVendorTypeBase))

#Region "Properties"

	''' <summary>
	''' TypeID is the key: Existe, Load and Remove look rows up by it, Insert and Update pass it,
	''' and GetAllCMVendorType makes its column the table's primary key.
	''' </summary>
	Private _TypeID As String
	Public Property TypeID() As String
		Get
			Return _TypeID
		End Get
		Set(ByVal Value As String)
			_TypeID = Value
		End Set
	End Property

    Private _TypeCode As String
    Public Property TypeCode() As String
        Get
            Return _TypeCode
        End Get
        Set(ByVal Value As String)
            _TypeCode = Value
        End Set
    End Property

    Private _TypeName As String
    Public Property TypeName() As String
        Get
            Return _TypeName
        End Get
        Set(ByVal Value As String)
            _TypeName = Value
        End Set
    End Property

    Private _TypeNameEng As String
    Public Property TypeNameEng() As String
        Get
            Return _TypeNameEng
        End Get
        Set(ByVal Value As String)
            _TypeNameEng = Value
        End Set
    End Property

    Private _Remark As String
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Private _CreateBy As String
    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal Value As String)
            _CreateBy = Value
        End Set
    End Property

    Private _CreateDate As DateTime
    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(ByVal Value As DateTime)
            _CreateDate = Value
        End Set
    End Property

    Private _ModifyBy As String
    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal Value As String)
            _ModifyBy = Value
        End Set
    End Property

    Private _ModifyDate As DateTime
    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(ByVal Value As DateTime)
            _ModifyDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Only Save reads this flag, and only a successful insert through Save clears it; the
    ''' constructor starts it False and Load never sets it, so a record meant to be inserted needs
    ''' IsNew set to True before Save.
    ''' </summary>
    Private _IsNew As Boolean
    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal Value As Boolean)
            _IsNew = Value
        End Set
    End Property

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Strings start empty rather than Nothing, so callers can read them without a null check;
    ''' Insert and Update send an untouched field as DBNull either way.
    ''' </summary>
    Public Sub New()
        TypeID = String.Empty
        TypeCode = String.Empty
        TypeName = String.empty
		TypeNameEng = String.empty
        Remark = String.empty
        CreateBy = String.empty
        ' The 1900-01-01 default is the same date Load gives a NULL date column, so a fresh object
        ' and a loaded NULL hold the same value.
        CreateDate = New System.DateTime(1900,1,1)
        ModifyBy = String.empty
        ModifyDate = New System.DateTime(1900,1,1)
		IsNew = false
    End Sub
#End Region

#Region "Existe"
    ''' <summary>
    ''' Returns False when no row matches. A failed call is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal TypeID As String) As Boolean
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using cmd As New SqlCommand("CMExistsCMVendorType", c)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", TypeID)
                    ' ExecuteScalar yields the first column of the first row, or Nothing when the
                    ' procedure returns no rows; Convert.ToInt32 turns Nothing into 0, giving
                    ' False, while any positive count, such as 2, gives True.
                    Dim iCount As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                    Return iCount > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function
#End Region

#Region "GetAll...()"
	Public Shared Function GetAllCMVendorType() As DataTable
		Try
			Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
				c.Open()
				Using cmd As New SqlCommand("CMGetAllCMVendorType", c)
					cmd.CommandType = CommandType.StoredProcedure
					Dim ds As New DataSet()
					Using da As New SqlDataAdapter(cmd)
						da.Fill(ds)
					End Using
					' Tables(0) is the first result set the procedure returns; if there is none,
					' the index throws and the caller gets Nothing.
					Dim dt As DataTable = ds.Tables(0)
					' The key lets callers use Rows.Find with a TypeID; if the same TypeID appears
					' twice, this assignment throws and the method returns Nothing.
					dt.PrimaryKey = New DataColumn() {dt.Columns("TypeID")}
					Return dt
				End Using
			End Using
		Catch ex As Exception
			log.Error("GetAllCMVendorType", ex)
			Return Nothing
		End Try
	End Function
#End Region


#Region "Load(ByVal TypeID As String)"	    
    ''' <summary>
    ''' Only the first row is read. With no matching row the properties keep their previous
    ''' values; an error is logged and rethrown. IsNew is never changed here.
    ''' </summary>
    Public Overridable Sub Load(ByVal TypeID As String)
        Try
            Using c As New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using cmd As New SqlCommand("CMGetCMVendorType", c)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", TypeID)
                    Using r As SqlDataReader = cmd.ExecuteReader()
                        If r.Read() Then
						    ' Me is required because the TypeID parameter hides the property;
						    ' without it the value would go into the parameter and the object
						    ' would keep its old key.
						    Me.TypeID = r.GetString(r.GetOrdinal("TypeID"))
							' Each column is checked for DBNull first because GetString throws on
							' it, and NULL text becomes String.Empty. Properties are set one at a
							' time, so if a later column is missing GetOrdinal throws after
							' earlier properties were already overwritten.
							TypeCode = If(r.IsDBNull(r.GetOrdinal("TypeCode")), String.Empty, r.GetString(r.GetOrdinal("TypeCode")))
							TypeName = If(r.IsDBNull(r.GetOrdinal("TypeName")), String.Empty, r.GetString(r.GetOrdinal("TypeName")))
							TypeNameEng = If(r.IsDBNull(r.GetOrdinal("TypeNameEng")), String.Empty, r.GetString(r.GetOrdinal("TypeNameEng")))
							Remark = If(r.IsDBNull(r.GetOrdinal("Remark")), String.Empty, r.GetString(r.GetOrdinal("Remark")))
							CreateBy = If(r.IsDBNull(r.GetOrdinal("CreateBy")), String.Empty, r.GetString(r.GetOrdinal("CreateBy")))
							CreateDate = If(r.IsDBNull(r.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), r.GetDateTime(r.GetOrdinal("CreateDate")))
							ModifyBy = If(r.IsDBNull(r.GetOrdinal("ModifyBy")), String.Empty, r.GetString(r.GetOrdinal("ModifyBy")))
							ModifyDate = If(r.IsDBNull(r.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), r.GetDateTime(r.GetOrdinal("ModifyDate")))
						End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub
#End Region

#Region "Save()"
    ''' <summary>
    ''' IsNew is cleared after a successful insert, so saving the same object again calls Update.
    ''' </summary>
    Public Function Save() As Boolean
        ' A failed Insert leaves IsNew True, so calling Save again retries the insert; the Update
        ' path returns its result as is and never touches IsNew.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function
#End Region

#Region "Insert"
	''' <summary>
	''' Reachable only through Save. Blank strings go out as DBNull, so a Remark of three spaces is
	''' stored as NULL and comes back from Load as an empty string.
	''' </summary>
	Private Function Insert() As Boolean
		Try
			Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
				c.Open()
				Using cmd As New SqlCommand("CMAddCMVendorType", c)
					cmd.CommandType = CommandType.StoredProcedure
					cmd.Parameters.AddWithValue("@TypeID", _TypeID)
					cmd.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
					cmd.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
					cmd.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
					cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
					cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
					' Which dates count as empty is decided by
					' DatabaseUtilities.DateIsNullOrEmpty; those go out as DBNull, and any other
					' date is sent unchanged.
					cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
					cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
					cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

					cmd.ExecuteNonQuery()
				End Using
			End Using
			Return True
		Catch ex As Exception
			log.Error("Insert", ex)
			Return False
		End Try
	End Function
#End Region

#Region "Update()"
    ''' <summary>
    ''' Public and independent of IsNew, so it can be called directly. It sends the same nine fields
    ''' as Insert, including CreateBy and CreateDate, and leaves the procedure to decide which it
    ''' writes; ModifyBy and ModifyDate go out as the object holds them, so callers set them before
    ''' saving.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
                c.Open()
                Using cmd As New SqlCommand("CMUpdateCMVendorType", c)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@TypeID", _TypeID)
                    cmd.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    cmd.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    cmd.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' True only reports that ExecuteNonQuery raised no exception; the affected row count
            ' is not used, so it does not show whether a row changed.
            Return True
        Catch ex As Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function
#End Region

#Region "Remove(...)"
	''' <summary>
	''' Failures are logged and rethrown to the caller.
	''' </summary>
	Public Shared Sub Remove(ByVal TypeID As String)
		Try
			Using c as New SqlConnection(DatabaseUtilities.ConnectionString)
				c.Open()
				Using cmd As New SqlCommand("CMDeleteCMVendorType", c)
					cmd.CommandType = CommandType.StoredProcedure
					' Works on the key alone and touches no instance, so an object loaded with
					' this TypeID keeps its values after the row is deleted.
					cmd.Parameters.AddWithValue("@TypeID", TypeID)
					cmd.ExecuteNonQuery()
				End Using
			End Using
		Catch ex As Exception
			log.Error("Remove", ex)
			Throw
		End Try
	End Sub
#End Region

#Region "Support Methods"
    ''' <summary>
    ''' Returns DBNull.Value when the flag is True, otherwise the value itself, so AddWithValue
    ''' infers the parameter type from it; (True, "x") gives DBNull, (False, "x") gives "x".
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return (If(isNullValue, DBNull.Value, value))
    End Function
#End Region

End Class
