' Holds one brand record in memory and moves it between that object and the database through
' stored procedures keyed by BrandID. Load fills the properties from a single row, and Save writes
' them back through Insert or Update, chosen by IsNew. The shared Existe, GetAllCMProductBrand and
' Remove work on the table without an instance, and every call opens and closes its own
' connection. On write, blank strings, an empty image and dates flagged by
' DatabaseUtilities.DateIsNullOrEmpty become SQL NULL; on read, NULL columns become empty strings,
' an empty array, 0 or 1 January 1900. Existe, Load and Remove log and rethrow errors, while
' Insert, Update and GetAllCMProductBrand log them and return False or Nothing.
Imports Microsoft.Data.SqlClient

''' <summary>
''' Can only be used through a subclass; CMProductBrand derives from it and adds its own lookups
''' that reuse the shared logger.
''' </summary>
Public MustInherit Class CMProductBrandBase
    ''' <summary>
    ''' Protected and Shared, so the derived class writes through this same logger, and its entries
    ''' are also filed under the base type's name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMProductBrandBase))


    ''' <summary>
    ''' These fields back the public properties one to one; Insert and Update read the fields
    ''' directly, so whatever the properties last set is what gets sent.
    ''' </summary>
    Private _BrandID As String
    Private _BrandCode As String
    Private _BrandName As String
    Private _BrandNameEng As String
    ''' <summary>
    ''' The constructor starts this as an empty array, not Nothing; Insert and Update treat both
    ''' Nothing and zero length as NULL.
    ''' </summary>
    Private _BrandImage As Byte()
    Private _IsShowScreen As String
    ''' <summary>
    ''' Unlike the string fields, ListNo is never turned into NULL; 0 is written as 0.
    ''' </summary>
    Private _ListNo As Integer
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date


    ''' <summary>
    ''' Decides whether Save inserts or updates; it starts False, so a caller building a new brand
    ''' must set it to True before Save, or Update runs instead.
    ''' </summary>
    Private _IsNew As Boolean
    Public Property BrandID As String
        Get
            Return Me._BrandID
        End Get
        Set(ByVal value As String)
            Me._BrandID = value
        End Set
    End Property
    Public Property BrandCode As String
        Get
            Return Me._BrandCode
        End Get
        Set(ByVal value As String)
            Me._BrandCode = value
        End Set
    End Property
    Public Property BrandName As String
        Get
            Return Me._BrandName
        End Get
        Set(ByVal value As String)
            Me._BrandName = value
        End Set
    End Property
    Public Property BrandNameEng As String
        Get
            Return Me._BrandNameEng
        End Get
        Set(ByVal value As String)
            Me._BrandNameEng = value
        End Set
    End Property
    Public Property BrandImage As Byte()
        Get
            Return Me._BrandImage
        End Get
        Set(ByVal value As Byte())
            Me._BrandImage = value
        End Set
    End Property
    Public Property IsShowScreen As String
        Get
            Return Me._IsShowScreen
        End Get
        Set(ByVal value As String)
            Me._IsShowScreen = value
        End Set
    End Property
    Public Property ListNo As Integer
        Get
            Return Me._ListNo
        End Get
        Set(ByVal value As Integer)
            Me._ListNo = value
        End Set
    End Property
    Public Property Remark As String
        Get
            Return Me._Remark
        End Get
        Set(ByVal value As String)
            Me._Remark = value
        End Set
    End Property
    Public Property CreateBy As String
        Get
            Return Me._CreateBy
        End Get
        Set(ByVal value As String)
            Me._CreateBy = value
        End Set
    End Property
    Public Property CreateDate As Date
        Get
            Return Me._CreateDate
        End Get
        Set(ByVal value As Date)
            Me._CreateDate = value
        End Set
    End Property
    Public Property ModifyBy As String
        Get
            Return Me._ModifyBy
        End Get
        Set(ByVal value As String)
            Me._ModifyBy = value
        End Set
    End Property
    Public Property ModifyDate As Date
        Get
            Return Me._ModifyDate
        End Get
        Set(ByVal value As Date)
            Me._ModifyDate = value
        End Set
    End Property


    Public Property IsNew As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
    End Property

    ''' <summary>
    ''' The defaults match the values Load uses for NULL columns, so a fresh object and one loaded
    ''' from an all-NULL row hold the same values.
    ''' </summary>
    Public Sub New()
        Me.BrandID = String.Empty
        Me.BrandCode = String.Empty
        Me.BrandName = String.Empty
        Me.BrandNameEng = String.Empty
        Me.BrandImage = New Byte() {}
        Me.IsShowScreen = String.Empty
        Me.ListNo = 0
        Me.Remark = String.Empty
        Me.CreateBy = String.Empty
        Me.CreateDate = New Date(1900, 1, 1)
        Me.ModifyBy = String.Empty
        Me.ModifyDate = New Date(1900, 1, 1)

        Me.IsNew = False
    End Sub


    ''' <summary>
    ''' Check CMProductBrand is existing
    ''' </summary>
    ''' <returns>bool</returns>
    ''' <remarks></remarks>
    Public Shared Function Existe(BrandID As String) As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMExistsCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)

                    ' No row gives 0 and so False. A DBNull scalar throws, is logged and
                    ' rethrown.
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Get All CMProductBrand
    ''' </summary>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Public Shared Function GetAllCMProductBrand() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetAllCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    ' Filled into a DataSet and then reduced to its first table; if the procedure
                    ' returns no result set, Tables(0) throws and the method returns Nothing.
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    Dim dtResults As DataTable = ds.Tables(0)
                    ' Keying on BrandID lets callers use Rows.Find with an ID; duplicate BrandID
                    ' values would make this assignment throw, which also ends in Nothing.
                    dtResults.PrimaryKey = New DataColumn() {dtResults.Columns("BrandID")}

                    Return dtResults
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMProductBrand", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Load CMProductBrand, specified by the BrandID
    ''' </summary>
    ''' <param name="BrandID">string</param>
    ''' <remarks></remarks>
    Public Overridable Sub Load(BrandID As String)
        ' Failures are logged and rethrown, so the caller can tell an error from a missing
        ' row.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMGetCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)

                    ' Only the first row is read; when there is none, every property, IsNew
                    ' included, keeps the value it had before the call.
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        If dr.Read() Then
                            ' BrandID is the one column read without a NULL check, so a NULL there
                            ' throws and is rethrown to the caller.
                            Me.BrandID = dr.GetString(dr.GetOrdinal("BrandID"))
                            Me.BrandCode = If(dr.IsDBNull(dr.GetOrdinal("BrandCode")), String.Empty, dr.GetString(dr.GetOrdinal("BrandCode")))
                            Me.BrandName = If(dr.IsDBNull(dr.GetOrdinal("BrandName")), String.Empty, dr.GetString(dr.GetOrdinal("BrandName")))
                            Me.BrandNameEng = If(dr.IsDBNull(dr.GetOrdinal("BrandNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("BrandNameEng")))
                            ' The column comes back boxed as Object and is cast to Byte(); a NULL
                            ' gives the same empty array the constructor uses.
                            Me.BrandImage = If(dr.IsDBNull(dr.GetOrdinal("BrandImage")), New Byte() {}, TryCast(dr("BrandImage"), Byte()))
                            Me.IsShowScreen = If(dr.IsDBNull(dr.GetOrdinal("IsShowScreen")), String.Empty, dr.GetString(dr.GetOrdinal("IsShowScreen")))
                            ' GetInt32 expects an int column; any other numeric type throws
                            ' instead of being converted.
                            Me.ListNo = If(dr.IsDBNull(dr.GetOrdinal("ListNo")), 0, dr.GetInt32(dr.GetOrdinal("ListNo")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' The 1900 fallback matches the constructor default, so a NULL date
                            ' reads the same as an unset one.
                            Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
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
    ''' Save a new or existing CMProductBrand
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Save() As Boolean
        ' A successful insert clears IsNew, so calling Save again on a new object runs
        ' Update.
        If Me.IsNew Then
            ' IsNew is cleared only after a successful insert, so a failed Save leaves it True and
            ' a retry inserts again.
            Dim inserted As Boolean = Me.Insert()
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Me.Update()
        End If
    End Function

    ''' <summary>
    ''' Private, so new rows go in only through Save, whereas Update is public and can be called
    ''' directly whatever IsNew holds.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMAddCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    ' BrandID is sent as it is and never turned into NULL; the caller supplies it,
                    ' for example from the derived class's NewID.
                    cmd.Parameters.AddWithValue("@BrandID", _BrandID)
                    ' A whitespace-only string such as "  " is stored as NULL, while a non-blank
                    ' string is sent untrimmed, so " ABC " keeps its spaces.
                    cmd.Parameters.AddWithValue("@BrandCode", SetNullValue(String.IsNullOrWhiteSpace(_BrandCode), _BrandCode))
                    cmd.Parameters.AddWithValue("@BrandName", SetNullValue(String.IsNullOrWhiteSpace(_BrandName), _BrandName))
                    cmd.Parameters.AddWithValue("@BrandNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BrandNameEng), _BrandNameEng))
                    ' The type is given explicitly so a byte array and DBNull both bind as an
                    ' image parameter; the constructor's empty array is stored as NULL and comes
                    ' back from Load as an empty array.
                    cmd.Parameters.Add("@BrandImage", SqlDbType.Image).Value = If(_BrandImage IsNot Nothing AndAlso _BrandImage.Length > 0, _BrandImage, DBNull.Value)
                    cmd.Parameters.AddWithValue("@IsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(_IsShowScreen), _IsShowScreen))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' Whatever DatabaseUtilities.DateIsNullOrEmpty reports for the date decides
                    ' whether NULL or the date itself is sent.
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    ' The affected-row count is ignored; the True below only means that nothing
                    ' threw.
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            Return True
        Catch ex As Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every column is sent, CreateBy and CreateDate included, so the stored values are replaced by
    ''' whatever the object holds; loading the record first keeps them as they were.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMUpdateCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", _BrandID)
                    cmd.Parameters.AddWithValue("@BrandCode", SetNullValue(String.IsNullOrWhiteSpace(_BrandCode), _BrandCode))
                    cmd.Parameters.AddWithValue("@BrandName", SetNullValue(String.IsNullOrWhiteSpace(_BrandName), _BrandName))
                    cmd.Parameters.AddWithValue("@BrandNameEng", SetNullValue(String.IsNullOrWhiteSpace(_BrandNameEng), _BrandNameEng))
                    cmd.Parameters.Add("@BrandImage", SqlDbType.Image).Value = If(_BrandImage IsNot Nothing AndAlso _BrandImage.Length > 0, _BrandImage, DBNull.Value)
                    cmd.Parameters.AddWithValue("@IsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(_IsShowScreen), _IsShowScreen))
                    cmd.Parameters.AddWithValue("@ListNo", _ListNo)
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

                    ' The row count is ignored here too, so an unknown BrandID still returns True
                    ' unless the procedure itself raises an error.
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
    ''' Delete CMProductBrand, specified by the BrandID
    ''' </summary>
    ''' <param name="BrandID">string</param>
    ''' <remarks></remarks>
    Public Shared Sub Remove(BrandID As String)
        ' Errors are logged and rethrown, so the caller can see a failed delete.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()
                Using cmd As New SqlCommand("CMDeleteCMProductBrand", cn)
                    cmd.CommandType = System.Data.CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@BrandID", BrandID)

                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both arguments are evaluated before the call, and the result is Object so AddWithValue takes
    ''' its parameter type from the real value, or from DBNull when the flag is True.
    ''' </summary>
    Private Function SetNullValue(isNullValue As Boolean, value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

End Class
