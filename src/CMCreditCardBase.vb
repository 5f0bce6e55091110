' Maps one row of the credit card type master onto a plain object and moves it to and from SQL
' Server through stored procedures. Callers either fill a new object and call Save, or call Load
' with a CardID first and then change and save it. Save uses the IsNew flag to route to Insert or
' Update. Both write every field, turning blank strings, an empty image and a zero fee rate into
' DBNull. The shared members Existe, GetAllCMCreditCard and Remove work by CardID alone and need
' no instance.
Imports System.Text
Imports Microsoft.Data.SqlClient
Imports System.Data
Imports log4net

''' <summary>
''' Base class for one row of the card type master. Every database call goes through a stored
''' procedure on its own connection. Failures are logged. Existe, Load and Remove then rethrow
''' them; the others swallow them, so their callers only see False or Nothing.
''' </summary>
Public MustInherit Class CMCreditCardBase

#Region "Class Member Declarations"
    ''' <summary>
    ''' Backing fields for the properties. Insert and Update read these fields directly rather than
    ''' the properties, so a subclass that overrides nothing still saves exactly what was last
    ''' assigned.
    ''' </summary>
    Private _CardID, _CardCode, _CardName, _CardNameEng As String
    Private _CardImage As Byte()
    Private _FeeRate As Decimal
    Private _Remark, _CreateBy As String
    Private _CreateDate As Date
    Private _ModifyBy As String
    Private _ModifyDate As Date
    ''' <summary>
    ''' Read only by Save to pick Insert or Update. The class itself sets it only in the constructor
    ''' and after a successful insert.
    ''' </summary>
    Private _IsNew As Boolean
#End Region

    ''' <summary>
    ''' One logger is shared by every instance and subclass. All catch blocks log the method name
    ''' with the exception.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMCreditCardBase))

#Region "Constructors"
    ''' <summary>
    ''' A default object holds empty strings, an empty image and a zero fee rate. Insert and Update
    ''' send all of these as DBNull, so saving an untouched object writes NULLs everywhere except
    ''' CardID and the two dates.
    ''' </summary>
    Public Sub New()
        CardID = String.Empty
        CardCode = String.Empty
        CardName = String.Empty
        CardNameEng = String.Empty
        CardImage = New Byte() {}
        FeeRate = 0D
        Remark = String.Empty
        CreateBy = String.Empty
        ' 1 January 1900 is the same placeholder Load assigns when a date column is NULL, so
        ' loaded and fresh objects look alike.
        CreateDate = New DateTime(1900, 1, 1)
        ModifyBy = String.Empty
        ModifyDate = New DateTime(1900, 1, 1)
        ' With IsNew False, Save on a freshly built object runs Update, not Insert. Callers adding
        ' a row must set IsNew to True first.
        IsNew = False
    End Sub
#End Region

#Region "Public Properties"
    Public Property CardID() As String
        Get
            Return _CardID
        End Get
        Set(ByVal value As String)
            _CardID = value
        End Set
    End Property

    Public Property CardCode() As String
        Get
            Return _CardCode
        End Get
        Set(ByVal value As String)
            _CardCode = value
        End Set
    End Property

    Public Property CardName() As String
        Get
            Return _CardName
        End Get
        Set(ByVal value As String)
            _CardName = value
        End Set
    End Property

    Public Property CardNameEng() As String
        Get
            Return _CardNameEng
        End Get
        Set(ByVal value As String)
            _CardNameEng = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter hand over the same array reference without copying, so changing the
    ''' returned bytes changes what the next Save writes.
    ''' </summary>
    Public Property CardImage() As Byte()
        Get
            Return _CardImage
        End Get
        Set(ByVal value As Byte())
            _CardImage = value
        End Set
    End Property


    ''' <summary>
    ''' A value of exactly 0D is written as NULL by Insert and Update. For example, 0.00 is sent as
    ''' DBNull while 0.01 is sent as 0.01.
    ''' </summary>
    Public Property FeeRate() As Decimal
        Get
            Return _FeeRate
        End Get
        Set(ByVal value As Decimal)
            _FeeRate = value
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

#End Region

#Region "Public Methods"
    Public Shared Function Existe(ByVal CardID As String) As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()
                Using cmd As New SqlCommand("CMExistsCMCreditCard", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    ' AddWithValue infers the SQL type from the .NET value, so a String CardID
                    ' goes out as NVarChar.
                    cmd.Parameters.AddWithValue("@CardID", CardID)

                    ' This returns False when no row matches. A failed query is logged and
                    ' rethrown, so a caller can tell "absent" from "error".
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("Existe", ex)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first result set of the procedure, keyed on CardID so callers can use Rows.Find.
    ''' Any failure, including a failed connection, is logged and reported only as Nothing.
    ''' </summary>
    Public Shared Function GetAllCMCreditCard() As DataTable
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)

                conn.Open()

                Using cmd As New SqlCommand("CMGetAllCMCreditCard", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using

                    Dim dt As DataTable = ds.Tables(0)
                    ' Setting the key requires unique CardID values. If the result holds a
                    ' duplicate CardID, this throws, and the caller gets Nothing instead of a
                    ' table.
                    dt.PrimaryKey = New DataColumn() {dt.Columns("CardID")}

                    Return dt
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("GetAllCMCreditCard", ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fills this instance from the procedure's first row. Being Overridable, a subclass can extend
    ''' it, for example by calling the base and reading more state.
    ''' </summary>
    Public Overridable Sub Load(ByVal CardID As String)
        Try

            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMGetCMCreditCard", conn)
                    cmd.CommandType = CommandType.StoredProcedure

                    cmd.Parameters.AddWithValue("@CardID", CardID)


                    ' If no row matches, every property keeps its previous value and IsNew is
                    ' not touched. A failed load is logged and rethrown.
                    Using reader As SqlDataReader = cmd.ExecuteReader()
                        ' Read is called once, so any later rows the procedure returns are
                        ' ignored.
                        If reader.Read() Then
                            ' CardID is read without a DBNull check, so the procedure must
                            ' return it non-null. Otherwise the exception is logged and
                            ' rethrown before any property changes (this is the first one).
                            Me.CardID = reader.GetString(reader.GetOrdinal("CardID"))
                            Me.CardCode = If(reader.IsDBNull(reader.GetOrdinal("CardCode")), String.Empty, reader.GetString(reader.GetOrdinal("CardCode")))
                            Me.CardName = If(reader.IsDBNull(reader.GetOrdinal("CardName")), String.Empty, reader.GetString(reader.GetOrdinal("CardName")))
                            Me.CardNameEng = If(reader.IsDBNull(reader.GetOrdinal("CardNameEng")), String.Empty, reader.GetString(reader.GetOrdinal("CardNameEng")))
                            ' TryCast yields Nothing if the column value is not a byte array, so
                            ' CardImage can end up Nothing here. Insert and Update treat Nothing
                            ' the same as an empty array.
                            Me.CardImage = If(reader.IsDBNull(reader.GetOrdinal("CardImage")), New Byte() {}, TryCast(reader("CardImage"), Byte()))
                            ' GetDecimal needs the column to come back as a SQL decimal or money
                            ' type. Any other type throws InvalidCastException, which is logged
                            ' and rethrown.
                            Me.FeeRate = If(reader.IsDBNull(reader.GetOrdinal("FeeRate")), 0D, reader.GetDecimal(reader.GetOrdinal("FeeRate")))
                            Me.Remark = If(reader.IsDBNull(reader.GetOrdinal("Remark")), String.Empty, reader.GetString(reader.GetOrdinal("Remark")))
                            Me.CreateBy = If(reader.IsDBNull(reader.GetOrdinal("CreateBy")), String.Empty, reader.GetString(reader.GetOrdinal("CreateBy")))
                            ' Day and month are both 01, so either order in the current culture
                            ' parses to 1 January 1900, matching the constructor default.
                            Me.CreateDate = If(reader.IsDBNull(reader.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("CreateDate")))
                            Me.ModifyBy = If(reader.IsDBNull(reader.GetOrdinal("ModifyBy")), String.Empty, reader.GetString(reader.GetOrdinal("ModifyBy")))
                            Me.ModifyDate = If(reader.IsDBNull(reader.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), reader.GetDateTime(reader.GetOrdinal("ModifyDate")))
                        End If

                    End Using
                End Using
            End Using

        Catch ex As Exception
            log.[Error]("Load", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' IsNew alone decides between insert and update. Save clears IsNew after a successful insert.
    ''' </summary>
    Public Function Save() As Boolean
        ' Routes on IsNew alone and never checks the database with Existe. Inserting a CardID that
        ' already exists reaches the procedure and fails or succeeds there.
        If Me.IsNew Then
            Dim inserted As Boolean = Insert()
            ' On a failed insert, IsNew stays True, so calling Save again retries the insert
            ' rather than switching to Update.
            If inserted Then Me.IsNew = False
            Return inserted
        Else
            Return Update()
        End If
    End Function

    ''' <summary>
    ''' Private, so inserts only happen through Save, which keeps IsNew consistent. It returns True
    ''' when no exception occurs; the procedure's result is not inspected.
    ''' </summary>
    Private Function Insert() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMAddCMCreditCard", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    ' CardID is passed as is, with no blank-to-NULL mapping, unlike every other
                    ' string column.
                    cmd.Parameters.AddWithValue("@CardID", Me._CardID)
                    cmd.Parameters.AddWithValue("@CardCode", SetNullValue(String.IsNullOrWhiteSpace(Me._CardCode), Me._CardCode))
                    cmd.Parameters.AddWithValue("@CardName", SetNullValue(String.IsNullOrWhiteSpace(Me._CardName), Me._CardName))
                    cmd.Parameters.AddWithValue("@CardNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._CardNameEng), Me._CardNameEng))
                    ' The parameter type is set explicitly to Image because the value may be
                    ' DBNull, which AddWithValue could not type. A Nothing or zero-length array
                    ' goes out as DBNull.
                    cmd.Parameters.Add("@CardImage", SqlDbType.Image).Value = If((Me._CardImage IsNot Nothing AndAlso Me._CardImage.Length <> 0), CObj(Me._CardImage), DBNull.Value)
                    cmd.Parameters.AddWithValue("@FeeRate", SetNullValue(Me._FeeRate = 0D, Me._FeeRate))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    ' Whether a date counts as empty, and so is sent as NULL, is decided by
                    ' DatabaseUtilities.DateIsNullOrEmpty.
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    ' The affected-row count is discarded; success means only that no exception
                    ' occurred.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            log.[Error]("Insert", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Public, so callers can bypass Save and IsNew. It builds the same parameter set with the same
    ''' NULL mapping as Insert.
    ''' </summary>
    Public Function Update() As Boolean
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMUpdateCMCreditCard", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CardID", Me._CardID)
                    cmd.Parameters.AddWithValue("@CardCode", SetNullValue(String.IsNullOrWhiteSpace(Me._CardCode), Me._CardCode))
                    cmd.Parameters.AddWithValue("@CardName", SetNullValue(String.IsNullOrWhiteSpace(Me._CardName), Me._CardName))
                    cmd.Parameters.AddWithValue("@CardNameEng", SetNullValue(String.IsNullOrWhiteSpace(Me._CardNameEng), Me._CardNameEng))
                    cmd.Parameters.Add("@CardImage", SqlDbType.Image).Value = If((Me._CardImage IsNot Nothing AndAlso Me._CardImage.Length <> 0), CObj(Me._CardImage), DBNull.Value)
                    cmd.Parameters.AddWithValue("@FeeRate", SetNullValue(Me._FeeRate = 0D, Me._FeeRate))
                    cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
                    cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
                    cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
                    cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' This is True even when no row has this CardID, because the row count from
            ' ExecuteNonQuery is not checked.
            Return True
        Catch ex As Exception
            log.[Error]("Update", ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' This reports nothing back. Errors are logged and rethrown, but deleting a CardID that does
    ''' not exist gives no signal.
    ''' </summary>
    Public Shared Sub Remove(ByVal CardID As String)
        ' Unlike Insert and Update, failures here propagate to the caller after being logged.
        Try
            Using conn As New SqlConnection(DatabaseUtilities.ConnectionString)
                conn.Open()

                Using cmd As New SqlCommand("CMDeleteCMCreditCard", conn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@CardID", CardID)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            log.[Error]("Remove", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns DBNull.Value when the flag is True and the value unchanged otherwise. For example,
    ''' (True, "x") gives DBNull, while (False, "Visa") gives "Visa". It uses no instance state.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        Return If(isNullValue, DBNull.Value, value)
    End Function
#End Region
End Class
