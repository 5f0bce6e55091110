' Holds one touch-panel category row in memory and moves it to and from the database through
' stored procedures. The constructor fills every field with a blank default, Load copies the first
' matching row over them, and Save sends them back, choosing insert or update from the IsNew flag.
' On the way out, blank strings, a zero ListNo and an empty image become NULL, and on the way in
' NULL becomes the same blanks, so these fields come back as the constructor's defaults. Load,
' Existe and Remove rethrow errors, while Insert and Update return False and the table read
' returns Nothing.
Imports log4net
Imports Microsoft.Data.SqlClient

''' <summary>
''' Used through a subclass such as POSTouchPanel; every property below is a plain wrapper over its
''' field with no checks.
''' </summary>
Public MustInherit Class POSTouchPanelBase

    ''' <summary>
    ''' ประกาศตัวแปรสำหรับ Construct Class
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(POSTouchPanelBase))

    ''' <summary>
    ''' ประกาศตัวแปรสำหรับกำหนดค่าให้กับ Fields
    ''' </summary>
    Private _CategoryID As String
    Private _CategoryCode As String
    Private _CategoryName As String
    Private _CategoryNameEng As String
    ''' <summary>
    ''' An empty array, not Nothing, is the blank image the constructor and Load use; Insert and
    ''' Update send both empty and Nothing as NULL.
    ''' </summary>
    Private _CategoryImage() As Byte
    ''' <summary>
    ''' A string, not a Boolean; blank or whitespace is saved as NULL.
    ''' </summary>
    Private _IsActive As String
    Private _Remark As String
    ''' <summary>
    ''' Zero is the blank value: Insert and Update send 0 as NULL and Load reads NULL back as 0, so
    ''' a stored 0 and a NULL read back the same.
    ''' </summary>
    Private _ListNo As Integer
    Private _CreateBy As String
    Private _CreateDate As DateTime
    Private _ModifyBy As String
    Private _ModifyDate As DateTime
    ''' <summary>
    ''' Load never sets this and the constructor sets it False; only Save reads it, clearing it
    ''' after a successful insert.
    ''' </summary>
    Private _IsNew As Boolean

    ''' <summary>
    ''' ประกาศ Properties ของ Fields เพื่อกำหนดค่าให้กับตัวแปร
    ''' </summary>
    Public Property CategoryID() As String
        Get
            Return _CategoryID
        End Get
        Set(value As String)
            _CategoryID = value
        End Set
    End Property

    Public Property CategoryCode() As String
        Get
            Return _CategoryCode
        End Get
        Set(value As String)
            _CategoryCode = value
        End Set
    End Property

    Public Property CategoryName() As String
        Get
            Return _CategoryName
        End Get
        Set(value As String)
            _CategoryName = value
        End Set
    End Property

    Public Property CategoryNameEng() As String
        Get
            Return _CategoryNameEng
        End Get
        Set(value As String)
            _CategoryNameEng = value
        End Set
    End Property

    Public Property CategoryImage() As Byte()
        Get
            Return _CategoryImage
        End Get
        Set(value As Byte())
            _CategoryImage = value
        End Set
    End Property

    Public Property IsActive() As String
        Get
            Return _IsActive
        End Get
        Set(value As String)
            _IsActive = value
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

    Public Property ListNo() As Integer
        Get
            Return _ListNo
        End Get
        Set(value As Integer)
            _ListNo = value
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

    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(value As DateTime)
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

    Public Property ModifyDate() As DateTime
        Get
            Return _ModifyDate
        End Get
        Set(value As DateTime)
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

    ''' <summary>
    ''' ประกาศ SubNew สำหรับเป็นคำสั่งตอน Construct Class ขึ้นมาใช้งาน
    ''' </summary>
    Public Sub New()
        ' Every field starts at a blank value rather than Nothing, so Insert and Update can test
        ' strings with IsNullOrWhiteSpace and the image with Length. Both dates start at 1 January
        ' 1900, the value Load gives a NULL date. IsNew starts False, so a new row needs IsNew set
        ' to True before Save, or Save runs Update.
        Me.CategoryID = String.Empty
        Me.CategoryCode = String.Empty
        Me.CategoryName = String.Empty
        Me.CategoryNameEng = String.Empty
        Me.CategoryImage = New Byte() {}
        Me.IsActive = String.Empty
        Me.Remark = String.Empty
        Me.ListNo = 0
        Me.CreateBy = String.Empty
        Me.CreateDate = New DateTime(1900, 1, 1)
        Me.ModifyBy = String.Empty
        Me.ModifyDate = New DateTime(1900, 1, 1)
        Me.IsNew = False
    End Sub

    ''' <summary>
    ''' True only if the scalar is above zero. A database error is logged and thrown again to
    ''' the caller, so failure and absence do not look alike.
    ''' </summary>
    Public Shared Function Existe(ByVal CategoryID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSExistsPOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                    ' No row gives Nothing, which converts to 0 and so False; a NULL scalar throws
                    ' and is logged and rethrown.
                    Return Convert.ToInt32(cmd.ExecuteScalar) > 0

                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    Public Shared Function GetAllPOSTouchPanel() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSGetAllPOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet

                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    ' Only the first result set is used; if the procedure returns none, Tables(0)
                    ' throws and the method logs and returns Nothing.
                    Dim dt As DataTable = ds.Tables(0)

                    ' The key enables Rows.Find by CategoryID; repeated IDs make this line throw,
                    ' which also gives Nothing.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("CategoryID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllPOSTouchPanel", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills fields from the first row only. With no row, the fields keep their previous values
    ''' and the caller gets no signal. An error is logged and thrown again to the caller.
    ''' </summary>
    Public Overridable Sub Load(ByVal CategoryID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSGetPOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                    Using dr As SqlDataReader = cmd.ExecuteReader
                        If dr.Read Then

                            ' CategoryID is read without a NULL test, while each column below maps
                            ' NULL to its constructor default. A throw partway through leaves the
                            ' fields already read changed. IsNew is not touched.
                            Me.CategoryID = dr.GetString(dr.GetOrdinal("CategoryID"))
                            Me.CategoryCode = If(dr.IsDBNull(dr.GetOrdinal("CategoryCode")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryCode")))
                            Me.CategoryName = If(dr.IsDBNull(dr.GetOrdinal("CategoryName")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryName")))
                            Me.CategoryNameEng = If(dr.IsDBNull(dr.GetOrdinal("CategoryNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("CategoryNameEng")))
                            ' TryCast yields Nothing instead of throwing if the column holds
                            ' something other than a byte array, and Nothing is sent as NULL on
                            ' the next save.
                            Me.CategoryImage = If(dr.IsDBNull(dr.GetOrdinal("CategoryImage")), New Byte() {}, TryCast(dr("CategoryImage"), Byte()))
                            Me.IsActive = If(dr.IsDBNull(dr.GetOrdinal("IsActive")), String.Empty, dr.GetString(dr.GetOrdinal("IsActive")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' The string 01/01/1900 parses to 1 January 1900 whether day or month
                            ' comes first, the same value the constructor sets.
                            Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub

    Public Function Save() As Boolean
        ' Example: a new object with IsNew set True inserts; on success IsNew becomes False, so a
        ' second Save updates the same CategoryID. If the insert fails, IsNew stays True and the
        ' next Save tries the insert again.
        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    Private Function Insert() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSAddPOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' CategoryID skips the blank-to-NULL mapping, so a blank ID reaches the
                    ' procedure as an empty string.
                    cmd.Parameters.AddWithValue("@CategoryID", _CategoryID)

                    ' Example: a CategoryCode of three spaces is sent as NULL, and Load later
                    ' reads it back as an empty string.
                    cmd.Parameters.AddWithValue("@CategoryCode", Me.SetNullValue(String.IsNullOrWhiteSpace(_CategoryCode), _CategoryCode))

                    cmd.Parameters.AddWithValue("@CategoryName", Me.SetNullValue(String.IsNullOrWhiteSpace(_CategoryName), _CategoryName))

                    cmd.Parameters.AddWithValue("@CategoryNameEng", Me.SetNullValue(String.IsNullOrWhiteSpace(_CategoryNameEng), _CategoryNameEng))

                    ' The explicit type keeps the parameter an image whether it carries the bytes
                    ' or DBNull.
                    cmd.Parameters.Add("@CategoryImage", SqlDbType.Image).Value = If(_CategoryImage IsNot Nothing AndAlso _CategoryImage.Length <> 0, _CategoryImage, DBNull.Value)

                    cmd.Parameters.AddWithValue("@IsActive", Me.SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))

                    cmd.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))

                    cmd.Parameters.AddWithValue("@ListNo", Me.SetNullValue(_ListNo = 0, _ListNo))

                    cmd.Parameters.AddWithValue("@CreateBy", Me.SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))

                    ' DatabaseUtilities.DateIsNullOrEmpty decides whether a date counts as empty;
                    ' a date it flags is sent as NULL.
                    cmd.Parameters.AddWithValue("@CreateDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))

                    cmd.Parameters.AddWithValue("@ModifyBy", Me.SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))

                    cmd.Parameters.AddWithValue("@ModifyDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    cmd.ExecuteNonQuery()

                End Using
            End Using

            ' True means only that the procedure ran without an exception; the affected-row count
            ' is not checked.
            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the same parameters and NULL rules as Insert. Because it is public, a caller can run
    ''' it directly, skipping Save and the IsNew flag, which Update never changes.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSUpdatePOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", _CategoryID)

                    cmd.Parameters.AddWithValue("@CategoryCode", Me.SetNullValue(String.IsNullOrWhiteSpace(_CategoryCode), _CategoryCode))

                    cmd.Parameters.AddWithValue("@CategoryName", Me.SetNullValue(String.IsNullOrWhiteSpace(_CategoryName), _CategoryName))

                    cmd.Parameters.AddWithValue("@CategoryNameEng", Me.SetNullValue(String.IsNullOrWhiteSpace(_CategoryNameEng), _CategoryNameEng))

                    cmd.Parameters.Add("@CategoryImage", SqlDbType.Image).Value = If(_CategoryImage IsNot Nothing AndAlso _CategoryImage.Length <> 0, _CategoryImage, DBNull.Value)

                    cmd.Parameters.AddWithValue("@IsActive", Me.SetNullValue(String.IsNullOrWhiteSpace(_IsActive), _IsActive))

                    cmd.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))

                    cmd.Parameters.AddWithValue("@ListNo", Me.SetNullValue(_ListNo = 0, _ListNo))

                    cmd.Parameters.AddWithValue("@CreateBy", Me.SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))

                    cmd.Parameters.AddWithValue("@CreateDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))

                    cmd.Parameters.AddWithValue("@ModifyBy", Me.SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))

                    cmd.Parameters.AddWithValue("@ModifyDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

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
    ''' Errors are logged and thrown again to the caller. Detail rows
    ''' are removed separately through POSTouchPanelDT.RemoveByCategoryID.
    ''' </summary>
    Public Shared Sub Remove(ByVal CategoryID As String)
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("POSDeletePOSTouchPanel", cn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CategoryID", CategoryID)

                    cmd.ExecuteNonQuery()

                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Insert and Update use this to send DBNull when the flag is true, or else the value as given;
    ''' AddWithValue then infers the parameter type from that value.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function

End Class
