' Holds one VAT transaction row in private fields behind public properties and moves it to and
' from the database through stored procedures keyed by TaxID. A caller either fills the properties
' or calls Load, sets IsNew, and then calls Save, which routes to Insert or Update. Both writers
' send every field, and SetNullValue turns blank strings and zero numbers into DBNull. Load reads
' NULLs back as those same blanks and zeros. Each database method opens and disposes its own
' connection, so nothing but the shared logger lives between calls.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Base for one VAT transaction row. Existe, Load and Remove log an error and rethrow it. The other
''' database calls log their error and return a default instead of throwing, so their callers
''' cannot tell a failure from an empty result.
''' </summary>
Public MustInherit Class VATTransBase
  ''' <summary>
  ''' TaxID is the key every procedure here is called with. Insert and Update send it as is, never
  ''' as NULL.
  ''' </summary>
  Private _TaxID As String
  Private _TaxCode As String
  ''' <summary>
  ''' Both the constructor and Load use 1 Jan 1900 when no date is known.
  ''' </summary>
  Private _TaxDate As Date
  ''' <summary>
  ''' Nothing assigned to an Int16 is 0, and the writers send 0 as NULL. A TaxYear of 0 is therefore
  ''' stored as NULL, not as 0.
  ''' </summary>
  Private _TaxYear As Int16
  Private _TaxMonth As Int16
  Private _TaxType As String
  Private _DocID As String
  Private _CustID As String
  Private _VendorID As String
  ''' <summary>
  ''' The same rule holds for the three Decimal amounts: VatBase = 0 goes to the database as NULL,
  ''' and a NULL comes back from Load as 0.
  ''' </summary>
  Private _VatBase As Decimal
  Private _VatRate As Decimal
  Private _VatAmt As Decimal
  Private _VatEffect As String
  Private _Remark As String
  ''' <summary>
  ''' ListNo is the one number sent without SetNullValue, so 0 is stored as 0.
  ''' </summary>
  Private _ListNo As Int16
  ''' <summary>
  ''' IsNew picks Insert or Update in Save. It starts False, so a new row needs IsNew = True before
  ''' Save.
  ''' </summary>
  Private _IsNew As Boolean
  ''' <summary>
  ''' Protected Shared gives one logger, named after VATTransBase, to this class and every subclass.
  ''' </summary>
  Protected Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(VATTransBase))

#Region " Public Properties "

  Public Property TaxID() As String
    Get
      Return _TaxID
    End Get
    Set(ByVal value As String)
      _TaxID = value
    End Set
  End Property

  Public Property TaxCode() As String
    Get
      Return _TaxCode
    End Get
    Set(ByVal value As String)
      _TaxCode = value
    End Set
  End Property

  Public Property TaxDate() As Date
    Get
      Return _TaxDate
    End Get
    Set(ByVal value As Date)
      _TaxDate = value
    End Set
  End Property

  Public Property TaxYear() As Int16
    Get
      Return _TaxYear
    End Get
    Set(ByVal value As Int16)
      _TaxYear = value
    End Set
  End Property

  Public Property TaxMonth() As Int16
    Get
      Return _TaxMonth
    End Get
    Set(ByVal value As Int16)
      _TaxMonth = value
    End Set
  End Property

  Public Property TaxType() As String
    Get
      Return _TaxType
    End Get
    Set(ByVal value As String)
      _TaxType = value
    End Set
  End Property

  Public Property DocID() As String
    Get
      Return _DocID
    End Get
    Set(ByVal value As String)
      _DocID = value
    End Set
  End Property

  Public Property CustID() As String
    Get
      Return _CustID
    End Get
    Set(ByVal value As String)
      _CustID = value
    End Set
  End Property

  Public Property VendorID() As String
    Get
      Return _VendorID
    End Get
    Set(ByVal value As String)
      _VendorID = value
    End Set
  End Property

  Public Property VatBase() As Decimal
    Get
      Return _VatBase
    End Get
    Set(ByVal value As Decimal)
      _VatBase = value
    End Set
  End Property

  Public Property VatRate() As Decimal
    Get
      Return _VatRate
    End Get
    Set(ByVal value As Decimal)
      _VatRate = value
    End Set
  End Property

  Public Property VatAmt() As Decimal
    Get
      Return _VatAmt
    End Get
    Set(ByVal value As Decimal)
      _VatAmt = value
    End Set
  End Property

  Public Property VatEffect() As String
    Get
      Return _VatEffect
    End Get
    Set(ByVal value As String)
      _VatEffect = value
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

  Public Property ListNo() As Int16
    Get
      Return _ListNo
    End Get
    Set(ByVal value As Int16)
      _ListNo = value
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

  ''' <summary>
  ''' Each field starts at the value the writers treat as empty: empty strings and zero numbers
  ''' become NULL on save. ListNo is the exception, since it is sent as 0.
  ''' </summary>
  Public Sub New()
    TaxID = String.Empty
    TaxCode = String.Empty
    TaxDate = New Date(1900, 1, 1)
    TaxYear = Nothing
    TaxMonth = Nothing
    TaxType = String.Empty
    DocID = String.Empty
    CustID = String.Empty
    VendorID = String.Empty
    VatBase = Nothing
    VatRate = Nothing
    VatAmt = Nothing
    VatEffect = String.Empty
    Remark = String.Empty
    ListNo = Nothing
    IsNew = False
  End Sub

  Public Shared Function Existe(TaxID As String) As Boolean

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("VATExistsVATTrans", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TaxID", TaxID)
          ' No row makes ExecuteScalar return Nothing, which Convert.ToInt32 turns into 0 and so
          ' False. A lookup that fails with an error is logged and rethrown.
          Existe = Convert.ToInt32(cmd.ExecuteScalar()) > 0
        End Using
      End Using
    Catch ex As Exception
      log.Error("Existe", ex)
      Throw
    End Try

  End Function

  ''' <summary>
  ''' Unlike ICAdjust, this method fills a DataSet and takes its first table. If the procedure
  ''' returns no result set, Tables(0) throws, and the method returns Nothing.
  ''' </summary>
  Public Shared Function GetAllVATTrans() As DataTable
    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("VATGetAllVATTrans", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          Dim ds As New DataSet
          Using da As New SqlDataAdapter(cmd)
            da.Fill(ds)
          End Using
          Dim dt As DataTable
          dt = ds.Tables(0)
          ' The TaxID key enables Rows.Find. Duplicate TaxIDs in the result make this line throw,
          ' which also ends in Nothing.
          dt.PrimaryKey = New DataColumn() {dt.Columns("TaxID")}
          GetAllVATTrans = dt
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllVATTrans", ex)
      GetAllVATTrans = Nothing
    End Try

  End Function

  ''' <summary>
  ''' When no row matches, the properties keep their earlier values. An error partway through
  ''' leaves the object partly filled and is rethrown. IsNew is never changed here.
  ''' </summary>
  Public Overridable Sub Load(TaxID As String)

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("VATGetVATTrans", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TaxID", TaxID)
          Using sdr As SqlDataReader = cmd.ExecuteReader()
            If sdr.Read() Then
              ' Me is needed because the TaxID parameter hides the property; without it, the value
              ' would go to the parameter. TaxID is read with no DBNull check, so a NULL key
              ' throws before any property changes.
              Me.TaxID = sdr.GetString(sdr.GetOrdinal("TaxID"))
              TaxCode = If(sdr.IsDBNull(sdr.GetOrdinal("TaxCode")), String.Empty, sdr.GetString(sdr.GetOrdinal("TaxCode")))
              ' "01/01/1900" parses to 1 Jan 1900 whether the culture reads day or month first,
              ' which matches the constructor default.
              TaxDate = If(sdr.IsDBNull(sdr.GetOrdinal("TaxDate")), Date.Parse("01/01/1900"), sdr.GetDateTime(sdr.GetOrdinal("TaxDate")))
              ' The If takes its type from GetInt16, so Nothing here becomes 0 rather than a null
              ' value. The column must be smallint, or GetInt16 throws.
              TaxYear = If(sdr.IsDBNull(sdr.GetOrdinal("TaxYear")), Nothing, sdr.GetInt16(sdr.GetOrdinal("TaxYear")))
              TaxMonth = If(sdr.IsDBNull(sdr.GetOrdinal("TaxMonth")), Nothing, sdr.GetInt16(sdr.GetOrdinal("TaxMonth")))
              TaxType = If(sdr.IsDBNull(sdr.GetOrdinal("TaxType")), String.Empty, sdr.GetString(sdr.GetOrdinal("TaxType")))
              DocID = If(sdr.IsDBNull(sdr.GetOrdinal("DocID")), String.Empty, sdr.GetString(sdr.GetOrdinal("DocID")))
              CustID = If(sdr.IsDBNull(sdr.GetOrdinal("CustID")), String.Empty, sdr.GetString(sdr.GetOrdinal("CustID")))
              VendorID = If(sdr.IsDBNull(sdr.GetOrdinal("VendorID")), String.Empty, sdr.GetString(sdr.GetOrdinal("VendorID")))
              ' A NULL amount loads as 0, and Insert or Update send 0 back as NULL. A NULL
              ' therefore round-trips unchanged, while a stored 0 would not.
              VatBase = If(sdr.IsDBNull(sdr.GetOrdinal("VatBase")), Nothing, sdr.GetDecimal(sdr.GetOrdinal("VatBase")))
              VatRate = If(sdr.IsDBNull(sdr.GetOrdinal("VatRate")), Nothing, sdr.GetDecimal(sdr.GetOrdinal("VatRate")))
              VatAmt = If(sdr.IsDBNull(sdr.GetOrdinal("VatAmt")), Nothing, sdr.GetDecimal(sdr.GetOrdinal("VatAmt")))
              VatEffect = If(sdr.IsDBNull(sdr.GetOrdinal("VatEffect")), String.Empty, sdr.GetString(sdr.GetOrdinal("VatEffect")))
              Remark = If(sdr.IsDBNull(sdr.GetOrdinal("Remark")), String.Empty, sdr.GetString(sdr.GetOrdinal("Remark")))
              ListNo = If(sdr.IsDBNull(sdr.GetOrdinal("ListNo")), Nothing, sdr.GetInt16(sdr.GetOrdinal("ListNo")))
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
  ''' A successful insert resets IsNew to False, so calling Save again on the same object runs
  ''' Update.
  ''' </summary>
  Public Function Save() As Boolean
    '-----------------------------------------------------
    'This Method will determine if the current row needs to be inserted or updated
    ' and call the appropriate subroutine
    '-----------------------------------------------------
    If IsNew = True Then
      Save = Insert()
      If Save Then IsNew = False
    Else
      ' Update is called even if no row with this TaxID exists. Its True only means no exception
      ' was raised.
      Save = Update()
    End If
  End Function

  Private Function Insert() As Boolean
    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("VATAddVATTrans", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          ' An empty TaxID is sent as an empty string, not NULL, because it skips SetNullValue.
          cmd.Parameters.AddWithValue("@TaxID", _TaxID)
          cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
          ' The date goes as NULL only when DatabaseUtilities.DateIsNullOrEmpty reports it empty.
          cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
          ' (_TaxYear = Nothing) compares with 0. A year of 2024 is sent as 2024, and 0 is sent as
          ' DBNull.
          cmd.Parameters.AddWithValue("@TaxYear", SetNullValue((_TaxYear = Nothing), _TaxYear))
          cmd.Parameters.AddWithValue("@TaxMonth", SetNullValue((_TaxMonth = Nothing), _TaxMonth))
          cmd.Parameters.AddWithValue("@TaxType", SetNullValue(String.IsNullOrWhiteSpace(_TaxType), _TaxType))
          cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
          cmd.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
          cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
          cmd.Parameters.AddWithValue("@VatBase", SetNullValue((_VatBase = Nothing), _VatBase))
          cmd.Parameters.AddWithValue("@VatRate", SetNullValue((_VatRate = Nothing), _VatRate))
          cmd.Parameters.AddWithValue("@VatAmt", SetNullValue((_VatAmt = Nothing), _VatAmt))
          cmd.Parameters.AddWithValue("@VatEffect", SetNullValue(String.IsNullOrWhiteSpace(_VatEffect), _VatEffect))
          cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          cmd.Parameters.AddWithValue("@ListNo", _ListNo)
          ' The affected-row count is ignored; only an exception marks failure.
          cmd.ExecuteNonQuery()
        End Using
      End Using
      ' This runs only after both Using blocks have closed without an exception.
      Insert = True
    Catch ex As Exception
      log.Error("Insert", ex)
      Insert = False
    End Try

  End Function

  ''' <summary>
  ''' Update is Public while Insert is Private, so callers can run Update directly without going
  ''' through Save. It sends the same parameters as Insert, with the row matched by _TaxID.
  ''' </summary>
  Public Function Update() As Boolean

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("VATUpdateVATTrans", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TaxID", _TaxID)
          cmd.Parameters.AddWithValue("@TaxCode", SetNullValue(String.IsNullOrWhiteSpace(_TaxCode), _TaxCode))
          cmd.Parameters.AddWithValue("@TaxDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_TaxDate), _TaxDate))
          cmd.Parameters.AddWithValue("@TaxYear", SetNullValue((_TaxYear = Nothing), _TaxYear))
          cmd.Parameters.AddWithValue("@TaxMonth", SetNullValue((_TaxMonth = Nothing), _TaxMonth))
          cmd.Parameters.AddWithValue("@TaxType", SetNullValue(String.IsNullOrWhiteSpace(_TaxType), _TaxType))
          cmd.Parameters.AddWithValue("@DocID", SetNullValue(String.IsNullOrWhiteSpace(_DocID), _DocID))
          cmd.Parameters.AddWithValue("@CustID", SetNullValue(String.IsNullOrWhiteSpace(_CustID), _CustID))
          cmd.Parameters.AddWithValue("@VendorID", SetNullValue(String.IsNullOrWhiteSpace(_VendorID), _VendorID))
          cmd.Parameters.AddWithValue("@VatBase", SetNullValue((_VatBase = Nothing), _VatBase))
          cmd.Parameters.AddWithValue("@VatRate", SetNullValue((_VatRate = Nothing), _VatRate))
          cmd.Parameters.AddWithValue("@VatAmt", SetNullValue((_VatAmt = Nothing), _VatAmt))
          cmd.Parameters.AddWithValue("@VatEffect", SetNullValue(String.IsNullOrWhiteSpace(_VatEffect), _VatEffect))
          cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          cmd.Parameters.AddWithValue("@ListNo", _ListNo)
          ' As in Insert, the count of changed rows is not checked, so an update that matches no
          ' row still returns True.
          cmd.ExecuteNonQuery()
        End Using
      End Using
      Update = True
    Catch ex As Exception
      log.Error("Update", ex)
      Update = False
    End Try

  End Function

  ''' <summary>
  ''' Errors are logged and rethrown to the caller.
  ''' </summary>
  Public Shared Sub Remove(TaxID As String)

    Try
      Using sqlConnection As New SqlConnection(DatabaseUtilities.ConnectionString)
        sqlConnection.Open()
        Using cmd As New SqlCommand("VATDeleteVATTrans", sqlConnection)
          cmd.CommandType = CommandType.StoredProcedure
          cmd.Parameters.AddWithValue("@TaxID", TaxID)
          ' The row count is discarded, so removing a TaxID that has no row returns normally.
          cmd.ExecuteNonQuery()
        End Using
      End Using
    Catch ex As Exception
      log.Error("Remove", ex)
      Throw
    End Try

  End Sub

  ''' <summary>
  ''' Both arguments are evaluated before the call, so value is always computed, even when DBNull is
  ''' returned. AddWithValue sends DBNull.Value as SQL NULL. For example, SetNullValue(True, "x")
  ''' gives DBNull and SetNullValue(False, "x") gives "x".
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
    '/------------------------
    '/ If condition is met
    '/ return Null/DbNull.Value
    '/ as value; otherwise
    '/ return the value as is.
    '/------------------------
    If isNullValue Then
      Return DBNull.Value
    Else
      Return value
    End If
  End Function

End Class
