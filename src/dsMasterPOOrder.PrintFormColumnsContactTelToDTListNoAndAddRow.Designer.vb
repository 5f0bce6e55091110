Option Strict Off
Option Explicit On

Partial Public Class dsMasterPOOrder
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrintFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of PrintFormRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ContactTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PositionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPositionName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmpCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmpNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmpTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmpSignatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpSignature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreditDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ShipDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProductTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VatTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DiscFormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscFormula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DiscAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VatBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VatRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VatAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVatAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GrandTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrandTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TotalTextThaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTextThai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TotalTextEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalTextEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreateByEmpCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateByEmpCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreateByEmpNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateByEmpName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModifyByEmpCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifyByEmpCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModifyByEmpNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifyByEmpName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModifyDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifyDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrintDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductNameEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductNameEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductNamePOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductNamePOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductBarCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductBarCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductNameRemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductNameRemark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTProductImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTProductImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTUnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTUnitCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTUnitCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTUnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTUnitName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTUnitNameEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTUnitNameEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTIsCalStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTIsCalStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTIsCalVatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTIsCalVat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTIsSerialNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTIsSerialNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTAmtQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTAmtQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTAmtPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTAmtPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTDiscAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTDiscAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTDiscFormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTDiscFormula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTAmtTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTAmtTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DTListNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDTListNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PrintFormRow
            Get
                Return CType(Me.Rows(index),PrintFormRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPrintFormRow(ByVal row As PrintFormRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPrintFormRow( _
                    ByVal OrgTaxID As String,  _
                    ByVal OrgBusinessReg As String,  _
                    ByVal OrgName As String,  _
                    ByVal OrgAddr1 As String,  _
                    ByVal OrgAddr2 As String,  _
                    ByVal OrgAddr3 As String,  _
                    ByVal OrgAddr4 As String,  _
                    ByVal OrgNameEng As String,  _
                    ByVal OrgAddrEng1 As String,  _
                    ByVal OrgAddrEng2 As String,  _
                    ByVal OrgAddrEng3 As String,  _
                    ByVal OrgAddrEng4 As String,  _
                    ByVal OrgTel As String,  _
                    ByVal OrgFax As String,  _
                    ByVal OrgLogo() As Byte,  _
                    ByVal OrgWebSite As String,  _
                    ByVal OrgEmail As String,  _
                    ByVal OrgEstablishment As String,  _
                    ByVal OrgBranchNo As String,  _
                    ByVal DocID As String,  _
                    ByVal DocCode As String,  _
                    ByVal DocDate As Date,  _
                    ByVal VendorQuote As String,  _
                    ByVal VendorCode As String,  _
                    ByVal VendorType As String,  _
                    ByVal VendorName As String,  _
                    ByVal VendorNameEng As String,  _
                    ByVal VendorShortName As String,  _
                    ByVal VendorAddr1 As String,  _
                    ByVal VendorAddr2 As String,  _
                    ByVal VendorAddr3 As String,  _
                    ByVal VendorAddr4 As String,  _
                    ByVal VendorTel As String,  _
                    ByVal VendorFax As String,  _
                    ByVal VendorWebSite As String,  _
                    ByVal VendorEmail As String,  _
                    ByVal VendorTaxID As String,  _
                    ByVal VendorCardID As String,  _
                    ByVal VendorEstablishment As String,  _
                    ByVal VendorBranchNo As String,  _
                    ByVal ContactName As String,  _
                    ByVal ContactTel As String,  _
                    ByVal ContactEmail As String,  _
                    ByVal PositionName As String,  _
                    ByVal EmpCode As String,  _
                    ByVal EmpName As String,  _
                    ByVal EmpTel As String,  _
                    ByVal EmpSignature() As Byte,  _
                    ByVal CreditDay As Integer,  _
                    ByVal DueDate As Date,  _
                    ByVal ShipDate As Date,  _
                    ByVal ProductType As String,  _
                    ByVal VatType As String,  _
                    ByVal Amt As Decimal,  _
                    ByVal DiscFormula As String,  _
                    ByVal DiscAmt As Decimal,  _
                    ByVal VatBase As Decimal,  _
                    ByVal VatRate As Decimal,  _
                    ByVal VatAmt As Decimal,  _
                    ByVal GrandTotal As Decimal,  _
                    ByVal TotalTextThai As String,  _
                    ByVal TotalTextEng As String,  _
                    ByVal Remark As String,  _
                    ByVal CreateByEmpCode As String,  _
                    ByVal CreateByEmpName As String,  _
                    ByVal ModifyByEmpCode As String,  _
                    ByVal ModifyByEmpName As String,  _
                    ByVal CreateDate As Date,  _
                    ByVal ModifyDate As Date,  _
                    ByVal PrintDate As Date,  _
                    ByVal DTID As String,  _
                    ByVal DTProductID As String,  _
                    ByVal DTProductCode As String,  _
                    ByVal DTProductName As String,  _
                    ByVal DTProductNameEng As String,  _
                    ByVal DTProductNamePOS As String,  _
                    ByVal DTProductBarCode As String,  _
                    ByVal DTProductNameRemark As String,  _
                    ByVal DTProductImage() As Byte,  _
                    ByVal DTUnitID As String,  _
                    ByVal DTUnitCode As String,  _
                    ByVal DTUnitName As String,  _
                    ByVal DTUnitNameEng As String,  _
                    ByVal DTIsCalStock As String,  _
                    ByVal DTIsCalVat As String,  _
                    ByVal DTIsSerialNo As String,  _
                    ByVal DTAmtQty As Decimal,  _
                    ByVal DTAmtPrice As Decimal,  _
                    ByVal DTDiscAmt As Decimal,  _
                    ByVal DTDiscFormula As String,  _
                    ByVal DTAmtTotal As Decimal,  _
                    ByVal DTListNo As Short) As PrintFormRow
            Dim rowPrintFormRow As PrintFormRow = CType(Me.NewRow,PrintFormRow)
            Dim columnValuesArray() As Object = New Object() {OrgTaxID, OrgBusinessReg, OrgName, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, OrgEstablishment, OrgBranchNo, DocID, DocCode, DocDate, VendorQuote, VendorCode, VendorType, VendorName, VendorNameEng, VendorShortName, VendorAddr1, VendorAddr2, VendorAddr3, VendorAddr4, VendorTel, VendorFax, VendorWebSite, VendorEmail, VendorTaxID, VendorCardID, VendorEstablishment, VendorBranchNo, ContactName, ContactTel, ContactEmail, PositionName, EmpCode, EmpName, EmpTel, EmpSignature, CreditDay, DueDate, ShipDate, ProductType, VatType, Amt, DiscFormula, DiscAmt, VatBase, VatRate, VatAmt, GrandTotal, TotalTextThai, TotalTextEng, Remark, CreateByEmpCode, CreateByEmpName, ModifyByEmpCode, ModifyByEmpName, CreateDate, ModifyDate, PrintDate, DTID, DTProductID, DTProductCode, DTProductName, DTProductNameEng, DTProductNamePOS, DTProductBarCode, DTProductNameRemark, DTProductImage, DTUnitID, DTUnitCode, DTUnitName, DTUnitNameEng, DTIsCalStock, DTIsCalVat, DTIsSerialNo, DTAmtQty, DTAmtPrice, DTDiscAmt, DTDiscFormula, DTAmtTotal, DTListNo}
            rowPrintFormRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPrintFormRow)
            Return rowPrintFormRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PrintFormDataTable = CType(MyBase.Clone,PrintFormDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PrintFormDataTable()
        End Function
        
    End Class
    
End Class
