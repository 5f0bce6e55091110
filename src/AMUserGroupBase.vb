' Maps one AMUserGroup row onto properties, one per column plus an IsNew flag, and moves them to
' and from the database through stored procedures. Load fills the properties from
' AMGetAMUserGroup. Save sends them through Insert or Update depending on IsNew, and both of those
' turn blank strings into database NULLs via SetNullValue. Existe, GetAllAMUserGroup and Remove
' are Shared and work from a GroupID without an instance. The constructor leaves IsNew False, so a
' caller creating a row sets it to True before Save; an object that was loaded and then saved runs
' Update.
Imports System
Imports System.Text
Imports Microsoft.Data.SqlClient
Imports System.Data

''' <summary>
''' A MustInherit base holding one AMUserGroup row as properties. Every database call opens its
''' own connection and closes it when done, and every method logs errors. Existe, Load and Remove
''' then rethrow them; the others do not throw.
''' </summary>
Public MustInherit Class AMUserGroupBase
  '****************************************************
  ' Collection for log4net
  '****************************************************
  Protected Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(AMUserGroupBase))

  '****************************************************
  ' Member variables for Table: AMUserGroup
  '****************************************************

#Region "Properties"

  Public Property GroupID As String

  ''' <summary>
  ''' GroupCode and GroupName follow the same rule as the flags below: a blank value is stored as
  ''' NULL and read back as String.Empty.
  ''' </summary>
  Public Property GroupCode As String
  Public Property GroupName As String
  ''' <summary>
  ''' The Allow flags are plain strings and nothing here checks their content. On save, an empty or
  ''' whitespace-only value becomes NULL and any other text is stored unchanged. Load returns each
  ''' one as a string.
  ''' </summary>
  Public Property AllowChangePassword As String
  Public Property AllowShowHome As String
  Public Property AllowClearData As String
  Public Property AllowCheque As String
  Public Property AllowCreditCard As String
  Public Property AllowVoucher As String
  Public Property AllowCash As String
  Public Property AllowTransferMoney As String
  Public Property AllowVoidBill As String
  Public Property AllowVoidItem As String
  Public Property AllowDiscBaht As String
  Public Property AllowDiscPercent As String
  Public Property AllowMultiply As String
  Public Property AllowShiftClosed As String
  Public Property AllowMember As String
  Public Property AllowSaleMan As String
  Public Property AllowHoldSale As String
  Public Property AllowRecallSale As String
  Public Property AllowCheckPrice As String
  Public Property AllowRefund As String
  Public Property AllowRePrint As String
  Public Property AllowOpenDrawer As String
  Public Property AllowDeposit As String
  Public Property AllowWithdraw As String
  Public Property AllowSaleSummary As String
  Public Property AllowTransTracking As String
  ''' <summary>
  ''' Remark, CreateBy and ModifyBy use the same blank-to-NULL rule as the flags.
  ''' </summary>
  Public Property Remark As String
  Public Property CreateBy As String
  ''' <summary>
  ''' CreateDate starts at 1 January 1900, both in the constructor and after Load reads a NULL.
  ''' DatabaseUtilities.DateIsNullOrEmpty decides whether that value is written as NULL. Neither
  ''' Insert nor Update sets either date, so callers fill them in before Save.
  ''' </summary>
  Public Property CreateDate As DateTime
  Public Property ModifyBy As String
  Public Property ModifyDate As DateTime
#End Region

#Region "IsNew Property"
  ''' <summary>
  ''' Save uses IsNew to choose Insert or Update. Load never sets it, and Save clears it only after
  ''' a successful insert.
  ''' </summary>
  Public Property IsNew As Boolean
#End Region

#Region "Constructors"

  ''' <summary>
  ''' Every string starts as String.Empty rather than Nothing. An object saved straight after
  ''' construction therefore sends NULL for every blank column and an empty string for GroupID.
  ''' </summary>
  Public Sub New()
    Me.GroupID = String.Empty

    Me.GroupCode = String.Empty
    Me.GroupName = String.Empty
    Me.AllowChangePassword = String.Empty
    Me.AllowShowHome = String.Empty
    Me.AllowClearData = String.Empty
    Me.AllowCheque = String.Empty
    Me.AllowCreditCard = String.Empty
    Me.AllowVoucher = String.Empty
    Me.AllowCash = String.Empty
    Me.AllowTransferMoney = String.Empty
    Me.AllowVoidBill = String.Empty
    Me.AllowVoidItem = String.Empty
    Me.AllowDiscBaht = String.Empty
    Me.AllowDiscPercent = String.Empty
    Me.AllowMultiply = String.Empty
    Me.AllowShiftClosed = String.Empty
    Me.AllowMember = String.Empty
    Me.AllowSaleMan = String.Empty
    Me.AllowHoldSale = String.Empty
    Me.AllowRecallSale = String.Empty
    Me.AllowCheckPrice = String.Empty
    Me.AllowRefund = String.Empty
    Me.AllowRePrint = String.Empty
    Me.AllowOpenDrawer = String.Empty
    Me.AllowDeposit = String.Empty
    Me.AllowWithdraw = String.Empty
    Me.AllowSaleSummary = String.Empty
    Me.AllowTransTracking = String.Empty
    Me.Remark = String.Empty
    Me.CreateBy = String.Empty
    ' VB date literals are always read as month/day/year, whatever the culture. Here both parts
    ' are 1, giving 1 January 1900, which is the same value Load assigns for a NULL date.
    Me.CreateDate = #1/1/1900#
    Me.ModifyBy = String.Empty
    Me.ModifyDate = #1/1/1900#

#Region "IsNew Default"
    ' With the default False, Save on a fresh object runs Update until the caller sets IsNew to
    ' True.
    Me.IsNew = False
#End Region

  End Sub

#End Region

#Region "Existe"
  ''' <summary>
  ''' Asks AMExistsAMUserGroup about one GroupID and treats the first column of the first row as a
  ''' count. A result of 3 gives True; 0 or a negative number gives False.
  ''' </summary>
  Public Shared Function Existe(ByVal GroupID As String) As Boolean
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()

        Using cmd As New SqlCommand("AMExistsAMUserGroup", connection)
          cmd.CommandType = CommandType.StoredProcedure

          ' AddWithValue infers the SQL type from the .NET String, so the procedure receives the
          ' ID as nvarchar.
          cmd.Parameters.AddWithValue("@GroupID", GroupID)

          ' When the procedure returns no rows, ExecuteScalar gives Nothing and Convert.ToInt32
          ' turns that into 0, so the result is False. A DBNull result throws instead, and the
          ' Catch below logs and rethrows it.
          Return Convert.ToInt32(cmd.ExecuteScalar) > 0
        End Using
      End Using
    Catch ex As Exception
      ' The error is logged under the name "Existe" before the rethrow, so it is recorded even if
      ' the caller catches it.
      log.Error("Existe", ex)
      ' Any error is rethrown, so callers can tell a missing group from a failed connection.
      Throw
    End Try
  End Function
#End Region

#Region "GetAllAMUserGroup"
  ''' <summary>
  ''' Returns every row from AMGetAllAMUserGroup as a DataTable keyed on GroupID. On any error it
  ''' returns Nothing, so callers must check for Nothing. A database with no groups gives a table
  ''' with zero rows, not Nothing.
  ''' </summary>
  Public Shared Function GetAllAMUserGroup() As DataTable
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()
        Using cmd As New SqlCommand("AMGetAllAMUserGroup", connection)
          cmd.CommandType = CommandType.StoredProcedure
          Dim resultSet As New DataSet
          Using da As New SqlDataAdapter(cmd)
            ' The connection is already open, so Fill leaves it open after filling. The outer
            ' Using closes it.
            da.Fill(resultSet)
          End Using
          ' Tables(0) is the first result set. If the procedure returns no result set, this throws
          ' and the Catch returns Nothing.
          Dim dt As DataTable = resultSet.Tables(0)
          ' Setting the key enables dt.Rows.Find(id). It also checks uniqueness, so duplicate
          ' GroupID values throw here and the method returns Nothing instead of a table.
          dt.PrimaryKey = New DataColumn() {dt.Columns("GroupID")}

          Return dt
        End Using
      End Using
    Catch ex As Exception
      log.Error("GetAllAMUserGroup", ex)
      ' The caller gets no exception, only Nothing. The cause is recorded only in the log entry
      ' above.
      Return Nothing
    End Try
  End Function
#End Region

#Region "Load Method"
  ''' <summary>
  ''' Reads one group by GroupID into this instance. If no row comes back, rdr.Read is False,
  ''' nothing is assigned and no error is raised, so the object keeps its earlier values; Existe is
  ''' the separate check for presence. Load never touches IsNew, so an object marked new stays new
  ''' after loading.
  ''' </summary>
  Public Overridable Sub Load(ByVal GroupID As String)
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()

        Using cmd As New SqlCommand("AMGetAMUserGroup", connection)
          cmd.CommandType = CommandType.StoredProcedure

          cmd.Parameters.AddWithValue("@GroupID", GroupID)

          Using rdr As SqlDataReader = cmd.ExecuteReader()
            ' Only the first row is read; any further rows the procedure returns are ignored.
            If rdr.Read() Then
              ' GroupID is read without a DBNull check, so the procedure must return it
              ' non-null. A NULL here throws, is logged and rethrown, and leaves every later
              ' property unchanged.
              Me.GroupID = rdr.GetString(rdr.GetOrdinal("GroupID"))


              ' Each column is found by name, and GetOrdinal throws if a name is missing, which
              ' ends the load through the Catch. A NULL becomes String.Empty, and Insert and
              ' Update turn that back into NULL, so a row loaded and saved unchanged keeps its
              ' NULLs. Stored whitespace behaves differently: "  " loads as "  " and is saved back
              ' as NULL.
              GroupCode = If(rdr.IsDBNull(rdr.GetOrdinal("GroupCode")), String.Empty, rdr.GetString(rdr.GetOrdinal("GroupCode")))
              GroupName = If(rdr.IsDBNull(rdr.GetOrdinal("GroupName")), String.Empty, rdr.GetString(rdr.GetOrdinal("GroupName")))
              AllowChangePassword = If(rdr.IsDBNull(rdr.GetOrdinal("AllowChangePassword")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowChangePassword")))
              AllowShowHome = If(rdr.IsDBNull(rdr.GetOrdinal("AllowShowHome")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowShowHome")))
              AllowClearData = If(rdr.IsDBNull(rdr.GetOrdinal("AllowClearData")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowClearData")))
              AllowCheque = If(rdr.IsDBNull(rdr.GetOrdinal("AllowCheque")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowCheque")))
              AllowCreditCard = If(rdr.IsDBNull(rdr.GetOrdinal("AllowCreditCard")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowCreditCard")))
              AllowVoucher = If(rdr.IsDBNull(rdr.GetOrdinal("AllowVoucher")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowVoucher")))
              AllowCash = If(rdr.IsDBNull(rdr.GetOrdinal("AllowCash")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowCash")))
              AllowTransferMoney = If(rdr.IsDBNull(rdr.GetOrdinal("AllowTransferMoney")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowTransferMoney")))
              AllowVoidBill = If(rdr.IsDBNull(rdr.GetOrdinal("AllowVoidBill")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowVoidBill")))
              AllowVoidItem = If(rdr.IsDBNull(rdr.GetOrdinal("AllowVoidItem")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowVoidItem")))
              AllowDiscBaht = If(rdr.IsDBNull(rdr.GetOrdinal("AllowDiscBaht")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowDiscBaht")))
              AllowDiscPercent = If(rdr.IsDBNull(rdr.GetOrdinal("AllowDiscPercent")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowDiscPercent")))
              AllowMultiply = If(rdr.IsDBNull(rdr.GetOrdinal("AllowMultiply")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowMultiply")))
              AllowShiftClosed = If(rdr.IsDBNull(rdr.GetOrdinal("AllowShiftClosed")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowShiftClosed")))
              AllowMember = If(rdr.IsDBNull(rdr.GetOrdinal("AllowMember")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowMember")))
              AllowSaleMan = If(rdr.IsDBNull(rdr.GetOrdinal("AllowSaleMan")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowSaleMan")))
              AllowHoldSale = If(rdr.IsDBNull(rdr.GetOrdinal("AllowHoldSale")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowHoldSale")))
              AllowRecallSale = If(rdr.IsDBNull(rdr.GetOrdinal("AllowRecallSale")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowRecallSale")))
              AllowCheckPrice = If(rdr.IsDBNull(rdr.GetOrdinal("AllowCheckPrice")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowCheckPrice")))
              AllowRefund = If(rdr.IsDBNull(rdr.GetOrdinal("AllowRefund")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowRefund")))
              AllowRePrint = If(rdr.IsDBNull(rdr.GetOrdinal("AllowRePrint")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowRePrint")))
              AllowOpenDrawer = If(rdr.IsDBNull(rdr.GetOrdinal("AllowOpenDrawer")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowOpenDrawer")))
              AllowDeposit = If(rdr.IsDBNull(rdr.GetOrdinal("AllowDeposit")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowDeposit")))
              AllowWithdraw = If(rdr.IsDBNull(rdr.GetOrdinal("AllowWithdraw")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowWithdraw")))
              AllowSaleSummary = If(rdr.IsDBNull(rdr.GetOrdinal("AllowSaleSummary")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowSaleSummary")))
              AllowTransTracking = If(rdr.IsDBNull(rdr.GetOrdinal("AllowTransTracking")), String.Empty, rdr.GetString(rdr.GetOrdinal("AllowTransTracking")))
              Remark = If(rdr.IsDBNull(rdr.GetOrdinal("Remark")), String.Empty, rdr.GetString(rdr.GetOrdinal("Remark")))
              CreateBy = If(rdr.IsDBNull(rdr.GetOrdinal("CreateBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("CreateBy")))
              ' DateTime.Parse follows the current culture. "01/01/1900" still reads as 1 January
              ' 1900 under both day-first and month-first orders, because day and month are both
              ' 01, so it matches the constructor's default.
              CreateDate = If(rdr.IsDBNull(rdr.GetOrdinal("CreateDate")), DateTime.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("CreateDate")))
              ModifyBy = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyBy")), String.Empty, rdr.GetString(rdr.GetOrdinal("ModifyBy")))
              ModifyDate = If(rdr.IsDBNull(rdr.GetOrdinal("ModifyDate")), DateTime.Parse("01/01/1900"), rdr.GetDateTime(rdr.GetOrdinal("ModifyDate")))

            End If
          End Using
        End Using
      End Using
    Catch ex As Exception
      ' Errors are logged and rethrown. Properties assigned before the failure keep their new
      ' values, and the rest keep their old ones, so a failed Load can leave a mixed object.
      log.Error("Load", ex)
      Throw
    End Try
  End Sub
#End Region

#Region "Save"
  ''' <summary>
  ''' Returns whatever Insert or Update returns. Both log their errors and return False rather than
  ''' throw, so Save does not raise database errors.
  ''' </summary>
  Public Function Save() As Boolean
    If IsNew Then
      ' IsNew is cleared after a successful insert, so calling Save again on the same object
      ' runs Update.
      Dim inserted As Boolean = Insert()
      ' A failed insert leaves IsNew True, so calling Save again retries the insert.
      If inserted Then IsNew = False
      Return inserted
    Else
      ' This branch also runs for an object that was never loaded, in which case Update sends its
      ' current values for whatever GroupID it holds.
      Return Update()
    End If
  End Function
#End Region

#Region "Insert"
  ''' <summary>
  ''' Sends every property to AMAddAMUserGroup. It returns True once the call completes without an
  ''' exception; the number of rows affected is not checked.
  ''' </summary>
  Private Function Insert() As Boolean
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()

        Using cmd As New SqlCommand("AMAddAMUserGroup", connection)
          cmd.CommandType = CommandType.StoredProcedure

          ' The underscore names are the backing fields VB creates for the auto-properties, so
          ' they hold the same values as the properties.
          cmd.Parameters.AddWithValue("@GroupID", _GroupID)
          ' Example: a GroupCode of "  " passes IsNullOrWhiteSpace and is sent as NULL, while a
          ' GroupCode of "A1" is sent as "A1".
          cmd.Parameters.AddWithValue("@GroupCode", SetNullValue(String.IsNullOrWhiteSpace(_GroupCode), _GroupCode))
          cmd.Parameters.AddWithValue("@GroupName", SetNullValue(String.IsNullOrWhiteSpace(_GroupName), _GroupName))
          cmd.Parameters.AddWithValue("@AllowChangePassword", SetNullValue(String.IsNullOrWhiteSpace(_AllowChangePassword), _AllowChangePassword))
          cmd.Parameters.AddWithValue("@AllowShowHome", SetNullValue(String.IsNullOrWhiteSpace(_AllowShowHome), _AllowShowHome))
          cmd.Parameters.AddWithValue("@AllowClearData", SetNullValue(String.IsNullOrWhiteSpace(_AllowClearData), _AllowClearData))
          cmd.Parameters.AddWithValue("@AllowCheque", SetNullValue(String.IsNullOrWhiteSpace(_AllowCheque), _AllowCheque))
          cmd.Parameters.AddWithValue("@AllowCreditCard", SetNullValue(String.IsNullOrWhiteSpace(_AllowCreditCard), _AllowCreditCard))
          cmd.Parameters.AddWithValue("@AllowVoucher", SetNullValue(String.IsNullOrWhiteSpace(_AllowVoucher), _AllowVoucher))
          cmd.Parameters.AddWithValue("@AllowCash", SetNullValue(String.IsNullOrWhiteSpace(_AllowCash), _AllowCash))
          cmd.Parameters.AddWithValue("@AllowTransferMoney", SetNullValue(String.IsNullOrWhiteSpace(_AllowTransferMoney), _AllowTransferMoney))
          cmd.Parameters.AddWithValue("@AllowVoidBill", SetNullValue(String.IsNullOrWhiteSpace(_AllowVoidBill), _AllowVoidBill))
          cmd.Parameters.AddWithValue("@AllowVoidItem", SetNullValue(String.IsNullOrWhiteSpace(_AllowVoidItem), _AllowVoidItem))
          cmd.Parameters.AddWithValue("@AllowDiscBaht", SetNullValue(String.IsNullOrWhiteSpace(_AllowDiscBaht), _AllowDiscBaht))
          cmd.Parameters.AddWithValue("@AllowDiscPercent", SetNullValue(String.IsNullOrWhiteSpace(_AllowDiscPercent), _AllowDiscPercent))
          cmd.Parameters.AddWithValue("@AllowMultiply", SetNullValue(String.IsNullOrWhiteSpace(_AllowMultiply), _AllowMultiply))
          cmd.Parameters.AddWithValue("@AllowShiftClosed", SetNullValue(String.IsNullOrWhiteSpace(_AllowShiftClosed), _AllowShiftClosed))
          cmd.Parameters.AddWithValue("@AllowMember", SetNullValue(String.IsNullOrWhiteSpace(_AllowMember), _AllowMember))
          cmd.Parameters.AddWithValue("@AllowSaleMan", SetNullValue(String.IsNullOrWhiteSpace(_AllowSaleMan), _AllowSaleMan))
          cmd.Parameters.AddWithValue("@AllowHoldSale", SetNullValue(String.IsNullOrWhiteSpace(_AllowHoldSale), _AllowHoldSale))
          cmd.Parameters.AddWithValue("@AllowRecallSale", SetNullValue(String.IsNullOrWhiteSpace(_AllowRecallSale), _AllowRecallSale))
          cmd.Parameters.AddWithValue("@AllowCheckPrice", SetNullValue(String.IsNullOrWhiteSpace(_AllowCheckPrice), _AllowCheckPrice))
          cmd.Parameters.AddWithValue("@AllowRefund", SetNullValue(String.IsNullOrWhiteSpace(_AllowRefund), _AllowRefund))
          cmd.Parameters.AddWithValue("@AllowRePrint", SetNullValue(String.IsNullOrWhiteSpace(_AllowRePrint), _AllowRePrint))
          cmd.Parameters.AddWithValue("@AllowOpenDrawer", SetNullValue(String.IsNullOrWhiteSpace(_AllowOpenDrawer), _AllowOpenDrawer))
          cmd.Parameters.AddWithValue("@AllowDeposit", SetNullValue(String.IsNullOrWhiteSpace(_AllowDeposit), _AllowDeposit))
          cmd.Parameters.AddWithValue("@AllowWithdraw", SetNullValue(String.IsNullOrWhiteSpace(_AllowWithdraw), _AllowWithdraw))
          cmd.Parameters.AddWithValue("@AllowSaleSummary", SetNullValue(String.IsNullOrWhiteSpace(_AllowSaleSummary), _AllowSaleSummary))
          cmd.Parameters.AddWithValue("@AllowTransTracking", SetNullValue(String.IsNullOrWhiteSpace(_AllowTransTracking), _AllowTransTracking))
          cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
          ' Dates are tested with DatabaseUtilities.DateIsNullOrEmpty instead of
          ' String.IsNullOrWhiteSpace. The DateTime is boxed to Object when passed to
          ' SetNullValue.
          cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
          cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
          cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

          ' Any exception from the procedure is caught below and turned into False.
          cmd.ExecuteNonQuery()

        End Using
      End Using

      Return True
    Catch ex As Exception
      log.Error("Insert", ex)
      ' The caller learns only that the insert failed; the exception itself is recorded only in
      ' the log.
      Return False
    End Try
  End Function
#End Region

#Region "Update"
  ''' <summary>
  ''' Public, so callers can run Update directly and skip Save's IsNew choice. It sends the same
  ''' parameters as Insert to AMUpdateAMUserGroup. True means the call ran without an exception,
  ''' even if no row has that GroupID, because the affected-row count is not read.
  ''' </summary>
  Public Function Update() As Boolean
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()

        Using cmd As New SqlCommand("AMUpdateAMUserGroup", connection)
          cmd.CommandType = CommandType.StoredProcedure

          ' As in Insert, GroupID is the only value not passed through SetNullValue.
          cmd.Parameters.AddWithValue("@GroupID", _GroupID)
          cmd.Parameters.AddWithValue("@GroupCode", SetNullValue(String.IsNullOrWhiteSpace(_GroupCode), _GroupCode))
          cmd.Parameters.AddWithValue("@GroupName", SetNullValue(String.IsNullOrWhiteSpace(_GroupName), _GroupName))
          cmd.Parameters.AddWithValue("@AllowChangePassword", SetNullValue(String.IsNullOrWhiteSpace(_AllowChangePassword), _AllowChangePassword))
          cmd.Parameters.AddWithValue("@AllowShowHome", SetNullValue(String.IsNullOrWhiteSpace(_AllowShowHome), _AllowShowHome))
          cmd.Parameters.AddWithValue("@AllowClearData", SetNullValue(String.IsNullOrWhiteSpace(_AllowClearData), _AllowClearData))
          cmd.Parameters.AddWithValue("@AllowCheque", SetNullValue(String.IsNullOrWhiteSpace(_AllowCheque), _AllowCheque))
          cmd.Parameters.AddWithValue("@AllowCreditCard", SetNullValue(String.IsNullOrWhiteSpace(_AllowCreditCard), _AllowCreditCard))
          cmd.Parameters.AddWithValue("@AllowVoucher", SetNullValue(String.IsNullOrWhiteSpace(_AllowVoucher), _AllowVoucher))
          cmd.Parameters.AddWithValue("@AllowCash", SetNullValue(String.IsNullOrWhiteSpace(_AllowCash), _AllowCash))
          cmd.Parameters.AddWithValue("@AllowTransferMoney", SetNullValue(String.IsNullOrWhiteSpace(_AllowTransferMoney), _AllowTransferMoney))
          cmd.Parameters.AddWithValue("@AllowVoidBill", SetNullValue(String.IsNullOrWhiteSpace(_AllowVoidBill), _AllowVoidBill))
          cmd.Parameters.AddWithValue("@AllowVoidItem", SetNullValue(String.IsNullOrWhiteSpace(_AllowVoidItem), _AllowVoidItem))
          cmd.Parameters.AddWithValue("@AllowDiscBaht", SetNullValue(String.IsNullOrWhiteSpace(_AllowDiscBaht), _AllowDiscBaht))
          cmd.Parameters.AddWithValue("@AllowDiscPercent", SetNullValue(String.IsNullOrWhiteSpace(_AllowDiscPercent), _AllowDiscPercent))
          cmd.Parameters.AddWithValue("@AllowMultiply", SetNullValue(String.IsNullOrWhiteSpace(_AllowMultiply), _AllowMultiply))
          cmd.Parameters.AddWithValue("@AllowShiftClosed", SetNullValue(String.IsNullOrWhiteSpace(_AllowShiftClosed), _AllowShiftClosed))
          cmd.Parameters.AddWithValue("@AllowMember", SetNullValue(String.IsNullOrWhiteSpace(_AllowMember), _AllowMember))
          cmd.Parameters.AddWithValue("@AllowSaleMan", SetNullValue(String.IsNullOrWhiteSpace(_AllowSaleMan), _AllowSaleMan))
          cmd.Parameters.AddWithValue("@AllowHoldSale", SetNullValue(String.IsNullOrWhiteSpace(_AllowHoldSale), _AllowHoldSale))
          cmd.Parameters.AddWithValue("@AllowRecallSale", SetNullValue(String.IsNullOrWhiteSpace(_AllowRecallSale), _AllowRecallSale))
          cmd.Parameters.AddWithValue("@AllowCheckPrice", SetNullValue(String.IsNullOrWhiteSpace(_AllowCheckPrice), _AllowCheckPrice))
          cmd.Parameters.AddWithValue("@AllowRefund", SetNullValue(String.IsNullOrWhiteSpace(_AllowRefund), _AllowRefund))
          cmd.Parameters.AddWithValue("@AllowRePrint", SetNullValue(String.IsNullOrWhiteSpace(_AllowRePrint), _AllowRePrint))
          cmd.Parameters.AddWithValue("@AllowOpenDrawer", SetNullValue(String.IsNullOrWhiteSpace(_AllowOpenDrawer), _AllowOpenDrawer))
          cmd.Parameters.AddWithValue("@AllowDeposit", SetNullValue(String.IsNullOrWhiteSpace(_AllowDeposit), _AllowDeposit))
          cmd.Parameters.AddWithValue("@AllowWithdraw", SetNullValue(String.IsNullOrWhiteSpace(_AllowWithdraw), _AllowWithdraw))
          cmd.Parameters.AddWithValue("@AllowSaleSummary", SetNullValue(String.IsNullOrWhiteSpace(_AllowSaleSummary), _AllowSaleSummary))
          cmd.Parameters.AddWithValue("@AllowTransTracking", SetNullValue(String.IsNullOrWhiteSpace(_AllowTransTracking), _AllowTransTracking))
          cmd.Parameters.AddWithValue("@Remark", SetNullValue(String.IsNullOrWhiteSpace(_Remark), _Remark))
          cmd.Parameters.AddWithValue("@CreateBy", SetNullValue(String.IsNullOrWhiteSpace(_CreateBy), _CreateBy))
          ' CreateDate is sent on every update as well. A loaded object sends back the stored
          ' creation date, and an object that was never loaded sends whatever CreateDate it holds.
          cmd.Parameters.AddWithValue("@CreateDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_CreateDate), _CreateDate))
          cmd.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(_ModifyBy), _ModifyBy))
          cmd.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(_ModifyDate), _ModifyDate))

          ' The rows-affected count returned by ExecuteNonQuery is discarded.
          cmd.ExecuteNonQuery()

        End Using
      End Using

      Return True
    Catch ex As Exception
      log.Error("Update", ex)
      ' As with Insert, False is the caller's only signal; details are in the log.
      Return False
    End Try
  End Function
#End Region

#Region "Remove"
  ''' <summary>
  ''' Remove reports nothing back. Failures are logged and rethrown, but deleting an ID that does
  ''' not exist passes silently.
  ''' </summary>
  Public Shared Sub Remove(ByVal GroupID As String)
    Try
      Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
        connection.Open()

        Using cmd As New SqlCommand("AMDeleteAMUserGroup", connection)
          cmd.CommandType = CommandType.StoredProcedure

          ' The ID is passed unchanged, with no conversion to NULL.
          cmd.Parameters.AddWithValue("@GroupID", GroupID)

          cmd.ExecuteNonQuery()

        End Using
      End Using

    Catch ex As Exception
      ' Logged and then rethrown, the same handling as Existe and Load.
      log.Error("Remove", ex)
      Throw
    End Try
  End Sub
#End Region

#Region "Utility Methods"
  ''' <summary>
  ''' Returns DBNull.Value when isNullValue is True and the value itself otherwise, so AddWithValue
  ''' sends SQL NULL. A parameter whose value is Nothing is treated by SqlClient as not supplied,
  ''' which is why DBNull.Value is used. Example: (True, "x") gives DBNull.Value and (False, "x")
  ''' gives "x". It is an instance method, so the Shared methods cannot call it.
  ''' </summary>
  Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
    If isNullValue Then Return System.DBNull.Value
    Return value
  End Function
#End Region

End Class
