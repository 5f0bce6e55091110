' Maps one membership-type row between a SQL Server table and an object, through stored procedures
' for exists, list, load, insert, update and delete. Load copies columns into the properties and
' turns database NULLs into empty strings, zero or 1/1/1900. Insert and Update send the properties
' back and turn blank strings and zero numbers into NULL. Save chooses between Insert and Update
' from IsNew, which is set only by the constructor, the property setter and a successful Save.
' Existe, GetAllCMMemberType and Remove are shared and touch no instance state.
Imports Microsoft.Data.SqlClient
Imports System.Data

''' <summary>
''' Base class for one membership-type row. Every database call opens its own connection and
''' runs a stored procedure. Failures are logged; Existe, Load and Remove then rethrow them,
''' and the other calls return False or Nothing.
''' </summary>
Public MustInherit Class CMMemberTypeBase

#Region " Private Members "

    Private _TypeID As String
    Private _TypeCode As String
    Private _TypeName As String
    Private _TypeNameEng As String
    Private _PrivilegesType As String
    Private _PriceLevel As Integer
    Private _DiscountRegular As Decimal
    Private _DiscountBirthMonth As Decimal
    Private _DiscountBirthday As Decimal
    Private _IsCollectPoints As String
    Private _Remark As String
    Private _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date
    ''' <summary>
    ''' Shared by every instance and by derived classes; because it is keyed on this base type,
    ''' entries written by subclasses also appear under this class's logger name.
    ''' </summary>
    Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(CMMemberTypeBase))
    ''' <summary>
    ''' Only Save reads this flag; it has no column of its own and is never sent to a procedure.
    ''' </summary>
    Private _IsNew As Boolean

#End Region '" Private Members "

#Region " Public Properties "

    Public Property TypeID() As String
        Get
            Return _TypeID
        End Get
        Set(ByVal value As String)
            _TypeID = value
        End Set
    End Property

    Public Property TypeCode() As String
        Get
            Return _TypeCode
        End Get
        Set(ByVal value As String)
            _TypeCode = value
        End Set
    End Property

    Public Property TypeName() As String
        Get
            Return _TypeName
        End Get
        Set(ByVal value As String)
            _TypeName = value
        End Set
    End Property

    Public Property TypeNameEng() As String
        Get
            Return _TypeNameEng
        End Get
        Set(ByVal value As String)
            _TypeNameEng = value
        End Set
    End Property

    Public Property PrivilegesType() As String
        Get
            Return _PrivilegesType
        End Get
        Set(ByVal value As String)
            _PrivilegesType = value
        End Set
    End Property

    Public Property PriceLevel() As Integer
        Get
            Return _PriceLevel
        End Get
        Set(ByVal value As Integer)
            _PriceLevel = value
        End Set
    End Property

    Public Property DiscountRegular() As Decimal
        Get
            Return _DiscountRegular
        End Get
        Set(ByVal value As Decimal)
            _DiscountRegular = value
        End Set
    End Property

    Public Property DiscountBirthMonth() As Decimal
        Get
            Return _DiscountBirthMonth
        End Get
        Set(ByVal value As Decimal)
            _DiscountBirthMonth = value
        End Set
    End Property

    Public Property DiscountBirthday() As Decimal
        Get
            Return _DiscountBirthday
        End Get
        Set(ByVal value As Decimal)
            _DiscountBirthday = value
        End Set
    End Property

    Public Property IsCollectPoints() As String
        Get
            Return _IsCollectPoints
        End Get
        Set(ByVal value As String)
            _IsCollectPoints = value
        End Set
    End Property

    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property

    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal value As String)
            _CreateBy = value
        End Set
    End Property

    Public Property CreateDate() As Date
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As Date)
            _CreateDate = value
        End Set
    End Property

    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal value As String)
            _ModifyBy = value
        End Set
    End Property

    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get
        Set(ByVal value As Date)
            _ModifyDate = value
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return _IsNew
        End Get
        Set(ByVal value As Boolean)
            _IsNew = value
        End Set
    End Property

#End Region '" Public Properties "

#Region " Constructors "

    ''' <summary>
    ''' These defaults match what Load writes for NULL columns, so a new object and one loaded from
    ''' a row of NULLs differ only in TypeID; Insert and Update send the blank strings and zero
    ''' numbers set here as NULL.
    ''' </summary>
    Public Sub New()
        TypeID = String.Empty
        TypeCode = String.Empty
        TypeName = String.Empty
        TypeNameEng = String.Empty
        PrivilegesType = String.Empty
        PriceLevel = 0
        DiscountRegular = 0
        DiscountBirthMonth = 0
        DiscountBirthday = 0
        IsCollectPoints = String.Empty
        Remark = String.Empty
        CreateBy = String.Empty
        CreateDate = #1/1/1900#
        ModifyBy = String.Empty
        ModifyDate = #1/1/1900#
        ' False by default, so a caller building a new row must set IsNew to True before Save, or
        ' Save runs the update procedure instead of the insert.
        IsNew = False

    End Sub '" New "

#End Region '" Constructors "

#Region " Shared Methods "

    ''' <summary>
    ''' Returns True only when the procedure's scalar is greater than zero. A null result
    ''' converts to 0 and gives False. Any error is logged and rethrown, so False means the row
    ''' is absent.
    ''' </summary>
    Public Shared Function Existe(ByVal TypeID As String) As Boolean
        ' The Using blocks dispose the command and connection even when ExecuteScalar throws,
        ' before the Catch logs and rethrows.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMExistsCMMemberType", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    ' AddWithValue infers the parameter type from the .NET String, so TypeID is
                    ' sent as nvarchar.
                    cm.Parameters.AddWithValue("@TypeID", TypeID)

                    ' Convert.ToInt32 accepts any numeric scalar the procedure returns: a count of
                    ' 3 gives True, a count of 0 gives False.
                    Return (Convert.ToInt32(cm.ExecuteScalar()) > 0)
                End Using
            End Using
        Catch ex As System.Exception
            log.Error("Existe", ex)
            Throw
        End Try
    End Function '" Existe "

    ''' <summary>
    ''' Returns the procedure's first result set as a table keyed on TypeID, so callers can look
    ''' rows up with Rows.Find; on any error the caller gets Nothing, not an exception.
    ''' </summary>
    Public Shared Function GetAllCMMemberType() As DataTable
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMGetAllCMMemberType", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    ' Fill runs the command on the connection that is already open and leaves it
                    ' open, so the Using block is what closes it.
                    Dim ds As New DataSet()
                    Using da As New SqlDataAdapter(cm)
                        da.Fill(ds)
                    End Using
                    ' Tables(0) throws when the procedure returns no result set, and the Catch
                    ' turns that into Nothing.
                    Dim dt As DataTable = ds.Tables(0)
                    ' Setting the key fails if the TypeID column is missing or any TypeID repeats
                    ' or is NULL, and that failure also ends in the Catch with a Nothing result.
                    dt.PrimaryKey = New System.Data.DataColumn() {dt.Columns("TypeID")}
                    Return dt
                End Using
            End Using
        Catch ex As System.Exception
            log.Error("GetAllCMMemberType", ex)
            Return Nothing
        End Try
    End Function '" GetAllCMMemberType "

    ''' <summary>
    ''' Fills this object from the row with the given TypeID. If no row comes back, the
    ''' properties keep their earlier values; an error is logged and rethrown, so the caller can
    ''' tell not-found from failure. IsNew is left unchanged.
    ''' </summary>
    Public Overridable Sub Load(ByVal TypeID As String)

        ' Columns are found by name through GetOrdinal, so the procedure may return them in any
        ' order, but each typed getter needs the matching SQL type: PriceLevel must be int and the
        ' discounts decimal, or GetInt32 and GetDecimal throw InvalidCastException.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMGetCMMemberType", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    cm.Parameters.AddWithValue("@TypeID", TypeID)

                    ' The reader is disposed even when a getter throws partway through the row,
                    ' and properties already assigned before that point keep their new values.
                    Using dr As SqlDataReader = cm.ExecuteReader()

                        ' Only the first row is read; any further rows returned by the procedure
                        ' are ignored.
                        If dr.Read() Then
                            ' TypeID is read without a DBNull check, so the procedure must return
                            ' it non-null; a NULL here throws and is logged and rethrown.
                            Me.TypeID = dr.GetString(dr.GetOrdinal("TypeID"))
                            Me.TypeCode = If(dr.IsDBNull(dr.GetOrdinal("TypeCode")), String.Empty, dr.GetString(dr.GetOrdinal("TypeCode")))
                            Me.TypeName = If(dr.IsDBNull(dr.GetOrdinal("TypeName")), String.Empty, dr.GetString(dr.GetOrdinal("TypeName")))
                            Me.TypeNameEng = If(dr.IsDBNull(dr.GetOrdinal("TypeNameEng")), String.Empty, dr.GetString(dr.GetOrdinal("TypeNameEng")))
                            Me.PrivilegesType = If(dr.IsDBNull(dr.GetOrdinal("PrivilegesType")), String.Empty, dr.GetString(dr.GetOrdinal("PrivilegesType")))
                            Me.PriceLevel = If(dr.IsDBNull(dr.GetOrdinal("PriceLevel")), 0, dr.GetInt32(dr.GetOrdinal("PriceLevel")))
                            Me.DiscountRegular = If(dr.IsDBNull(dr.GetOrdinal("DiscountRegular")), 0, dr.GetDecimal(dr.GetOrdinal("DiscountRegular")))
                            Me.DiscountBirthMonth = If(dr.IsDBNull(dr.GetOrdinal("DiscountBirthMonth")), 0, dr.GetDecimal(dr.GetOrdinal("DiscountBirthMonth")))
                            Me.DiscountBirthday = If(dr.IsDBNull(dr.GetOrdinal("DiscountBirthday")), 0, dr.GetDecimal(dr.GetOrdinal("DiscountBirthday")))
                            Me.IsCollectPoints = If(dr.IsDBNull(dr.GetOrdinal("IsCollectPoints")), String.Empty, dr.GetString(dr.GetOrdinal("IsCollectPoints")))
                            Me.Remark = If(dr.IsDBNull(dr.GetOrdinal("Remark")), String.Empty, dr.GetString(dr.GetOrdinal("Remark")))
                            Me.CreateBy = If(dr.IsDBNull(dr.GetOrdinal("CreateBy")), String.Empty, dr.GetString(dr.GetOrdinal("CreateBy")))
                            ' A NULL date becomes 1/1/1900, the same value the constructor sets,
                            ' so callers see one placeholder for an unset date.
                            Me.CreateDate = If(dr.IsDBNull(dr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")), String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))

                        End If

                    End Using
                End Using
            End Using
        Catch ex As System.Exception
            log.Error("Load", ex)
            Throw
        End Try
    End Sub '" Load "

#End Region '" Shared Methods "

#Region " Public Methods "

    ''' <summary>
    ''' IsNew alone chooses the procedure. A successful insert clears it, so a later Save on
    ''' the same object runs the update procedure.
    ''' </summary>
    Public Function Save() As Boolean
        ' If Insert fails it returns False and IsNew stays True, so calling Save again retries the
        ' insert rather than running an update.
        If IsNew Then
            Dim inserted As Boolean = Insert()
            If inserted Then IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function '" Save "

    ''' <summary>
    ''' Sends every property as a parameter and reports True once ExecuteNonQuery returns without
    ''' throwing; the affected row count is not checked, and any error is logged and gives False.
    ''' </summary>
    Private Function Insert() As Boolean

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMAddCMMemberType", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    ' TypeID is passed as it stands with no blank-to-NULL mapping; every other
                    ' column goes through SetNullValue.
                    cm.Parameters.AddWithValue("@TypeID", _TypeID)
                    cm.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    cm.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    cm.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
                    cm.Parameters.AddWithValue("@PrivilegesType", SetNullValue(String.IsNullOrWhiteSpace(_PrivilegesType), _PrivilegesType))
                    ' Zero counts as no value: PriceLevel 0 is sent as NULL and PriceLevel 2 as 2,
                    ' and Load reads the NULL back as 0.
                    cm.Parameters.AddWithValue("@PriceLevel", SetNullValue(_PriceLevel = 0, _PriceLevel))
                    ' A discount of 0 is stored as NULL and 12.5 as 12.5, so an explicit zero
                    ' discount cannot be written as a number through this class.
                    cm.Parameters.AddWithValue("@DiscountRegular", SetNullValue(_DiscountRegular = 0, _DiscountRegular))
                    cm.Parameters.AddWithValue("@DiscountBirthMonth", SetNullValue(_DiscountBirthMonth = 0, _DiscountBirthMonth))
                    cm.Parameters.AddWithValue("@DiscountBirthday", SetNullValue(_DiscountBirthday = 0, _DiscountBirthday))
                    cm.Parameters.AddWithValue("@IsCollectPoints", SetNullValue(String.IsNullOrWhiteSpace(_IsCollectPoints), _IsCollectPoints))
                    cm.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cm.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    ' Dates pass through DatabaseUtilities.DateIsNullOrEmpty, and whatever it
                    ' reports as empty is sent as NULL.
                    cm.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cm.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cm.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cm.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As System.Exception
            log.Error("Insert", ex)
            Return False
        End Try
    End Function '" Insert "

    ''' <summary>
    ''' Sends the same parameters as Insert, keyed by TypeID, and returns True whenever the call
    ''' completes; the changed-row count is discarded, so True does not show that a row with that
    ''' TypeID existed. Being public, it can be called directly without regard to IsNew.
    ''' </summary>
    Public Function Update() As Boolean

        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMUpdateCMMemberType", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    ' TypeID selects the row and is not blank-mapped; the other parameters follow
                    ' Insert's NULL rules, so setting a string property to whitespace sends NULL
                    ' for that column.
                    cm.Parameters.AddWithValue("@TypeID", _TypeID)
                    cm.Parameters.AddWithValue("@TypeCode", SetNullValue(String.IsNullOrWhiteSpace(_TypeCode), _TypeCode))
                    cm.Parameters.AddWithValue("@TypeName", SetNullValue(String.IsNullOrWhiteSpace(_TypeName), _TypeName))
                    cm.Parameters.AddWithValue("@TypeNameEng", SetNullValue(String.IsNullOrWhiteSpace(_TypeNameEng), _TypeNameEng))
                    cm.Parameters.AddWithValue("@PrivilegesType", SetNullValue(String.IsNullOrWhiteSpace(_PrivilegesType), _PrivilegesType))
                    cm.Parameters.AddWithValue("@PriceLevel", SetNullValue(_PriceLevel = 0, _PriceLevel))
                    cm.Parameters.AddWithValue("@DiscountRegular", SetNullValue(_DiscountRegular = 0, _DiscountRegular))
                    cm.Parameters.AddWithValue("@DiscountBirthMonth", SetNullValue(_DiscountBirthMonth = 0, _DiscountBirthMonth))
                    cm.Parameters.AddWithValue("@DiscountBirthday", SetNullValue(_DiscountBirthday = 0, _DiscountBirthday))
                    cm.Parameters.AddWithValue("@IsCollectPoints", SetNullValue(String.IsNullOrWhiteSpace(_IsCollectPoints), _IsCollectPoints))
                    cm.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
                    cm.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
                    cm.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
                    cm.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
                    cm.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))
                    cm.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As System.Exception
            log.Error("Update", ex)
            Return False
        End Try
    End Function '" Update "

    ''' <summary>
    ''' Errors are logged and rethrown. The caller still gets no signal whether anything was
    ''' deleted.
    ''' </summary>
    Public Shared Sub Remove(ByVal TypeID As String)
        ' Shared, so it deletes by key without loading an object; an instance already holding that
        ' TypeID keeps its values and IsNew, and a later Save on it would run the update
        ' procedure.
        Try
            Using cn As New SqlConnection(DatabaseUtilities.ConnectionString)
                cn.Open()

                Using cm As New SqlCommand("CMDeleteCMMemberType", cn)
                    cm.CommandType = CommandType.StoredProcedure

                    cm.Parameters.AddWithValue("@TypeID", TypeID)

                    cm.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As System.Exception
            log.Error("Remove", ex)
            Throw
        End Try
    End Sub '" Remove "

#End Region '" Public Methods "

#Region " Private Methods "

    ''' <summary>
    ''' Turns the caller's emptiness test into DBNull.Value, which SqlClient sends as SQL NULL; a
    ''' parameter whose value is Nothing would not be sent at all, and the procedure would report it
    ''' as not supplied.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        If isNullValue Then
            Return DBNull.Value
        Else
            Return value
        End If
    End Function

#End Region '" Private Methods "


End Class '" CMMemberTypeBase "
