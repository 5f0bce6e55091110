' Maps one product-group row to an object and moves it to and from SQL Server through stored
' procedures, one procedure per operation. Each database method opens its own connection from
' DatabaseUtilities.ConnectionString and disposes it before returning, so no connection or
' transaction spans two calls. Load fills the properties from a reader. Save sends those same
' properties to Insert or Update, and blank strings, a zero ListNo and empty images become DBNull
' through SetNullValue. Existe, GetAllCMProductGroup and Remove are shared and work from an id
' alone.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Base for a product group row. IsNew decides whether Save inserts or updates. Every database
''' error is logged. Existe, Load and Remove then rethrow it, and the other methods return a default result.
''' </summary>
Public MustInherit Class CMProductGroupBase

#Region " Private Members "

  Private _GroupID As String
  Private _GroupCode As String
  Private _GroupName As String
  Private _GroupNameEng As String
  ''' <summary>
  ''' Never Nothing after construction or after Load of a NULL column, but Load stores Nothing when
  ''' the column holds a non-byte value; Insert and Update treat Nothing and an empty array alike.
  ''' </summary>
  Private _GroupImage As Byte()
  Private _IsShowScreen As String
  Private _ListNo As Integer
  Private _Remark As String
  Private _CreateBy As String
  Private _CreateDate As Date
  Private _ModifyBy As String
  Private _ModifyDate As Date
  ''' <summary>
  ''' Kept apart from the row data: Load never sets it, and only a successful Insert through Save
  ''' clears it.
  ''' </summary>
  Private _IsNew As Boolean

#End Region

#Region " Public Members "
  Public Property GroupID() As String
    Get
      Return _GroupID
    End Get
    Set(ByVal Value As String)
      _GroupID = Value
    End Set
  End Property
  Public Property GroupCode() As String
    Get
      Return _GroupCode
    End Get
    Set(ByVal Value As String)
      _GroupCode = Value
    End Set
  End Property
  Public Property GroupName() As String
    Get
      Return _GroupName
    End Get
    Set(ByVal Value As String)
      _GroupName = Value
    End Set
  End Property
  Public Property GroupNameEng() As String
    Get
      Return _GroupNameEng
    End Get
    Set(ByVal Value As String)
      _GroupNameEng = Value
    End Set
  End Property
  Public Property GroupImage() As Byte()
    Get
      Return _GroupImage
    End Get
    Set(ByVal Value As Byte())
      _GroupImage = Value
    End Set
  End Property
  Public Property IsShowScreen() As String
    Get
      Return _IsShowScreen
    End Get
    Set(ByVal Value As String)
      _IsShowScreen = Value
    End Set
  End Property
  Public Property ListNo() As Integer
    Get
      Return _ListNo
    End Get
    Set(ByVal Value As Integer)
      _ListNo = Value
    End Set
  End Property
  Public Property Remark() As String
    Get
      Return _Remark
    End Get
    Set(ByVal Value As String)
      _Remark = Value
    End Set
  End Property
  Public Property CreateBy() As String
    Get
      Return _CreateBy
    End Get
    Set(ByVal Value As String)
      _CreateBy = Value
    End Set
  End Property
  Public Property CreateDate() As Date
    Get
      Return _CreateDate
    End Get
    Set(ByVal Value As Date)
      _CreateDate = Value
    End Set
  End Property
  Public Property ModifyBy() As String
    Get
      Return _ModifyBy
    End Get
    Set(ByVal Value As String)
      _ModifyBy = Value
    End Set
  End Property
  Public Property ModifyDate() As Date
    Get
      Return _ModifyDate
    End Get
    Set(ByVal Value As Date)
      _ModifyDate = Value
    End Set
  End Property
  Public Property IsNew() As Boolean
    Get
      Return _IsNew
    End Get
    Set(ByVal Value As Boolean)
      _IsNew = Value
    End Set
  End Property

#End Region

#Region " Construction "
  ''' <summary>
  ''' Starts every string at String.Empty and the image at an empty array, so a fresh object exposes
  ''' no Nothing values; both dates get a fixed sentinel that Insert and Update pass to
  ''' DatabaseUtilities.DateIsNullOrEmpty.
  ''' </summary>
  Public Sub New()
    Me.GroupID = String.Empty
    Me.GroupCode = String.Empty
    Me.GroupName = String.Empty
    Me.GroupNameEng = String.Empty
    Me.GroupImage = New Byte() {}
    Me.IsShowScreen = String.Empty
    Me.ListNo = 0
    Me.Remark = String.Empty
    Me.CreateBy = String.Empty
    Me.CreateDate = #01/01/1900#
    Me.ModifyBy = String.Empty
    Me.ModifyDate = #01/01/1900#
    ' A new object is not marked new: calling Save without first setting IsNew to True runs
    ' Update, not Insert.
    Me.IsNew = False

  End Sub

#End Region

#Region " Methods "

#Region " Read Methods "

  ''' <summary>
  ''' One logger shared by all instances and named for this type; it is protected so derived classes
  ''' log under the same name.
  ''' </summary>
  Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(CMProductGroupBase))

#Region " Existe "

  ''' <summary>
  ''' True only when the procedure's scalar is above 0. No row gives Nothing, which converts to 0. A
  ''' DBNull scalar or any error is logged and rethrown, so a failure is not taken as
  ''' "does not exist".
  ''' </summary>
  Public Shared Function Existe(ByVal GroupID As String) As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMExistsCMProductGroup", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@GroupID", GroupID)
          ' ExecuteScalar reads only the first column of the first row; a count of 2 gives True, 0
          ' gives False.
          Return Convert.ToInt32(cmd.ExecuteScalar()) > 0

        End Using
      End Using

    Catch ex As Exception
      log.Error("Existe", ex)

      Throw

    End Try

  End Function

#End Region

#Region " GetAll "

  ''' <summary>
  ''' Returns the first result set keyed on GroupID, so callers can look rows up with Rows.Find; if
  ''' the procedure returns no result set, Tables(0) throws and the method logs and returns Nothing
  ''' rather than an empty table.
  ''' </summary>
  Public Shared Function GetAllCMProductGroup() As DataTable

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMGetAllCMProductGroup", con)
          cmd.CommandType = CommandType.StoredProcedure

          Dim ds As New DataSet
          Using da As New SqlDataAdapter(cmd)
            da.Fill(ds)

          End Using

          Dim dt As DataTable = ds.Tables(0)
          ' Setting the key checks the rows already filled, so duplicate or NULL GroupID values
          ' throw here and the method returns Nothing.
          dt.PrimaryKey = New DataColumn() {dt.Columns("GroupID")}

          Return dt

        End Using
      End Using

    Catch ex As Exception
      log.Error("GetAllCMProductGroup", ex)

      Return Nothing

    End Try

  End Function

#End Region

#Region " Load "

  ''' <summary>
  ''' If no row matches, the object keeps its previous values and the caller is not told. An error
  ''' is logged and rethrown. Load never changes IsNew.
  ''' </summary>
  Public Overridable Sub Load(ByVal GroupID As String)

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMGetCMProductGroup", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@GroupID", GroupID)

          Using rd = cmd.ExecuteReader()
            ' Only the first row is read; any further rows the procedure returns are ignored.
            If rd.Read() Then
              ' GroupID has no DBNull guard, so a NULL id throws InvalidCastException, which is
              ' logged and rethrown like any other error.
              Me.GroupID = CType(rd("GroupID"), String)
              Me.GroupCode = If(rd.IsDBNull(rd.GetOrdinal("GroupCode")), String.Empty, CType(rd("GroupCode"), String))
              Me.GroupName = If(rd.IsDBNull(rd.GetOrdinal("GroupName")), String.Empty, CType(rd("GroupName"), String))
              Me.GroupNameEng = If(rd.IsDBNull(rd.GetOrdinal("GroupNameEng")), String.Empty, CType(rd("GroupNameEng"), String))
              ' TryCast yields Nothing instead of throwing when the column holds something other
              ' than a byte array.
              Me.GroupImage = If(rd.IsDBNull(rd.GetOrdinal("GroupImage")), New Byte() {}, TryCast(rd("GroupImage"), Byte()))
              Me.IsShowScreen = If(rd.IsDBNull(rd.GetOrdinal("IsShowScreen")), String.Empty, CType(rd("IsShowScreen"), String))
              ' GetInt32 needs the column to be a SQL int; a column of another numeric type throws
              ' rather than converting.
              Me.ListNo = If(rd.IsDBNull(rd.GetOrdinal("ListNo")), 0, rd.GetInt32(rd.GetOrdinal("ListNo")))
              Me.Remark = If(rd.IsDBNull(rd.GetOrdinal("Remark")), String.Empty, CType(rd("Remark"), String))
              Me.CreateBy = If(rd.IsDBNull(rd.GetOrdinal("CreateBy")), String.Empty, CType(rd("CreateBy"), String))
              ' NULL dates fall back to the same sentinel the constructor uses, so loaded and
              ' fresh objects reach the DateIsNullOrEmpty check with the same value.
              Me.CreateDate = If(rd.IsDBNull(rd.GetOrdinal("CreateDate")), Date.Parse("01/01/1900"), rd.GetDateTime(rd.GetOrdinal("CreateDate")))
              Me.ModifyBy = If(rd.IsDBNull(rd.GetOrdinal("ModifyBy")), String.Empty, CType(rd("ModifyBy"), String))
              Me.ModifyDate = If(rd.IsDBNull(rd.GetOrdinal("ModifyDate")), Date.Parse("01/01/1900"), rd.GetDateTime(rd.GetOrdinal("ModifyDate")))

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

#End Region

#Region " Save "

  ''' <summary>
  ''' Insert and Update swallow their errors, so a False return is the only sign of failure. After a
  ''' failed insert IsNew stays True, and the next Save tries the insert again.
  ''' </summary>
  Public Function Save() As boolean

    If Me.IsNew Then
      Dim inserted As Boolean = Insert()
      If inserted Then Me.IsNew = False
      Return inserted
    Else
      return Update()
    End If

  End Function

#End Region

#Region " Create "

  ''' <summary>
  ''' Private, so inserts go through Save, the only place IsNew is cleared. True means
  ''' ExecuteNonQuery raised no exception; the affected-row count is not checked.
  ''' </summary>
  Private Function Insert() As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMAddCMProductGroup", con)
          cmd.CommandType = CommandType.StoredProcedure

          ' GroupID is sent as is, without the blank-to-DBNull mapping the other strings get, so
          ' an empty id reaches the procedure as an empty string.
          cmd.Parameters.AddWithValue("@GroupID", Me._GroupID)
          cmd.Parameters.AddWithValue("@GroupCode", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._GroupCode), Me._GroupCode))
          cmd.Parameters.AddWithValue("@GroupName", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._GroupName), Me._GroupName))
          cmd.Parameters.AddWithValue("@GroupNameEng", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._GroupNameEng), Me._GroupNameEng))
          ' Typed explicitly as Image instead of inferred by AddWithValue, so the parameter type
          ' is the same whether it carries bytes or DBNull; Nothing and a zero-length array both
          ' become DBNull.
          cmd.Parameters.Add("@GroupImage", SqlDbType.Image).Value = If(Me._GroupImage IsNot Nothing AndAlso Me._GroupImage.Length > 0, CObj(Me._GroupImage), DBNull.Value)
          cmd.Parameters.AddWithValue("@IsShowScreen", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._IsShowScreen), Me._IsShowScreen))
          ' A ListNo of 0 is stored as NULL, so 0 cannot be saved as a real value: ListNo 0 sends
          ' DBNull, ListNo 3 sends 3, and Load maps the NULL back to 0.
          cmd.Parameters.AddWithValue("@ListNo", Me.SetNullValue(Me._ListNo = 0, Me._ListNo))
          cmd.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
          cmd.Parameters.AddWithValue("@CreateBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
          ' The date goes as DBNull when DatabaseUtilities.DateIsNullOrEmpty reports it empty,
          ' otherwise as the stored value.
          cmd.Parameters.AddWithValue("@CreateDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
          cmd.Parameters.AddWithValue("@ModifyBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
          cmd.Parameters.AddWithValue("@ModifyDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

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

#Region " Update "

  ''' <summary>
  ''' Public, unlike Insert, so callers can call it directly. It sends the same parameters with the
  ''' same mappings as Insert, and it returns True whenever no exception occurs, even if no row has
  ''' the given GroupID.
  ''' </summary>
  Public Function Update() As Boolean

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMUpdateCMProductGroup", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@GroupID", Me._GroupID)
          cmd.Parameters.AddWithValue("@GroupCode", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._GroupCode), Me._GroupCode))
          cmd.Parameters.AddWithValue("@GroupName", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._GroupName), Me._GroupName))
          cmd.Parameters.AddWithValue("@GroupNameEng", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._GroupNameEng), Me._GroupNameEng))
          cmd.Parameters.Add("@GroupImage", SqlDbType.Image).Value = If(Me._GroupImage IsNot Nothing AndAlso Me._GroupImage.Length > 0, CObj(Me._GroupImage), DBNull.Value)
          cmd.Parameters.AddWithValue("@IsShowScreen", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._IsShowScreen), Me._IsShowScreen))
          cmd.Parameters.AddWithValue("@ListNo", Me.SetNullValue(Me._ListNo = 0, Me._ListNo))
          cmd.Parameters.AddWithValue("@Remark", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._Remark), Me._Remark))
          cmd.Parameters.AddWithValue("@CreateBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._CreateBy), Me._CreateBy))
          cmd.Parameters.AddWithValue("@CreateDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._CreateDate), Me._CreateDate))
          cmd.Parameters.AddWithValue("@ModifyBy", Me.SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
          cmd.Parameters.AddWithValue("@ModifyDate", Me.SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))

          cmd.ExecuteNonQuery()

        End Using
      End Using

      Return True

    Catch ex As Exception
      log.Error("Update", ex)

      Return False

    End Try

  End Function

#End Region

#Region " Delete "

  ''' <summary>
  ''' Errors are logged and rethrown, so the caller can tell when the delete failed.
  ''' </summary>
  Public Shared Sub Remove(ByVal GroupID As String)

    Try
      Using con As New SqlConnection(DatabaseUtilities.ConnectionString)
        con.Open()
        Using cmd As New SqlCommand("CMDeleteCMProductGroup", con)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@GroupID", GroupID)

          cmd.ExecuteNonQuery()

        End Using
      End Using

    Catch ex As Exception
      log.Error("Remove", ex)
      Throw

    End Try

  End Sub

#End Region

#Region " Add Methods "

  ''' <summary>
  ''' The caller works out the blank test for each type, so one helper serves strings, integers and
  ''' dates; (True, "x") returns DBNull.Value and (False, "x") returns "x".
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
    If isNullValue Then
      Return DBNull.Value
    Else
      Return value
    End If

  End Function

#End Region

#End Region

End Class
