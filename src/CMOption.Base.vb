' Holds one settings record in memory and moves it to and from SQL Server, with one stored
' procedure behind each data method. Load reads a row through a SqlDataReader and turns database
' nulls into String.Empty, 0 or a 1 January 1900 date. Insert and Update send all columns back and
' turn those same empty values into DBNull through SetNullValue, so only non-empty, non-zero
' values reach the table. Save picks Insert or Update from IsNew, which the caller must set to
' True before the first Save of a new record. The shared log is the only state shared between
' instances; every other field belongs to one object and is written only through its property or
' by Load.
Imports Microsoft.Data.SqlClient
Imports log4net

''' <summary>
''' Base class for the single settings record of the back office: tax types and rate, decimal
''' places, costing, member and vendor terms, product defaults, till screen flags, e-mail and
''' messaging settings and e-receipt handling. Each data method opens its own connection, calls
''' one stored procedure and closes the connection before it returns. Failures are written to
''' the one shared logger, which is named after this base class for every derived type. Existe,
''' Load and Remove then rethrow them; from the other methods the caller sees only False or
''' Nothing.
''' </summary>
Public MustInherit Class CMOptionBase

#Region "Fields and Properties"

    ''' <summary>
    ''' Used to log the error messages.
    ''' Write the message into the debug file.
    ''' </summary>
    Protected Shared ReadOnly log As ILog = _
        LogManager.GetLogger(GetType(CMOptionBase))

    ''' <summary>
    ''' Key of the settings row. Existe, Load and Remove take the key as an argument instead of
    ''' reading this field. Insert and Update read it from here without the whitespace-to-DBNull
    ''' mapping used for the other strings. The constructor's String.Empty therefore goes out as an
    ''' empty string, not as DBNull.
    ''' </summary>
    Private _OptionID As String
    Public Property OptionID() As String
        Get
            Return _OptionID
        End Get
        Set(ByVal value As String)
            _OptionID = value
        End Set
    End Property

    ''' <summary>
    ''' Every String setting below follows one round-trip rule. Insert and Update write an empty or
    ''' whitespace-only value as DBNull, and Load reads a null column back as String.Empty. Nothing,
    ''' "" and "   " therefore all come back as String.Empty after a save and reload.
    ''' </summary>
    Private _DisplayYear As String
    Public Property DisplayYear() As String
        Get
            Return _DisplayYear
        End Get
        Set(ByVal value As String)
            _DisplayYear = value
        End Set
    End Property

    Private _DisplayLang As String
    Public Property DisplayLang() As String
        Get
            Return _DisplayLang
        End Get
        Set(ByVal value As String)
            _DisplayLang = value
        End Set
    End Property

    ''' <summary>
    ''' POVatType, SOVatType and POSVatType are stored in three separate columns. They are kept as
    ''' free text, and nothing in this class checks them against a list of allowed codes.
    ''' </summary>
    Private _POVatType As String
    Public Property POVatType() As String
        Get
            Return _POVatType
        End Get
        Set(ByVal value As String)
            _POVatType = value
        End Set
    End Property

    Private _SOVatType As String
    Public Property SOVatType() As String
        Get
            Return _SOVatType
        End Get
        Set(ByVal value As String)
            _SOVatType = value
        End Set
    End Property

    Private _POSVatType As String
    Public Property POSVatType() As String
        Get
            Return _POSVatType
        End Get
        Set(ByVal value As String)
            _POSVatType = value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal rate with no range check. Insert and Update compare it with 0.0, so a rate of
    ''' exactly 0 is written as DBNull, and Load turns a null back into 0D. A zero rate and a
    ''' missing rate therefore cannot be told apart. A rate of 7.5 goes out as 7.5, and a negative
    ''' rate is sent unchanged.
    ''' </summary>
    Private _VatRate As Decimal
    Public Property VatRate() As Decimal
        Get
            Return _VatRate
        End Get
        Set(ByVal value As Decimal)
            _VatRate = value
        End Set
    End Property

    ''' <summary>
    ''' The five Decimal* counts are Integers, and the constructor's Nothing leaves them at 0.
    ''' Insert and Update test them with = Nothing, which for an Integer means = 0. A count of 0
    ''' becomes DBNull in the table, and Load maps that null back to 0. No range is enforced here.
    ''' </summary>
    Private _DecimalQty As Integer
    Public Property DecimalQty() As Integer
        Get
            Return _DecimalQty
        End Get
        Set(ByVal value As Integer)
            _DecimalQty = value
        End Set
    End Property

    Private _DecimalPrice As Integer
    Public Property DecimalPrice() As Integer
        Get
            Return _DecimalPrice
        End Get
        Set(ByVal value As Integer)
            _DecimalPrice = value
        End Set
    End Property

    Private _DecimalCost As Integer
    Public Property DecimalCost() As Integer
        Get
            Return _DecimalCost
        End Get
        Set(ByVal value As Integer)
            _DecimalCost = value
        End Set
    End Property

    ''' <summary>
    ''' The POS counts are stored in their own columns, apart from DecimalQty and DecimalPrice, and
    ''' may hold different values. They follow the same rule: 0 goes out as DBNull and comes back as
    ''' 0.
    ''' </summary>
    Private _DecimalQtyPOS As Integer
    Public Property DecimalQtyPOS() As Integer
        Get
            Return _DecimalQtyPOS
        End Get
        Set(ByVal value As Integer)
            _DecimalQtyPOS = value
        End Set
    End Property

    Private _DecimalPricePOS As Integer
    Public Property DecimalPricePOS() As Integer
        Get
            Return _DecimalPricePOS
        End Get
        Set(ByVal value As Integer)
            _DecimalPricePOS = value
        End Set
    End Property

    ''' <summary>
    ''' A free-text code. The class never interprets it; it is written and read as plain text under
    ''' the String rule.
    ''' </summary>
    Private _CostMethod As String
    Public Property CostMethod() As String
        Get
            Return _CostMethod
        End Get
        Set(ByVal value As String)
            _CostMethod = value
        End Set
    End Property

    ''' <summary>
    ''' Yes/no settings in this class are held as Strings, not Booleans. The text that counts as on
    ''' or off is decided by the callers and the stored procedures. This class writes whatever text
    ''' it holds, and an empty value reaches the table as DBNull.
    ''' </summary>
    Private _UseBarcode As String
    Public Property UseBarcode() As String
        Get
            Return _UseBarcode
        End Get
        Set(ByVal value As String)
            _UseBarcode = value
        End Set
    End Property

    Private _CheckNegativeStock As String
    Public Property CheckNegativeStock() As String
        Get
            Return _CheckNegativeStock
        End Get
        Set(ByVal value As String)
            _CheckNegativeStock = value
        End Set
    End Property

    Private _EnableSaveHistory As String
    Public Property EnableSaveHistory() As String
        Get
            Return _EnableSaveHistory
        End Get
        Set(ByVal value As String)
            _EnableSaveHistory = value
        End Set
    End Property

    ''' <summary>
    ''' Text code with no lookup here. An empty value becomes DBNull on save, even if other code
    ''' expects a real member type ID to be present.
    ''' </summary>
    Private _MemberTypeID As String
    Public Property MemberTypeID() As String
        Get
            Return _MemberTypeID
        End Get
        Set(ByVal value As String)
            _MemberTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer duration with no unit fixed by this class. A duration of 0 is written as DBNull
    ''' and read back as 0.
    ''' </summary>
    Private _MemberDuration As Integer
    Public Property MemberDuration() As Integer
        Get
            Return _MemberDuration
        End Get
        Set(ByVal value As Integer)
            _MemberDuration = value
        End Set
    End Property

    ''' <summary>
    ''' Like VatRate, an amount of exactly 0 is written as DBNull and read back as 0D. Negative
    ''' amounts are not rejected.
    ''' </summary>
    Private _MemberCreditAmt As Decimal
    Public Property MemberCreditAmt() As Decimal
        Get
            Return _MemberCreditAmt
        End Get
        Set(ByVal value As Decimal)
            _MemberCreditAmt = value
        End Set
    End Property

    Private _VendorType As String
    Public Property VendorType() As String
        Get
            Return _VendorType
        End Get
        Set(ByVal value As String)
            _VendorType = value
        End Set
    End Property

    ''' <summary>
    ''' Same zero-as-null rule as MemberCreditAmt. A credit amount of 0 cannot be stored as a real
    ''' 0.
    ''' </summary>
    Private _VendorCreditAmt As Decimal
    Public Property VendorCreditAmt() As Decimal
        Get
            Return _VendorCreditAmt
        End Get
        Set(ByVal value As Decimal)
            _VendorCreditAmt = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer day count under the zero-as-null rule. A stored 0 and a missing value both load
    ''' as 0.
    ''' </summary>
    Private _VendorCreditDay As Integer
    Public Property VendorCreditDay() As Integer
        Get
            Return _VendorCreditDay
        End Get
        Set(ByVal value As Integer)
            _VendorCreditDay = value
        End Set
    End Property

    ''' <summary>
    ''' The three print-after-save settings are independent String columns. Changing one has no
    ''' effect on the others inside this class.
    ''' </summary>
    Private _POPrintAfterSave As String
    Public Property POPrintAfterSave() As String
        Get
            Return _POPrintAfterSave
        End Get
        Set(ByVal value As String)
            _POPrintAfterSave = value
        End Set
    End Property

    Private _SOPrintAfterSave As String
    Public Property SOPrintAfterSave() As String
        Get
            Return _SOPrintAfterSave
        End Get
        Set(ByVal value As String)
            _SOPrintAfterSave = value
        End Set
    End Property

    Private _ICPrintAfterSave As String
    Public Property ICPrintAfterSave() As String
        Get
            Return _ICPrintAfterSave
        End Get
        Set(ByVal value As String)
            _ICPrintAfterSave = value
        End Set
    End Property

    ''' <summary>
    ''' The nine ProductIs* settings are String flags under the String rule. Each is written and
    ''' read separately, and none depends on another within this class.
    ''' </summary>
    Private _ProductIsShowScreen As String
    Public Property ProductIsShowScreen() As String
        Get
            Return _ProductIsShowScreen
        End Get
        Set(ByVal value As String)
            _ProductIsShowScreen = value
        End Set
    End Property

    Private _ProductIsCalStock As String
    Public Property ProductIsCalStock() As String
        Get
            Return _ProductIsCalStock
        End Get
        Set(ByVal value As String)
            _ProductIsCalStock = value
        End Set
    End Property

    Private _ProductIsCalVat As String
    Public Property ProductIsCalVat() As String
        Get
            Return _ProductIsCalVat
        End Get
        Set(ByVal value As String)
            _ProductIsCalVat = value
        End Set
    End Property

    Private _ProductIsSell As String
    Public Property ProductIsSell() As String
        Get
            Return _ProductIsSell
        End Get
        Set(ByVal value As String)
            _ProductIsSell = value
        End Set
    End Property

    Private _ProductIsSerialNo As String
    Public Property ProductIsSerialNo() As String
        Get
            Return _ProductIsSerialNo
        End Get
        Set(ByVal value As String)
            _ProductIsSerialNo = value
        End Set
    End Property

    Private _ProductIsCollectPoints As String
    Public Property ProductIsCollectPoints() As String
        Get
            Return _ProductIsCollectPoints
        End Get
        Set(ByVal value As String)
            _ProductIsCollectPoints = value
        End Set
    End Property

    Private _ProductIsInputPrice As String
    Public Property ProductIsInputPrice() As String
        Get
            Return _ProductIsInputPrice
        End Get
        Set(ByVal value As String)
            _ProductIsInputPrice = value
        End Set
    End Property

    Private _ProductIsAllowDiscount As String
    Public Property ProductIsAllowDiscount() As String
        Get
            Return _ProductIsAllowDiscount
        End Get
        Set(ByVal value As String)
            _ProductIsAllowDiscount = value
        End Set
    End Property

    Private _ProductIsProductSet As String
    Public Property ProductIsProductSet() As String
        Get
            Return _ProductIsProductSet
        End Get
        Set(ByVal value As String)
            _ProductIsProductSet = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with ProductWarrantyUnit, but Insert and Update test the two separately. A period of
    ''' 0 is stored as DBNull while the unit may still hold text, and a period of 12 with an empty
    ''' unit stores 12 and DBNull.
    ''' </summary>
    Private _ProductWarrantyPeriod As Integer
    Public Property ProductWarrantyPeriod() As Integer
        Get
            Return _ProductWarrantyPeriod
        End Get
        Set(ByVal value As Integer)
            _ProductWarrantyPeriod = value
        End Set
    End Property

    Private _ProductWarrantyUnit As String
    Public Property ProductWarrantyUnit() As String
        Get
            Return _ProductWarrantyUnit
        End Get
        Set(ByVal value As String)
            _ProductWarrantyUnit = value
        End Set
    End Property

    ''' <summary>
    ''' The screen and till flags from here through EnableDrawerMoneyExceed are all Strings under
    ''' the String rule. None of them is checked or interpreted inside this class.
    ''' </summary>
    Private _ShowEmployee As String
    Public Property ShowEmployee() As String
        Get
            Return _ShowEmployee
        End Get
        Set(ByVal value As String)
            _ShowEmployee = value
        End Set
    End Property

    Private _ShowCustomer As String
    Public Property ShowCustomer() As String
        Get
            Return _ShowCustomer
        End Get
        Set(ByVal value As String)
            _ShowCustomer = value
        End Set
    End Property

    Private _ShowRemark As String
    Public Property ShowRemark() As String
        Get
            Return _ShowRemark
        End Get
        Set(ByVal value As String)
            _ShowRemark = value
        End Set
    End Property

    Private _TouchMode As String
    Public Property TouchMode() As String
        Get
            Return _TouchMode
        End Get
        Set(ByVal value As String)
            _TouchMode = value
        End Set
    End Property

    Private _MergeProductItem As String
    Public Property MergeProductItem() As String
        Get
            Return _MergeProductItem
        End Get
        Set(ByVal value As String)
            _MergeProductItem = value
        End Set
    End Property

    Private _AllowSaleBelowCost As String
    Public Property AllowSaleBelowCost() As String
        Get
            Return _AllowSaleBelowCost
        End Get
        Set(ByVal value As String)
            _AllowSaleBelowCost = value
        End Set
    End Property

    Private _ShowChange As String
    Public Property ShowChange() As String
        Get
            Return _ShowChange
        End Get
        Set(ByVal value As String)
            _ShowChange = value
        End Set
    End Property

    Private _ShowDecButton As String
    Public Property ShowDecButton() As String
        Get
            Return _ShowDecButton
        End Get
        Set(ByVal value As String)
            _ShowDecButton = value
        End Set
    End Property

    Private _ShowIncButton As String
    Public Property ShowIncButton() As String
        Get
            Return _ShowIncButton
        End Get
        Set(ByVal value As String)
            _ShowIncButton = value
        End Set
    End Property

    Private _ShowDelButton As String
    Public Property ShowDelButton() As String
        Get
            Return _ShowDelButton
        End Get
        Set(ByVal value As String)
            _ShowDelButton = value
        End Set
    End Property

    Private _ShowConfirmDelete As String
    Public Property ShowConfirmDelete() As String
        Get
            Return _ShowConfirmDelete
        End Get
        Set(ByVal value As String)
            _ShowConfirmDelete = value
        End Set
    End Property

    Private _EnableTileBackColor As String
    Public Property EnableTileBackColor() As String
        Get
            Return _EnableTileBackColor
        End Get
        Set(ByVal value As String)
            _EnableTileBackColor = value
        End Set
    End Property

    Private _EnableClickSound As String
    Public Property EnableClickSound() As String
        Get
            Return _EnableClickSound
        End Get
        Set(ByVal value As String)
            _EnableClickSound = value
        End Set
    End Property

    Private _EnableDrawerMoneyExceed As String
    Public Property EnableDrawerMoneyExceed() As String
        Get
            Return _EnableDrawerMoneyExceed
        End Get
        Set(ByVal value As String)
            _EnableDrawerMoneyExceed = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer code, not an enum, with no check against known values. A code of 0 is stored as
    ''' DBNull and reads back as 0.
    ''' </summary>
    Private _RoundingMethod As Integer
    Public Property RoundingMethod() As Integer
        Get
            Return _RoundingMethod
        End Get
        Set(ByVal value As Integer)
            _RoundingMethod = value
        End Set
    End Property

    ''' <summary>
    ''' A copy count of 0 is stored as DBNull and reads back as 0. No lower or upper bound is
    ''' checked here.
    ''' </summary>
    Private _NumberPrintedCopies As Integer
    Public Property NumberPrintedCopies() As Integer
        Get
            Return _NumberPrintedCopies
        End Get
        Set(ByVal value As Integer)
            _NumberPrintedCopies = value
        End Set
    End Property

    ''' <summary>
    ''' Host name as text. Its format is not validated; empty becomes DBNull.
    ''' </summary>
    Private _SMTPServer As String
    Public Property SMTPServer() As String
        Get
            Return _SMTPServer
        End Get
        Set(ByVal value As String)
            _SMTPServer = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer port number. 0 is written as DBNull and comes back as 0, and nothing here checks
    ''' the 1 to 65535 range. A port of 587 goes out as 587.
    ''' </summary>
    Private _SMTPPort As Integer
    Public Property SMTPPort() As Integer
        Get
            Return _SMTPPort
        End Get
        Set(ByVal value As Integer)
            _SMTPPort = value
        End Set
    End Property

    ''' <summary>
    ''' EnableSSL and SSLEncryption are separate String columns, so one can be set while the other
    ''' is empty. The class does not keep them consistent.
    ''' </summary>
    Private _EnableSSL As String
    Public Property EnableSSL() As String
        Get
            Return _EnableSSL
        End Get
        Set(ByVal value As String)
            _EnableSSL = value
        End Set
    End Property

    Private _SSLEncryption As String
    Public Property SSLEncryption() As String
        Get
            Return _SSLEncryption
        End Get
        Set(ByVal value As String)
            _SSLEncryption = value
        End Set
    End Property

    Private _SenderEmail As String
    Public Property SenderEmail() As String
        Get
            Return _SenderEmail
        End Get
        Set(ByVal value As String)
            _SenderEmail = value
        End Set
    End Property

    Private _SenderDisplayName As String
    Public Property SenderDisplayName() As String
        Get
            Return _SenderDisplayName
        End Get
        Set(ByVal value As String)
            _SenderDisplayName = value
        End Set
    End Property

    ''' <summary>
    ''' Passed through unchanged in both directions. Load returns the column text exactly as stored,
    ''' and Insert and Update send the field's text exactly as held.
    ''' </summary>
    Private _SenderPassword As String
    Public Property SenderPassword() As String
        Get
            Return _SenderPassword
        End Get
        Set(ByVal value As String)
            _SenderPassword = value
        End Set
    End Property

    Private _EMailNotifyMinStock As String
    Public Property EMailNotifyMinStock() As String
        Get
            Return _EMailNotifyMinStock
        End Get
        Set(ByVal value As String)
            _EMailNotifyMinStock = value
        End Set
    End Property

    ''' <summary>
    ''' A single String. It is not split or parsed into addresses here.
    ''' </summary>
    Private _EmailSendTo As String
    Public Property EmailSendTo() As String
        Get
            Return _EmailSendTo
        End Get
        Set(ByVal value As String)
            _EmailSendTo = value
        End Set
    End Property

    ''' <summary>
    ''' The Line* settings are Strings under the String rule. Only LineUserID is read differently by
    ''' Load.
    ''' </summary>
    Private _LineToken As String
    Public Property LineToken() As String
        Get
            Return _LineToken
        End Get
        Set(ByVal value As String)
            _LineToken = value
        End Set
    End Property

    Private _LineUserID As String
    Public Property LineUserID() As String
        Get
            Return _LineUserID
        End Get
        Set(ByVal value As String)
            _LineUserID = value
        End Set
    End Property

    Private _LineFTPServer As String
    Public Property LineFTPServer() As String
        Get
            Return _LineFTPServer
        End Get
        Set(ByVal value As String)
            _LineFTPServer = value
        End Set
    End Property

    Private _LineFTPUserName As String
    Public Property LineFTPUserName() As String
        Get
            Return _LineFTPUserName
        End Get
        Set(ByVal value As String)
            _LineFTPUserName = value
        End Set
    End Property

    Private _LineFTPPassword As String
    Public Property LineFTPPassword() As String
        Get
            Return _LineFTPPassword
        End Get
        Set(ByVal value As String)
            _LineFTPPassword = value
        End Set
    End Property

    Private _LineFTPUseShortLink As String
    Public Property LineFTPUseShortLink() As String
        Get
            Return _LineFTPUseShortLink
        End Get
        Set(ByVal value As String)
            _LineFTPUseShortLink = value
        End Set
    End Property

    Private _LineNotifyLogIn As String
    Public Property LineNotifyLogIn() As String
        Get
            Return _LineNotifyLogIn
        End Get
        Set(ByVal value As String)
            _LineNotifyLogIn = value
        End Set
    End Property

    Private _LineNotifyLogOut As String
    Public Property LineNotifyLogOut() As String
        Get
            Return _LineNotifyLogOut
        End Get
        Set(ByVal value As String)
            _LineNotifyLogOut = value
        End Set
    End Property

    Private _LineNotifyMinStock As String
    Public Property LineNotifyMinStock() As String
        Get
            Return _LineNotifyMinStock
        End Get
        Set(ByVal value As String)
            _LineNotifyMinStock = value
        End Set
    End Property

    ''' <summary>
    ''' The e-receipt settings mix String flags, a String folder path and two Integers. The Integers
    ''' follow the zero-as-null rule.
    ''' </summary>
    Private _EReceiptEnable As String
    Public Property EReceiptEnable() As String
        Get
            Return _EReceiptEnable
        End Get
        Set(ByVal value As String)
            _EReceiptEnable = value
        End Set
    End Property

    Private _EReceiptFolderPath As String
    Public Property EReceiptFolderPath() As String
        Get
            Return _EReceiptFolderPath
        End Get
        Set(ByVal value As String)
            _EReceiptFolderPath = value
        End Set
    End Property

    Private _EReceiptAutoDelete As String
    Public Property EReceiptAutoDelete() As String
        Get
            Return _EReceiptAutoDelete
        End Get
        Set(ByVal value As String)
            _EReceiptAutoDelete = value
        End Set
    End Property

    ''' <summary>
    ''' A day count of 0 is written as DBNull. After a reload it cannot be told apart from a missing
    ''' value.
    ''' </summary>
    Private _EReceiptKeepDays As Integer
    Public Property EReceiptKeepDays() As Integer
        Get
            Return _EReceiptKeepDays
        End Get
        Set(ByVal value As Integer)
            _EReceiptKeepDays = value
        End Set
    End Property

    ''' <summary>
    ''' An Integer with no unit fixed by this class. 0 is stored as DBNull.
    ''' </summary>
    Private _EReceiptMaxSize As Integer
    Public Property EReceiptMaxSize() As Integer
        Get
            Return _EReceiptMaxSize
        End Get
        Set(ByVal value As Integer)
            _EReceiptMaxSize = value
        End Set
    End Property

    ''' <summary>
    ''' Not filled in automatically. Insert and Update send whatever the caller put here, and an
    ''' empty value becomes DBNull.
    ''' </summary>
    Private _ModifyBy As String
    Public Property ModifyBy() As String
        Get
            Return _ModifyBy
        End Get
        Set(ByVal value As String)
            _ModifyBy = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as 1 January 1900, and Load uses the same date when the column is null. Whether
    ''' Insert and Update send it as DBNull depends on DatabaseUtilities.DateIsNullOrEmpty. Nothing
    ''' in this class stamps the current time.
    ''' </summary>
    Private _ModifyDate As Date
    Public Property ModifyDate() As Date
        Get
            Return _ModifyDate
        End Get
        Set(ByVal value As Date)
            _ModifyDate = value
        End Set
    End Property

    ''' <summary>
    ''' Not stored in the table. Save reads it to choose between Insert and Update. The constructor
    ''' sets it to False, and a successful Insert through Save clears it.
    ''' </summary>
    Private _IsNew As Boolean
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
    ''' Gives every setting a defined starting value, so Insert and Update never see a Nothing
    ''' string from a fresh object. Saving a fresh object as it is sends DBNull for every column
    ''' except OptionID, which goes out as an empty string, and ModifyDate, which depends on
    ''' DateIsNullOrEmpty.
    ''' </summary>
    Public Sub New()
        Me.OptionID = String.Empty
        Me.DisplayYear = String.Empty
        Me.DisplayLang = String.Empty
        Me.POVatType = String.Empty
        Me.SOVatType = String.Empty
        Me.POSVatType = String.Empty
        Me.VatRate = 0.0
        ' Nothing assigned to an Integer is 0. These assignments therefore set 0, which Insert and
        ' Update later treat as null.
        Me.DecimalQty = Nothing
        Me.DecimalPrice = Nothing
        Me.DecimalCost = Nothing
        Me.DecimalQtyPOS = Nothing
        Me.DecimalPricePOS = Nothing
        Me.CostMethod = String.Empty
        Me.UseBarcode = String.Empty
        Me.CheckNegativeStock = String.Empty
        Me.EnableSaveHistory = String.Empty
        Me.MemberTypeID = String.Empty
        Me.MemberDuration = Nothing
        Me.MemberCreditAmt = 0.0
        Me.VendorType = String.Empty
        Me.VendorCreditAmt = 0.0
        Me.VendorCreditDay = Nothing
        Me.POPrintAfterSave = String.Empty
        Me.SOPrintAfterSave = String.Empty
        Me.ICPrintAfterSave = String.Empty
        Me.ProductIsShowScreen = String.Empty
        Me.ProductIsCalStock = String.Empty
        Me.ProductIsCalVat = String.Empty
        Me.ProductIsSell = String.Empty
        Me.ProductIsSerialNo = String.Empty
        Me.ProductIsCollectPoints = String.Empty
        Me.ProductIsInputPrice = String.Empty
        Me.ProductIsAllowDiscount = String.Empty
        Me.ProductIsProductSet = String.Empty
        Me.ProductWarrantyPeriod = Nothing
        Me.ProductWarrantyUnit = String.Empty
        Me.ShowEmployee = String.Empty
        Me.ShowCustomer = String.Empty
        Me.ShowRemark = String.Empty
        Me.TouchMode = String.Empty
        Me.MergeProductItem = String.Empty
        Me.AllowSaleBelowCost = String.Empty
        Me.ShowChange = String.Empty
        Me.ShowDecButton = String.Empty
        Me.ShowIncButton = String.Empty
        Me.ShowDelButton = String.Empty
        Me.ShowConfirmDelete = String.Empty
        Me.EnableTileBackColor = String.Empty
        Me.EnableClickSound = String.Empty
        Me.EnableDrawerMoneyExceed = String.Empty
        Me.RoundingMethod = Nothing
        Me.NumberPrintedCopies = Nothing
        Me.SMTPServer = String.Empty
        Me.SMTPPort = Nothing
        Me.EnableSSL = String.Empty
        Me.SSLEncryption = String.Empty
        Me.SenderEmail = String.Empty
        Me.SenderDisplayName = String.Empty
        Me.SenderPassword = String.Empty
        Me.EMailNotifyMinStock = String.Empty
        Me.EmailSendTo = String.Empty
        Me.LineToken = String.Empty
        Me.LineUserID = String.Empty
        Me.LineFTPServer = String.Empty
        Me.LineFTPUserName = String.Empty
        Me.LineFTPPassword = String.Empty
        Me.LineFTPUseShortLink = String.Empty
        Me.LineNotifyLogIn = String.Empty
        Me.LineNotifyLogOut = String.Empty
        Me.LineNotifyMinStock = String.Empty
        Me.EReceiptEnable = String.Empty
        Me.EReceiptFolderPath = String.Empty
        Me.EReceiptAutoDelete = String.Empty
        Me.EReceiptKeepDays = Nothing
        Me.EReceiptMaxSize = Nothing
        Me.ModifyBy = String.Empty
        ' Same placeholder date that Load uses for a null ModifyDate, so a fresh object and a
        ' loaded object with no date look alike.
        Me.ModifyDate = New Date(1900, 1, 1)

        ' A new object counts as an existing record. A caller who wants Save to insert must set
        ' IsNew to True first; otherwise Save calls Update for a key that may not exist.
        Me.IsNew = False

    End Sub

#Region "CRUD Methods"

    ''' <summary>
    ''' Returns True when the procedure's scalar result converts to a number above zero, and
    ''' False when no row matches. An error while connecting or running, or a result that cannot
    ''' be converted, is logged and rethrown.
    ''' </summary>
    Public Shared Function Existe(ByVal OptionID As String) As Boolean

        ' The whole connection and query sit inside the Try, so a failure to open the connection
        ' also reaches the Catch and is logged.
        Try

            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMExistsCMOption", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@OptionID", OptionID)
                    ' ExecuteScalar gives the first column of the first row. Convert.ToInt32 turns
                    ' a scalar of 3 into True and a scalar of 0 into False. Returning from inside
                    ' the Using blocks still disposes the command and closes the connection before
                    ' the value reaches the caller.
                    Return Convert.ToInt32(command.ExecuteScalar()) > 0
                End Using
            End Using

        Catch ex As Exception
            ' Throw without an argument rethrows the same exception and keeps its original stack
            ' trace. The log entry carries the method name and the exception.
            log.Error("Existe", ex)
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns every row the procedure yields as a disconnected DataTable. It does not touch any
    ''' instance, so it can be called without a loaded object.
    ''' </summary>
    Public Shared Function GetAllCMOption() As DataTable

        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMGetAllCMOption", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' The DataSet lets Fill build the table and its columns from the result set's
                    ' schema, without a typed table declared in advance.
                    Dim ds As New DataSet
                    Using sqlAdapter As New SqlDataAdapter(command)
                        ' Fill finds the connection already open and leaves it open. The outer
                        ' Using closes it when the method returns or throws.
                        sqlAdapter.Fill(ds)
                        ' Tables(0) is the first result set. If the procedure returns no result
                        ' set, this lookup throws, and the method ends in the Catch with a Nothing
                        ' result.
                        Dim dt As DataTable = ds.Tables(0)
                        ' Setting the key adds a unique constraint on OptionID and lets callers
                        ' find a row with Rows.Find. Duplicate or null OptionID values in the
                        ' result make this assignment throw, so the whole method returns Nothing
                        ' instead of the rows.
                        dt.PrimaryKey = {dt.Columns("OptionID")}
                        ' A DataTable filled by an adapter holds its rows in memory. It stays
                        ' usable after the adapter, command and connection are disposed by the
                        ' Using blocks.
                        Return dt
                    End Using
                End Using
            End Using
        Catch ex As Exception
            log.Error("GetAllCMOption", ex)
            ' Nothing is the only sign of failure here. An empty table instead means the procedure
            ' ran and returned no rows, so callers must handle the two cases separately.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Fills this object from the row that matches OptionID. If no row matches, every property
    ''' keeps its previous value, and the caller is not told. Errors are logged and thrown again.
    ''' IsNew is not changed, so an object that was marked new stays new after a
    ''' successful Load.
    ''' </summary>
    Public Overridable Sub Load(ByVal OptionID As String)

        ' The Try covers opening the connection too, so connection errors are logged under Load
        ' before they are rethrown.
        Try
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMGetCMOption", connection)
                    command.CommandType = CommandType.StoredProcedure
                    command.Parameters.AddWithValue("@OptionID", OptionID)
                    ' The reader is closed before the command and connection, in reverse order of
                    ' the Using blocks.
                    Using dr As SqlDataReader = command.ExecuteReader()
                        ' Only the first row is read. Any further rows the procedure returns are
                        ' ignored.
                        If dr.Read() Then
                            ' Read without a DBNull test, so the row must carry a non-null
                            ' OptionID. If it does not, GetString throws and Load rethrows before
                            ' any other property has changed.
                            Me.OptionID = dr.GetString(dr.GetOrdinal("OptionID"))
                            ' Each column follows the same pattern. GetOrdinal finds the column by
                            ' name and throws IndexOutOfRangeException if it is missing. IsDBNull
                            ' chooses the fallback. GetString needs a character column and throws
                            ' InvalidCastException for any other type.
                            Me.DisplayYear = If(dr.IsDBNull(dr.GetOrdinal("DisplayYear")) = True, String.Empty, dr.GetString(dr.GetOrdinal("DisplayYear")))
                            Me.DisplayLang = If(dr.IsDBNull(dr.GetOrdinal("DisplayLang")) = True, String.Empty, dr.GetString(dr.GetOrdinal("DisplayLang")))
                            Me.POVatType = If(dr.IsDBNull(dr.GetOrdinal("POVatType")) = True, String.Empty, dr.GetString(dr.GetOrdinal("POVatType")))
                            Me.SOVatType = If(dr.IsDBNull(dr.GetOrdinal("SOVatType")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SOVatType")))
                            Me.POSVatType = If(dr.IsDBNull(dr.GetOrdinal("POSVatType")) = True, String.Empty, dr.GetString(dr.GetOrdinal("POSVatType")))
                            ' GetDecimal needs a column the reader returns as Decimal. A null
                            ' becomes 0D, the same value the constructor starts with.
                            Me.VatRate = If(dr.IsDBNull(dr.GetOrdinal("VatRate")) = True, 0D, dr.GetDecimal(dr.GetOrdinal("VatRate")))
                            ' The If operator's result type here is Integer, so Nothing becomes 0,
                            ' and a null column and a stored 0 both leave the property at 0.
                            ' GetInt32 needs an int column and does not widen smallint or bigint,
                            ' which throw InvalidCastException.
                            Me.DecimalQty = If(dr.IsDBNull(dr.GetOrdinal("DecimalQty")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("DecimalQty")))
                            Me.DecimalPrice = If(dr.IsDBNull(dr.GetOrdinal("DecimalPrice")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("DecimalPrice")))
                            Me.DecimalCost = If(dr.IsDBNull(dr.GetOrdinal("DecimalCost")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("DecimalCost")))
                            Me.DecimalQtyPOS = If(dr.IsDBNull(dr.GetOrdinal("DecimalQtyPOS")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("DecimalQtyPOS")))
                            Me.DecimalPricePOS = If(dr.IsDBNull(dr.GetOrdinal("DecimalPricePOS")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("DecimalPricePOS")))
                            Me.CostMethod = If(dr.IsDBNull(dr.GetOrdinal("CostMethod")) = True, String.Empty, dr.GetString(dr.GetOrdinal("CostMethod")))
                            Me.UseBarcode = If(dr.IsDBNull(dr.GetOrdinal("UseBarcode")) = True, String.Empty, dr.GetString(dr.GetOrdinal("UseBarcode")))
                            Me.CheckNegativeStock = If(dr.IsDBNull(dr.GetOrdinal("CheckNegativeStock")) = True, String.Empty, dr.GetString(dr.GetOrdinal("CheckNegativeStock")))
                            Me.EnableSaveHistory = If(dr.IsDBNull(dr.GetOrdinal("EnableSaveHistory")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EnableSaveHistory")))
                            Me.MemberTypeID = If(dr.IsDBNull(dr.GetOrdinal("MemberTypeID")) = True, String.Empty, dr.GetString(dr.GetOrdinal("MemberTypeID")))
                            Me.MemberDuration = If(dr.IsDBNull(dr.GetOrdinal("MemberDuration")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("MemberDuration")))
                            Me.MemberCreditAmt = If(dr.IsDBNull(dr.GetOrdinal("MemberCreditAmt")) = True, 0D, dr.GetDecimal(dr.GetOrdinal("MemberCreditAmt")))
                            Me.VendorType = If(dr.IsDBNull(dr.GetOrdinal("VendorType")) = True, String.Empty, dr.GetString(dr.GetOrdinal("VendorType")))
                            Me.VendorCreditAmt = If(dr.IsDBNull(dr.GetOrdinal("VendorCreditAmt")) = True, 0D, dr.GetDecimal(dr.GetOrdinal("VendorCreditAmt")))
                            Me.VendorCreditDay = If(dr.IsDBNull(dr.GetOrdinal("VendorCreditDay")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("VendorCreditDay")))
                            Me.POPrintAfterSave = If(dr.IsDBNull(dr.GetOrdinal("POPrintAfterSave")) = True, String.Empty, dr.GetString(dr.GetOrdinal("POPrintAfterSave")))
                            Me.SOPrintAfterSave = If(dr.IsDBNull(dr.GetOrdinal("SOPrintAfterSave")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SOPrintAfterSave")))
                            Me.ICPrintAfterSave = If(dr.IsDBNull(dr.GetOrdinal("ICPrintAfterSave")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ICPrintAfterSave")))
                            Me.ProductIsShowScreen = If(dr.IsDBNull(dr.GetOrdinal("ProductIsShowScreen")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsShowScreen")))
                            Me.ProductIsCalStock = If(dr.IsDBNull(dr.GetOrdinal("ProductIsCalStock")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsCalStock")))
                            Me.ProductIsCalVat = If(dr.IsDBNull(dr.GetOrdinal("ProductIsCalVat")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsCalVat")))
                            Me.ProductIsSell = If(dr.IsDBNull(dr.GetOrdinal("ProductIsSell")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsSell")))
                            Me.ProductIsSerialNo = If(dr.IsDBNull(dr.GetOrdinal("ProductIsSerialNo")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsSerialNo")))
                            Me.ProductIsCollectPoints = If(dr.IsDBNull(dr.GetOrdinal("ProductIsCollectPoints")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsCollectPoints")))
                            Me.ProductIsInputPrice = If(dr.IsDBNull(dr.GetOrdinal("ProductIsInputPrice")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsInputPrice")))
                            Me.ProductIsAllowDiscount = If(dr.IsDBNull(dr.GetOrdinal("ProductIsAllowDiscount")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsAllowDiscount")))
                            Me.ProductIsProductSet = If(dr.IsDBNull(dr.GetOrdinal("ProductIsProductSet")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductIsProductSet")))
                            Me.ProductWarrantyPeriod = If(dr.IsDBNull(dr.GetOrdinal("ProductWarrantyPeriod")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("ProductWarrantyPeriod")))
                            Me.ProductWarrantyUnit = If(dr.IsDBNull(dr.GetOrdinal("ProductWarrantyUnit")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ProductWarrantyUnit")))
                            Me.ShowEmployee = If(dr.IsDBNull(dr.GetOrdinal("ShowEmployee")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowEmployee")))
                            Me.ShowCustomer = If(dr.IsDBNull(dr.GetOrdinal("ShowCustomer")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowCustomer")))
                            Me.ShowRemark = If(dr.IsDBNull(dr.GetOrdinal("ShowRemark")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowRemark")))
                            Me.TouchMode = If(dr.IsDBNull(dr.GetOrdinal("TouchMode")) = True, String.Empty, dr.GetString(dr.GetOrdinal("TouchMode")))
                            Me.MergeProductItem = If(dr.IsDBNull(dr.GetOrdinal("MergeProductItem")) = True, String.Empty, dr.GetString(dr.GetOrdinal("MergeProductItem")))
                            Me.AllowSaleBelowCost = If(dr.IsDBNull(dr.GetOrdinal("AllowSaleBelowCost")) = True, String.Empty, dr.GetString(dr.GetOrdinal("AllowSaleBelowCost")))
                            Me.ShowChange = If(dr.IsDBNull(dr.GetOrdinal("ShowChange")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowChange")))
                            Me.ShowDecButton = If(dr.IsDBNull(dr.GetOrdinal("ShowDecButton")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowDecButton")))
                            Me.ShowIncButton = If(dr.IsDBNull(dr.GetOrdinal("ShowIncButton")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowIncButton")))
                            Me.ShowDelButton = If(dr.IsDBNull(dr.GetOrdinal("ShowDelButton")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowDelButton")))
                            Me.ShowConfirmDelete = If(dr.IsDBNull(dr.GetOrdinal("ShowConfirmDelete")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ShowConfirmDelete")))
                            Me.EnableTileBackColor = If(dr.IsDBNull(dr.GetOrdinal("EnableTileBackColor")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EnableTileBackColor")))
                            Me.EnableClickSound = If(dr.IsDBNull(dr.GetOrdinal("EnableClickSound")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EnableClickSound")))
                            Me.EnableDrawerMoneyExceed = If(dr.IsDBNull(dr.GetOrdinal("EnableDrawerMoneyExceed")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EnableDrawerMoneyExceed")))
                            Me.RoundingMethod = If(dr.IsDBNull(dr.GetOrdinal("RoundingMethod")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("RoundingMethod")))
                            Me.NumberPrintedCopies = If(dr.IsDBNull(dr.GetOrdinal("NumberPrintedCopies")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("NumberPrintedCopies")))
                            Me.SMTPServer = If(dr.IsDBNull(dr.GetOrdinal("SMTPServer")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SMTPServer")))
                            Me.SMTPPort = If(dr.IsDBNull(dr.GetOrdinal("SMTPPort")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("SMTPPort")))
                            Me.EnableSSL = If(dr.IsDBNull(dr.GetOrdinal("EnableSSL")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EnableSSL")))
                            Me.SSLEncryption = If(dr.IsDBNull(dr.GetOrdinal("SSLEncryption")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SSLEncryption")))
                            Me.SenderEmail = If(dr.IsDBNull(dr.GetOrdinal("SenderEmail")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SenderEmail")))
                            Me.SenderDisplayName = If(dr.IsDBNull(dr.GetOrdinal("SenderDisplayName")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SenderDisplayName")))
                            Me.SenderPassword = If(dr.IsDBNull(dr.GetOrdinal("SenderPassword")) = True, String.Empty, dr.GetString(dr.GetOrdinal("SenderPassword")))
                            Me.EMailNotifyMinStock = If(dr.IsDBNull(dr.GetOrdinal("EMailNotifyMinStock")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EMailNotifyMinStock")))
                            Me.EmailSendTo = If(dr.IsDBNull(dr.GetOrdinal("EmailSendTo")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EmailSendTo")))
                            Me.LineToken = If(dr.IsDBNull(dr.GetOrdinal("LineToken")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineToken")))
                            ' Unlike its neighbours, this column goes through the indexer and
                            ' CStr, which converts any non-null value to a String. LineUserID
                            ' therefore loads even from a numeric column, where GetString would
                            ' throw.
                            Me.LineUserID = If(dr.IsDBNull(dr.GetOrdinal("LineUserID")) = True, String.Empty, CStr(dr("LineUserID")))
                            Me.LineFTPServer = If(dr.IsDBNull(dr.GetOrdinal("LineFTPServer")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineFTPServer")))
                            Me.LineFTPUserName = If(dr.IsDBNull(dr.GetOrdinal("LineFTPUserName")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineFTPUserName")))
                            Me.LineFTPPassword = If(dr.IsDBNull(dr.GetOrdinal("LineFTPPassword")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineFTPPassword")))
                            Me.LineFTPUseShortLink = If(dr.IsDBNull(dr.GetOrdinal("LineFTPUseShortLink")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineFTPUseShortLink")))
                            Me.LineNotifyLogIn = If(dr.IsDBNull(dr.GetOrdinal("LineNotifyLogIn")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineNotifyLogIn")))
                            Me.LineNotifyLogOut = If(dr.IsDBNull(dr.GetOrdinal("LineNotifyLogOut")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineNotifyLogOut")))
                            Me.LineNotifyMinStock = If(dr.IsDBNull(dr.GetOrdinal("LineNotifyMinStock")) = True, String.Empty, dr.GetString(dr.GetOrdinal("LineNotifyMinStock")))
                            Me.EReceiptEnable = If(dr.IsDBNull(dr.GetOrdinal("EReceiptEnable")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EReceiptEnable")))
                            Me.EReceiptFolderPath = If(dr.IsDBNull(dr.GetOrdinal("EReceiptFolderPath")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EReceiptFolderPath")))
                            Me.EReceiptAutoDelete = If(dr.IsDBNull(dr.GetOrdinal("EReceiptAutoDelete")) = True, String.Empty, dr.GetString(dr.GetOrdinal("EReceiptAutoDelete")))
                            Me.EReceiptKeepDays = If(dr.IsDBNull(dr.GetOrdinal("EReceiptKeepDays")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("EReceiptKeepDays")))
                            Me.EReceiptMaxSize = If(dr.IsDBNull(dr.GetOrdinal("EReceiptMaxSize")) = True, Nothing, dr.GetInt32(dr.GetOrdinal("EReceiptMaxSize")))
                            Me.ModifyBy = If(dr.IsDBNull(dr.GetOrdinal("ModifyBy")) = True, String.Empty, dr.GetString(dr.GetOrdinal("ModifyBy")))
                            ' Date.Parse uses the current culture. Day and month are both 01, so
                            ' the order of day and month in the culture does not change the
                            ' result.
                            Me.ModifyDate = If(dr.IsDBNull(dr.GetOrdinal("ModifyDate")) = True, Date.Parse("01/01/1900"), dr.GetDateTime(dr.GetOrdinal("ModifyDate")))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' A failed Load leaves the object in whatever state it reached, either untouched
            ' or partly filled. The error is logged and thrown again to the caller.
            log.Error("Load", ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Each branch returns the result of Insert or Update. Both log and swallow their own errors,
    ''' so Save itself never throws from the database call.
    ''' </summary>
    Public Function Save() As Boolean

        ' IsNew is reset after a successful Insert. A second Save on the same object calls
        ' Update.
        If IsNew Then
            ' Insert is private, so Save is the only way to insert through this class. Update is
            ' public and can be called directly, which skips the IsNew check.
            Dim inserted As Boolean = Insert()
            ' On failure IsNew stays True. A second Save then retries the insert instead of
            ' updating a row that was never written.
            If inserted Then IsNew = False
            Return inserted
        Else
            ' Update runs even if no row with this OptionID exists. Whether that inserts, changes
            ' nothing or raises an error is decided by the procedure.
            Return Me.Update()
        End If

    End Function

    Private Function Insert() As Boolean

        ' Any exception from opening, building parameters or running the procedure ends in the
        ' Catch and becomes a False result.
        Try

            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMAddCMOption", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' Passed as it is, not through SetNullValue. String.Empty goes out as an empty
                    ' string. A Nothing value leaves the ADO.NET parameter without a value, and
                    ' the procedure treats it as an omitted argument.
                    command.Parameters.AddWithValue("@OptionID", Me._OptionID)
                    ' Both arguments of SetNullValue are evaluated before the call, so the null
                    ' decision is made here. For example, a DisplayLang of "  " gives True and
                    ' sends DBNull, while a value of "EN" is sent as "EN".
                    command.Parameters.AddWithValue("@DisplayYear", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayYear), Me._DisplayYear))
                    command.Parameters.AddWithValue("@DisplayLang", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayLang), Me._DisplayLang))
                    command.Parameters.AddWithValue("@POVatType", SetNullValue(String.IsNullOrWhiteSpace(Me._POVatType), Me._POVatType))
                    command.Parameters.AddWithValue("@SOVatType", SetNullValue(String.IsNullOrWhiteSpace(Me._SOVatType), Me._SOVatType))
                    command.Parameters.AddWithValue("@POSVatType", SetNullValue(String.IsNullOrWhiteSpace(Me._POSVatType), Me._POSVatType))
                    ' A Decimal compared with 0.0. Both 0 and 0.00 match and go out as DBNull,
                    ' while 7.5 goes out as 7.5.
                    command.Parameters.AddWithValue("@VatRate", SetNullValue(Me._VatRate = 0.0, Me._VatRate))
                    ' = Nothing on an Integer is a test for 0. A value of 0 becomes DBNull, and a
                    ' value of 2 goes out as 2.
                    command.Parameters.AddWithValue("@DecimalQty", SetNullValue(Me._DecimalQty = Nothing, Me._DecimalQty))
                    command.Parameters.AddWithValue("@DecimalPrice", SetNullValue(Me._DecimalPrice = Nothing, Me._DecimalPrice))
                    command.Parameters.AddWithValue("@DecimalCost", SetNullValue(Me._DecimalCost = Nothing, Me._DecimalCost))
                    command.Parameters.AddWithValue("@DecimalQtyPOS", SetNullValue(Me._DecimalQtyPOS = Nothing, Me._DecimalQtyPOS))
                    command.Parameters.AddWithValue("@DecimalPricePOS", SetNullValue(Me._DecimalPricePOS = Nothing, Me._DecimalPricePOS))
                    command.Parameters.AddWithValue("@CostMethod", SetNullValue(String.IsNullOrWhiteSpace(Me._CostMethod), Me._CostMethod))
                    command.Parameters.AddWithValue("@UseBarcode", SetNullValue(String.IsNullOrWhiteSpace(Me._UseBarcode), Me._UseBarcode))
                    command.Parameters.AddWithValue("@CheckNegativeStock", SetNullValue(String.IsNullOrWhiteSpace(Me._CheckNegativeStock), Me._CheckNegativeStock))
                    command.Parameters.AddWithValue("@EnableSaveHistory", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableSaveHistory), Me._EnableSaveHistory))
                    command.Parameters.AddWithValue("@MemberTypeID", SetNullValue(String.IsNullOrWhiteSpace(Me._MemberTypeID), Me._MemberTypeID))
                    command.Parameters.AddWithValue("@MemberDuration", SetNullValue(Me._MemberDuration = Nothing, Me._MemberDuration))
                    command.Parameters.AddWithValue("@MemberCreditAmt", SetNullValue(Me._MemberCreditAmt = 0.0, Me._MemberCreditAmt))
                    command.Parameters.AddWithValue("@VendorType", SetNullValue(String.IsNullOrWhiteSpace(Me._VendorType), Me._VendorType))
                    command.Parameters.AddWithValue("@VendorCreditAmt", SetNullValue(Me._VendorCreditAmt = 0.0, Me._VendorCreditAmt))
                    command.Parameters.AddWithValue("@VendorCreditDay", SetNullValue(Me._VendorCreditDay = Nothing, Me._VendorCreditDay))
                    command.Parameters.AddWithValue("@POPrintAfterSave", SetNullValue(String.IsNullOrWhiteSpace(Me._POPrintAfterSave), Me._POPrintAfterSave))
                    command.Parameters.AddWithValue("@SOPrintAfterSave", SetNullValue(String.IsNullOrWhiteSpace(Me._SOPrintAfterSave), Me._SOPrintAfterSave))
                    command.Parameters.AddWithValue("@ICPrintAfterSave", SetNullValue(String.IsNullOrWhiteSpace(Me._ICPrintAfterSave), Me._ICPrintAfterSave))
                    command.Parameters.AddWithValue("@ProductIsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsShowScreen), Me._ProductIsShowScreen))
                    command.Parameters.AddWithValue("@ProductIsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsCalStock), Me._ProductIsCalStock))
                    command.Parameters.AddWithValue("@ProductIsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsCalVat), Me._ProductIsCalVat))
                    command.Parameters.AddWithValue("@ProductIsSell", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsSell), Me._ProductIsSell))
                    command.Parameters.AddWithValue("@ProductIsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsSerialNo), Me._ProductIsSerialNo))
                    command.Parameters.AddWithValue("@ProductIsCollectPoints", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsCollectPoints), Me._ProductIsCollectPoints))
                    command.Parameters.AddWithValue("@ProductIsInputPrice", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsInputPrice), Me._ProductIsInputPrice))
                    command.Parameters.AddWithValue("@ProductIsAllowDiscount", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsAllowDiscount), Me._ProductIsAllowDiscount))
                    command.Parameters.AddWithValue("@ProductIsProductSet", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsProductSet), Me._ProductIsProductSet))
                    command.Parameters.AddWithValue("@ProductWarrantyPeriod", SetNullValue(Me._ProductWarrantyPeriod = Nothing, Me._ProductWarrantyPeriod))
                    command.Parameters.AddWithValue("@ProductWarrantyUnit", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductWarrantyUnit), Me._ProductWarrantyUnit))
                    command.Parameters.AddWithValue("@ShowEmployee", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowEmployee), Me._ShowEmployee))
                    command.Parameters.AddWithValue("@ShowCustomer", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowCustomer), Me._ShowCustomer))
                    command.Parameters.AddWithValue("@ShowRemark", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowRemark), Me._ShowRemark))
                    command.Parameters.AddWithValue("@TouchMode", SetNullValue(String.IsNullOrWhiteSpace(Me._TouchMode), Me._TouchMode))
                    command.Parameters.AddWithValue("@MergeProductItem", SetNullValue(String.IsNullOrWhiteSpace(Me._MergeProductItem), Me._MergeProductItem))
                    command.Parameters.AddWithValue("@AllowSaleBelowCost", SetNullValue(String.IsNullOrWhiteSpace(Me._AllowSaleBelowCost), Me._AllowSaleBelowCost))
                    command.Parameters.AddWithValue("@ShowChange", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowChange), Me._ShowChange))
                    command.Parameters.AddWithValue("@ShowDecButton", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowDecButton), Me._ShowDecButton))
                    command.Parameters.AddWithValue("@ShowIncButton", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowIncButton), Me._ShowIncButton))
                    command.Parameters.AddWithValue("@ShowDelButton", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowDelButton), Me._ShowDelButton))
                    command.Parameters.AddWithValue("@ShowConfirmDelete", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowConfirmDelete), Me._ShowConfirmDelete))
                    command.Parameters.AddWithValue("@EnableTileBackColor", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableTileBackColor), Me._EnableTileBackColor))
                    command.Parameters.AddWithValue("@EnableClickSound", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableClickSound), Me._EnableClickSound))
                    command.Parameters.AddWithValue("@EnableDrawerMoneyExceed", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableDrawerMoneyExceed), Me._EnableDrawerMoneyExceed))
                    command.Parameters.AddWithValue("@RoundingMethod", SetNullValue(Me._RoundingMethod = Nothing, Me._RoundingMethod))
                    command.Parameters.AddWithValue("@NumberPrintedCopies", SetNullValue(Me._NumberPrintedCopies = Nothing, Me._NumberPrintedCopies))
                    command.Parameters.AddWithValue("@SMTPServer", SetNullValue(String.IsNullOrWhiteSpace(Me._SMTPServer), Me._SMTPServer))
                    command.Parameters.AddWithValue("@SMTPPort", SetNullValue(Me._SMTPPort = Nothing, Me._SMTPPort))
                    command.Parameters.AddWithValue("@EnableSSL", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableSSL), Me._EnableSSL))
                    command.Parameters.AddWithValue("@SSLEncryption", SetNullValue(String.IsNullOrWhiteSpace(Me._SSLEncryption), Me._SSLEncryption))
                    command.Parameters.AddWithValue("@SenderEmail", SetNullValue(String.IsNullOrWhiteSpace(Me._SenderEmail), Me._SenderEmail))
                    command.Parameters.AddWithValue("@SenderDisplayName", SetNullValue(String.IsNullOrWhiteSpace(Me._SenderDisplayName), Me._SenderDisplayName))
                    command.Parameters.AddWithValue("@SenderPassword", SetNullValue(String.IsNullOrWhiteSpace(Me._SenderPassword), Me._SenderPassword))
                    command.Parameters.AddWithValue("@EMailNotifyMinStock", SetNullValue(String.IsNullOrWhiteSpace(Me._EMailNotifyMinStock), Me._EMailNotifyMinStock))
                    command.Parameters.AddWithValue("@EmailSendTo", SetNullValue(String.IsNullOrWhiteSpace(Me._EmailSendTo), Me._EmailSendTo))
                    command.Parameters.AddWithValue("@LineToken", SetNullValue(String.IsNullOrWhiteSpace(Me._LineToken), Me._LineToken))
                    ' Written like the other strings, even though Load reads this column with
                    ' CStr. The parameter therefore always carries text or DBNull.
                    command.Parameters.AddWithValue("@LineUserID", SetNullValue(String.IsNullOrWhiteSpace(Me._LineUserID), Me._LineUserID))
                    command.Parameters.AddWithValue("@LineFTPServer", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPServer), Me._LineFTPServer))
                    command.Parameters.AddWithValue("@LineFTPUserName", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPUserName), Me._LineFTPUserName))
                    command.Parameters.AddWithValue("@LineFTPPassword", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPPassword), Me._LineFTPPassword))
                    command.Parameters.AddWithValue("@LineFTPUseShortLink", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPUseShortLink), Me._LineFTPUseShortLink))
                    command.Parameters.AddWithValue("@LineNotifyLogIn", SetNullValue(String.IsNullOrWhiteSpace(Me._LineNotifyLogIn), Me._LineNotifyLogIn))
                    command.Parameters.AddWithValue("@LineNotifyLogOut", SetNullValue(String.IsNullOrWhiteSpace(Me._LineNotifyLogOut), Me._LineNotifyLogOut))
                    command.Parameters.AddWithValue("@LineNotifyMinStock", SetNullValue(String.IsNullOrWhiteSpace(Me._LineNotifyMinStock), Me._LineNotifyMinStock))
                    command.Parameters.AddWithValue("@EReceiptEnable", SetNullValue(String.IsNullOrWhiteSpace(Me._EReceiptEnable), Me._EReceiptEnable))
                    command.Parameters.AddWithValue("@EReceiptFolderPath", SetNullValue(String.IsNullOrWhiteSpace(Me._EReceiptFolderPath), Me._EReceiptFolderPath))
                    command.Parameters.AddWithValue("@EReceiptAutoDelete", SetNullValue(String.IsNullOrWhiteSpace(Me._EReceiptAutoDelete), Me._EReceiptAutoDelete))
                    command.Parameters.AddWithValue("@EReceiptKeepDays", SetNullValue(Me._EReceiptKeepDays = Nothing, Me._EReceiptKeepDays))
                    command.Parameters.AddWithValue("@EReceiptMaxSize", SetNullValue(Me._EReceiptMaxSize = Nothing, Me._EReceiptMaxSize))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    ' The DatabaseUtilities helper decides whether the date goes out as DBNull.
                    ' This class does not fix which dates count as empty.
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    ' The affected-row count is ignored, and no output from the procedure is read.
                    ' Reaching the next step only means no exception was raised.
                    command.ExecuteNonQuery()
                End Using
            End Using

            ' The Return comes after the Using blocks, so the connection is already closed when
            ' success is reported.
            Return True

        Catch ex As Exception
            ' The error is logged under the method name and not rethrown. Save passes the False
            ' on, and IsNew stays True.
            log.Error("Insert", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends the same parameter list as Insert to CMUpdateCMOption. When a setting is added or
    ''' renamed, the constructor, Load, Insert, Update and both procedures must change together, or
    ''' one path will drop or misread the column.
    ''' </summary>
    Public Function Update() As Boolean

        ' As in Insert, every failure, from the connection to the procedure, becomes a logged
        ' False result.
        Try

            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMUpdateCMOption", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' The key that identifies the row. The other parameters use the same mapping
                    ' as in Insert, so clearing a setting to empty or 0 sends DBNull for that
                    ' column.
                    command.Parameters.AddWithValue("@OptionID", Me._OptionID)
                    command.Parameters.AddWithValue("@DisplayYear", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayYear), Me._DisplayYear))
                    command.Parameters.AddWithValue("@DisplayLang", SetNullValue(String.IsNullOrWhiteSpace(Me._DisplayLang), Me._DisplayLang))
                    command.Parameters.AddWithValue("@POVatType", SetNullValue(String.IsNullOrWhiteSpace(Me._POVatType), Me._POVatType))
                    command.Parameters.AddWithValue("@SOVatType", SetNullValue(String.IsNullOrWhiteSpace(Me._SOVatType), Me._SOVatType))
                    command.Parameters.AddWithValue("@POSVatType", SetNullValue(String.IsNullOrWhiteSpace(Me._POSVatType), Me._POSVatType))
                    command.Parameters.AddWithValue("@VatRate", SetNullValue(Me._VatRate = 0.0, Me._VatRate))
                    command.Parameters.AddWithValue("@DecimalQty", SetNullValue(Me._DecimalQty = Nothing, Me._DecimalQty))
                    command.Parameters.AddWithValue("@DecimalPrice", SetNullValue(Me._DecimalPrice = Nothing, Me._DecimalPrice))
                    command.Parameters.AddWithValue("@DecimalCost", SetNullValue(Me._DecimalCost = Nothing, Me._DecimalCost))
                    command.Parameters.AddWithValue("@DecimalQtyPOS", SetNullValue(Me._DecimalQtyPOS = Nothing, Me._DecimalQtyPOS))
                    command.Parameters.AddWithValue("@DecimalPricePOS", SetNullValue(Me._DecimalPricePOS = Nothing, Me._DecimalPricePOS))
                    command.Parameters.AddWithValue("@CostMethod", SetNullValue(String.IsNullOrWhiteSpace(Me._CostMethod), Me._CostMethod))
                    command.Parameters.AddWithValue("@UseBarcode", SetNullValue(String.IsNullOrWhiteSpace(Me._UseBarcode), Me._UseBarcode))
                    command.Parameters.AddWithValue("@CheckNegativeStock", SetNullValue(String.IsNullOrWhiteSpace(Me._CheckNegativeStock), Me._CheckNegativeStock))
                    command.Parameters.AddWithValue("@EnableSaveHistory", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableSaveHistory), Me._EnableSaveHistory))
                    command.Parameters.AddWithValue("@MemberTypeID", SetNullValue(String.IsNullOrWhiteSpace(Me._MemberTypeID), Me._MemberTypeID))
                    command.Parameters.AddWithValue("@MemberDuration", SetNullValue(Me._MemberDuration = Nothing, Me._MemberDuration))
                    command.Parameters.AddWithValue("@MemberCreditAmt", SetNullValue(Me._MemberCreditAmt = 0.0, Me._MemberCreditAmt))
                    command.Parameters.AddWithValue("@VendorType", SetNullValue(String.IsNullOrWhiteSpace(Me._VendorType), Me._VendorType))
                    command.Parameters.AddWithValue("@VendorCreditAmt", SetNullValue(Me._VendorCreditAmt = 0.0, Me._VendorCreditAmt))
                    command.Parameters.AddWithValue("@VendorCreditDay", SetNullValue(Me._VendorCreditDay = Nothing, Me._VendorCreditDay))
                    command.Parameters.AddWithValue("@POPrintAfterSave", SetNullValue(String.IsNullOrWhiteSpace(Me._POPrintAfterSave), Me._POPrintAfterSave))
                    command.Parameters.AddWithValue("@SOPrintAfterSave", SetNullValue(String.IsNullOrWhiteSpace(Me._SOPrintAfterSave), Me._SOPrintAfterSave))
                    command.Parameters.AddWithValue("@ICPrintAfterSave", SetNullValue(String.IsNullOrWhiteSpace(Me._ICPrintAfterSave), Me._ICPrintAfterSave))
                    command.Parameters.AddWithValue("@ProductIsShowScreen", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsShowScreen), Me._ProductIsShowScreen))
                    command.Parameters.AddWithValue("@ProductIsCalStock", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsCalStock), Me._ProductIsCalStock))
                    command.Parameters.AddWithValue("@ProductIsCalVat", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsCalVat), Me._ProductIsCalVat))
                    command.Parameters.AddWithValue("@ProductIsSell", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsSell), Me._ProductIsSell))
                    command.Parameters.AddWithValue("@ProductIsSerialNo", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsSerialNo), Me._ProductIsSerialNo))
                    command.Parameters.AddWithValue("@ProductIsCollectPoints", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsCollectPoints), Me._ProductIsCollectPoints))
                    command.Parameters.AddWithValue("@ProductIsInputPrice", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsInputPrice), Me._ProductIsInputPrice))
                    command.Parameters.AddWithValue("@ProductIsAllowDiscount", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsAllowDiscount), Me._ProductIsAllowDiscount))
                    command.Parameters.AddWithValue("@ProductIsProductSet", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductIsProductSet), Me._ProductIsProductSet))
                    command.Parameters.AddWithValue("@ProductWarrantyPeriod", SetNullValue(Me._ProductWarrantyPeriod = Nothing, Me._ProductWarrantyPeriod))
                    command.Parameters.AddWithValue("@ProductWarrantyUnit", SetNullValue(String.IsNullOrWhiteSpace(Me._ProductWarrantyUnit), Me._ProductWarrantyUnit))
                    command.Parameters.AddWithValue("@ShowEmployee", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowEmployee), Me._ShowEmployee))
                    command.Parameters.AddWithValue("@ShowCustomer", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowCustomer), Me._ShowCustomer))
                    command.Parameters.AddWithValue("@ShowRemark", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowRemark), Me._ShowRemark))
                    command.Parameters.AddWithValue("@TouchMode", SetNullValue(String.IsNullOrWhiteSpace(Me._TouchMode), Me._TouchMode))
                    command.Parameters.AddWithValue("@MergeProductItem", SetNullValue(String.IsNullOrWhiteSpace(Me._MergeProductItem), Me._MergeProductItem))
                    command.Parameters.AddWithValue("@AllowSaleBelowCost", SetNullValue(String.IsNullOrWhiteSpace(Me._AllowSaleBelowCost), Me._AllowSaleBelowCost))
                    command.Parameters.AddWithValue("@ShowChange", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowChange), Me._ShowChange))
                    command.Parameters.AddWithValue("@ShowDecButton", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowDecButton), Me._ShowDecButton))
                    command.Parameters.AddWithValue("@ShowIncButton", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowIncButton), Me._ShowIncButton))
                    command.Parameters.AddWithValue("@ShowDelButton", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowDelButton), Me._ShowDelButton))
                    command.Parameters.AddWithValue("@ShowConfirmDelete", SetNullValue(String.IsNullOrWhiteSpace(Me._ShowConfirmDelete), Me._ShowConfirmDelete))
                    command.Parameters.AddWithValue("@EnableTileBackColor", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableTileBackColor), Me._EnableTileBackColor))
                    command.Parameters.AddWithValue("@EnableClickSound", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableClickSound), Me._EnableClickSound))
                    command.Parameters.AddWithValue("@EnableDrawerMoneyExceed", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableDrawerMoneyExceed), Me._EnableDrawerMoneyExceed))
                    command.Parameters.AddWithValue("@RoundingMethod", SetNullValue(Me._RoundingMethod = Nothing, Me._RoundingMethod))
                    command.Parameters.AddWithValue("@NumberPrintedCopies", SetNullValue(Me._NumberPrintedCopies = Nothing, Me._NumberPrintedCopies))
                    command.Parameters.AddWithValue("@SMTPServer", SetNullValue(String.IsNullOrWhiteSpace(Me._SMTPServer), Me._SMTPServer))
                    command.Parameters.AddWithValue("@SMTPPort", SetNullValue(Me._SMTPPort = Nothing, Me._SMTPPort))
                    command.Parameters.AddWithValue("@EnableSSL", SetNullValue(String.IsNullOrWhiteSpace(Me._EnableSSL), Me._EnableSSL))
                    command.Parameters.AddWithValue("@SSLEncryption", SetNullValue(String.IsNullOrWhiteSpace(Me._SSLEncryption), Me._SSLEncryption))
                    command.Parameters.AddWithValue("@SenderEmail", SetNullValue(String.IsNullOrWhiteSpace(Me._SenderEmail), Me._SenderEmail))
                    command.Parameters.AddWithValue("@SenderDisplayName", SetNullValue(String.IsNullOrWhiteSpace(Me._SenderDisplayName), Me._SenderDisplayName))
                    command.Parameters.AddWithValue("@SenderPassword", SetNullValue(String.IsNullOrWhiteSpace(Me._SenderPassword), Me._SenderPassword))
                    command.Parameters.AddWithValue("@EMailNotifyMinStock", SetNullValue(String.IsNullOrWhiteSpace(Me._EMailNotifyMinStock), Me._EMailNotifyMinStock))
                    command.Parameters.AddWithValue("@EmailSendTo", SetNullValue(String.IsNullOrWhiteSpace(Me._EmailSendTo), Me._EmailSendTo))
                    command.Parameters.AddWithValue("@LineToken", SetNullValue(String.IsNullOrWhiteSpace(Me._LineToken), Me._LineToken))
                    command.Parameters.AddWithValue("@LineUserID", SetNullValue(String.IsNullOrWhiteSpace(Me._LineUserID), Me._LineUserID))
                    command.Parameters.AddWithValue("@LineFTPServer", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPServer), Me._LineFTPServer))
                    command.Parameters.AddWithValue("@LineFTPUserName", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPUserName), Me._LineFTPUserName))
                    command.Parameters.AddWithValue("@LineFTPPassword", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPPassword), Me._LineFTPPassword))
                    command.Parameters.AddWithValue("@LineFTPUseShortLink", SetNullValue(String.IsNullOrWhiteSpace(Me._LineFTPUseShortLink), Me._LineFTPUseShortLink))
                    command.Parameters.AddWithValue("@LineNotifyLogIn", SetNullValue(String.IsNullOrWhiteSpace(Me._LineNotifyLogIn), Me._LineNotifyLogIn))
                    command.Parameters.AddWithValue("@LineNotifyLogOut", SetNullValue(String.IsNullOrWhiteSpace(Me._LineNotifyLogOut), Me._LineNotifyLogOut))
                    command.Parameters.AddWithValue("@LineNotifyMinStock", SetNullValue(String.IsNullOrWhiteSpace(Me._LineNotifyMinStock), Me._LineNotifyMinStock))
                    command.Parameters.AddWithValue("@EReceiptEnable", SetNullValue(String.IsNullOrWhiteSpace(Me._EReceiptEnable), Me._EReceiptEnable))
                    command.Parameters.AddWithValue("@EReceiptFolderPath", SetNullValue(String.IsNullOrWhiteSpace(Me._EReceiptFolderPath), Me._EReceiptFolderPath))
                    command.Parameters.AddWithValue("@EReceiptAutoDelete", SetNullValue(String.IsNullOrWhiteSpace(Me._EReceiptAutoDelete), Me._EReceiptAutoDelete))
                    command.Parameters.AddWithValue("@EReceiptKeepDays", SetNullValue(Me._EReceiptKeepDays = Nothing, Me._EReceiptKeepDays))
                    command.Parameters.AddWithValue("@EReceiptMaxSize", SetNullValue(Me._EReceiptMaxSize = Nothing, Me._EReceiptMaxSize))
                    command.Parameters.AddWithValue("@ModifyBy", SetNullValue(String.IsNullOrWhiteSpace(Me._ModifyBy), Me._ModifyBy))
                    command.Parameters.AddWithValue("@ModifyDate", SetNullValue(DatabaseUtilities.DateIsNullOrEmpty(Me._ModifyDate), Me._ModifyDate))
                    ' As in Insert, the row count is not read. An OptionID that matches no row
                    ' still returns True unless the procedure itself raises an error.
                    command.ExecuteNonQuery()
                End Using
            End Using

            Return True

        Catch ex As Exception
            ' Logged and turned into False. A direct call to Update fails without notice unless
            ' the caller checks the Boolean.
            log.Error("Update", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Deletes the row for OptionID. There is no return value, so the caller cannot tell a
    ''' deleted row from a missing one. Errors are logged and rethrown.
    ''' </summary>
    Public Shared Sub Remove(ByVal OptionID As String)

        ' The Try also covers opening the connection, so connection failures are logged under
        ' Remove before they are rethrown.
        Try

            ' Shared, so it needs no loaded object. An instance that still holds the deleted row
            ' keeps its values and its IsNew flag, and a later Save on that instance would call
            ' Update.
            Using connection As New SqlConnection(DatabaseUtilities.ConnectionString)
                connection.Open()
                Using command As SqlCommand = New SqlCommand("CMDeleteCMOption", connection)
                    command.CommandType = CommandType.StoredProcedure
                    ' The key is passed as it is. A Nothing OptionID leaves the parameter without
                    ' a value, as described for Insert.
                    command.Parameters.AddWithValue("@OptionID", OptionID)
                    command.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            ' The failure is logged and rethrown to the caller.
            log.Error("Remove", ex)
            Throw
        End Try

    End Sub

#End Region

#Region "Protected Methods"

    ''' <summary>
    '''   Returns DBNull.Value if the argument is null
    '''   Or Returns the same value otherwise.
    ''' </summary>
    Private Function SetNullValue(ByVal isNullValue As Boolean, ByVal value As Object) As Object
        ' The caller decides the null case. SetNullValue(True, "x") gives DBNull.Value, and
        ' SetNullValue(False, 0) gives a boxed 0. The Object return lets AddWithValue infer the
        ' SQL type from the boxed value.
        If isNullValue Then
            Return DBNull.Value
        Else
            ' The value is returned as it is, even when it is Nothing. For strings this never
            ' happens, because IsNullOrWhiteSpace is True for Nothing and the DBNull branch is
            ' taken instead.
            Return value
        End If
    End Function

#End Region

End Class
