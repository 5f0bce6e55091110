Partial Public Class dsMasterPOSReceipt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrintFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of PrintFormRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPrintFormRow( _
                    ByVal OrgTaxID As String,  _
                    ByVal OrgBusinessReg As String,  _
                    ByVal OrgCode As String,  _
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
                    ByVal CopyNumber As Integer,  _
                    ByVal DocType As String,  _
                    ByVal DocCode As String,  _
                    ByVal DocDate As Date,  _
                    ByVal DocCodeRef As String,  _
                    ByVal MemberID As String,  _
                    ByVal MemberCode As String,  _
                    ByVal MemberName As String,  _
                    ByVal MemberNameEng As String,  _
                    ByVal MemberShortName As String,  _
                    ByVal MemberAddr1 As String,  _
                    ByVal MemberAddr2 As String,  _
                    ByVal MemberAddr3 As String,  _
                    ByVal MemberAddr4 As String,  _
                    ByVal MemberTel As String,  _
                    ByVal MemberEmail As String,  _
                    ByVal MemberCardID As String,  _
                    ByVal MemberSex As String,  _
                    ByVal MemberCardCode As String,  _
                    ByVal MemberBirthDay As Date,  _
                    ByVal MemberIssueDate As Date,  _
                    ByVal MemberExpireDate As Date,  _
                    ByVal MemberTypeCode As String,  _
                    ByVal MemberTypeName As String,  _
                    ByVal MemberTypeNameEng As String,  _
                    ByVal EmpCode As String,  _
                    ByVal EmpName As String,  _
                    ByVal EmpNameEng As String,  _
                    ByVal EmpShortName As String,  _
                    ByVal SaleCode As String,  _
                    ByVal SaleName As String,  _
                    ByVal SaleNameEng As String,  _
                    ByVal SaleShortName As String,  _
                    ByVal SaleTel As String,  _
                    ByVal VatType As String,  _
                    ByVal Amt As Decimal,  _
                    ByVal DiscFormula As String,  _
                    ByVal DiscAmt As Decimal,  _
                    ByVal VatBase As Decimal,  _
                    ByVal VatRate As Decimal,  _
                    ByVal VatAmt As Decimal,  _
                    ByVal GrandTotal As Decimal,  _
                    ByVal Credit As Decimal,  _
                    ByVal Cash As Decimal,  _
                    ByVal Cheque As Decimal,  _
                    ByVal CreditCard As Decimal,  _
                    ByVal Voucher As Decimal,  _
                    ByVal TransferMoney As Decimal,  _
                    ByVal ReceiveMoney As Decimal,  _
                    ByVal ChangeMoney As Decimal,  _
                    ByVal RoundDiff As Decimal,  _
                    ByVal Points As Integer,  _
                    ByVal TotalTextThai As String,  _
                    ByVal TotalTextEng As String,  _
                    ByVal IsCanceled As String,  _
                    ByVal Remark As String,  _
                    ByVal DTProductID As String,  _
                    ByVal DTProductCode As String,  _
                    ByVal DTProductName As String,  _
                    ByVal DTProductNameEng As String,  _
                    ByVal DTProductNamePOS As String,  _
                    ByVal DTProductBarcode As String,  _
                    ByVal DTUnitCode As String,  _
                    ByVal DTUnitName As String,  _
                    ByVal DTUnitNameEng As String,  _
                    ByVal DTIsCalStock As String,  _
                    ByVal DTIsCalVat As String,  _
                    ByVal DTIsCollectPoints As String,  _
                    ByVal DTIsAllowDiscount As String,  _
                    ByVal DTIsSerialNo As String,  _
                    ByVal DTIsProductSet As String,  _
                    ByVal DTWarrantyPeriod As Integer,  _
                    ByVal DTWarrantyUnit As String,  _
                    ByVal DTAmtQty As Decimal,  _
                    ByVal DTAmtPrice As Decimal,  _
                    ByVal DTDiscAmt As Decimal,  _
                    ByVal DTDiscFormula As String,  _
                    ByVal DTAmtTotal As Decimal,  _
                    ByVal DTRemark As String,  _
                    ByVal DTListNo As Integer,  _
                    ByVal POSCode As String,  _
                    ByVal POSName As String,  _
                    ByVal POSNumber As String) As PrintFormRow
            Dim rowPrintFormRow As PrintFormRow = CType(Me.NewRow,PrintFormRow)
            Dim columnValuesArray() As Object = New Object() {OrgTaxID, OrgBusinessReg, OrgCode, OrgName, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, OrgEstablishment, OrgBranchNo, CopyNumber, DocType, DocCode, DocDate, DocCodeRef, MemberID, MemberCode, MemberName, MemberNameEng, MemberShortName, MemberAddr1, MemberAddr2, MemberAddr3, MemberAddr4, MemberTel, MemberEmail, MemberCardID, MemberSex, MemberCardCode, MemberBirthDay, MemberIssueDate, MemberExpireDate, MemberTypeCode, MemberTypeName, MemberTypeNameEng, EmpCode, EmpName, EmpNameEng, EmpShortName, SaleCode, SaleName, SaleNameEng, SaleShortName, SaleTel, VatType, Amt, DiscFormula, DiscAmt, VatBase, VatRate, VatAmt, GrandTotal, Credit, Cash, Cheque, CreditCard, Voucher, TransferMoney, ReceiveMoney, ChangeMoney, RoundDiff, Points, TotalTextThai, TotalTextEng, IsCanceled, Remark, DTProductID, DTProductCode, DTProductName, DTProductNameEng, DTProductNamePOS, DTProductBarcode, DTUnitCode, DTUnitName, DTUnitNameEng, DTIsCalStock, DTIsCalVat, DTIsCollectPoints, DTIsAllowDiscount, DTIsSerialNo, DTIsProductSet, DTWarrantyPeriod, DTWarrantyUnit, DTAmtQty, DTAmtPrice, DTDiscAmt, DTDiscFormula, DTAmtTotal, DTRemark, DTListNo, POSCode, POSName, POSNumber}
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnOrgTaxID = MyBase.Columns("OrgTaxID")
            Me.columnOrgBusinessReg = MyBase.Columns("OrgBusinessReg")
            Me.columnOrgCode = MyBase.Columns("OrgCode")
            Me.columnOrgName = MyBase.Columns("OrgName")
            Me.columnOrgAddr1 = MyBase.Columns("OrgAddr1")
            Me.columnOrgAddr2 = MyBase.Columns("OrgAddr2")
            Me.columnOrgAddr3 = MyBase.Columns("OrgAddr3")
            Me.columnOrgAddr4 = MyBase.Columns("OrgAddr4")
            Me.columnOrgNameEng = MyBase.Columns("OrgNameEng")
            Me.columnOrgAddrEng1 = MyBase.Columns("OrgAddrEng1")
            Me.columnOrgAddrEng2 = MyBase.Columns("OrgAddrEng2")
            Me.columnOrgAddrEng3 = MyBase.Columns("OrgAddrEng3")
            Me.columnOrgAddrEng4 = MyBase.Columns("OrgAddrEng4")
            Me.columnOrgTel = MyBase.Columns("OrgTel")
            Me.columnOrgFax = MyBase.Columns("OrgFax")
            Me.columnOrgLogo = MyBase.Columns("OrgLogo")
            Me.columnOrgWebSite = MyBase.Columns("OrgWebSite")
            Me.columnOrgEmail = MyBase.Columns("OrgEmail")
            Me.columnOrgEstablishment = MyBase.Columns("OrgEstablishment")
            Me.columnOrgBranchNo = MyBase.Columns("OrgBranchNo")
            Me.columnCopyNumber = MyBase.Columns("CopyNumber")
            Me.columnDocType = MyBase.Columns("DocType")
            Me.columnDocCode = MyBase.Columns("DocCode")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnDocCodeRef = MyBase.Columns("DocCodeRef")
            Me.columnMemberID = MyBase.Columns("MemberID")
            Me.columnMemberCode = MyBase.Columns("MemberCode")
            Me.columnMemberName = MyBase.Columns("MemberName")
            Me.columnMemberNameEng = MyBase.Columns("MemberNameEng")
            Me.columnMemberShortName = MyBase.Columns("MemberShortName")
            Me.columnMemberAddr1 = MyBase.Columns("MemberAddr1")
            Me.columnMemberAddr2 = MyBase.Columns("MemberAddr2")
            Me.columnMemberAddr3 = MyBase.Columns("MemberAddr3")
            Me.columnMemberAddr4 = MyBase.Columns("MemberAddr4")
            Me.columnMemberTel = MyBase.Columns("MemberTel")
            Me.columnMemberEmail = MyBase.Columns("MemberEmail")
            Me.columnMemberCardID = MyBase.Columns("MemberCardID")
            Me.columnMemberSex = MyBase.Columns("MemberSex")
            Me.columnMemberCardCode = MyBase.Columns("MemberCardCode")
            Me.columnMemberBirthDay = MyBase.Columns("MemberBirthDay")
            Me.columnMemberIssueDate = MyBase.Columns("MemberIssueDate")
            Me.columnMemberExpireDate = MyBase.Columns("MemberExpireDate")
            Me.columnMemberTypeCode = MyBase.Columns("MemberTypeCode")
            Me.columnMemberTypeName = MyBase.Columns("MemberTypeName")
            Me.columnMemberTypeNameEng = MyBase.Columns("MemberTypeNameEng")
            Me.columnEmpCode = MyBase.Columns("EmpCode")
            Me.columnEmpName = MyBase.Columns("EmpName")
            Me.columnEmpNameEng = MyBase.Columns("EmpNameEng")
            Me.columnEmpShortName = MyBase.Columns("EmpShortName")
            Me.columnSaleCode = MyBase.Columns("SaleCode")
            Me.columnSaleName = MyBase.Columns("SaleName")
            Me.columnSaleNameEng = MyBase.Columns("SaleNameEng")
            Me.columnSaleShortName = MyBase.Columns("SaleShortName")
            Me.columnSaleTel = MyBase.Columns("SaleTel")
            Me.columnVatType = MyBase.Columns("VatType")
            Me.columnAmt = MyBase.Columns("Amt")
            Me.columnDiscFormula = MyBase.Columns("DiscFormula")
            Me.columnDiscAmt = MyBase.Columns("DiscAmt")
            Me.columnVatBase = MyBase.Columns("VatBase")
            Me.columnVatRate = MyBase.Columns("VatRate")
            Me.columnVatAmt = MyBase.Columns("VatAmt")
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnCash = MyBase.Columns("Cash")
            Me.columnCheque = MyBase.Columns("Cheque")
            Me.columnCreditCard = MyBase.Columns("CreditCard")
            Me.columnVoucher = MyBase.Columns("Voucher")
            Me.columnTransferMoney = MyBase.Columns("TransferMoney")
            Me.columnReceiveMoney = MyBase.Columns("ReceiveMoney")
            Me.columnChangeMoney = MyBase.Columns("ChangeMoney")
            Me.columnRoundDiff = MyBase.Columns("RoundDiff")
            Me.columnPoints = MyBase.Columns("Points")
            Me.columnTotalTextThai = MyBase.Columns("TotalTextThai")
            Me.columnTotalTextEng = MyBase.Columns("TotalTextEng")
            Me.columnIsCanceled = MyBase.Columns("IsCanceled")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnDTProductID = MyBase.Columns("DTProductID")
            Me.columnDTProductCode = MyBase.Columns("DTProductCode")
            Me.columnDTProductName = MyBase.Columns("DTProductName")
            Me.columnDTProductNameEng = MyBase.Columns("DTProductNameEng")
            Me.columnDTProductNamePOS = MyBase.Columns("DTProductNamePOS")
            Me.columnDTProductBarcode = MyBase.Columns("DTProductBarcode")
            Me.columnDTUnitCode = MyBase.Columns("DTUnitCode")
            Me.columnDTUnitName = MyBase.Columns("DTUnitName")
            Me.columnDTUnitNameEng = MyBase.Columns("DTUnitNameEng")
            Me.columnDTIsCalStock = MyBase.Columns("DTIsCalStock")
            Me.columnDTIsCalVat = MyBase.Columns("DTIsCalVat")
            Me.columnDTIsCollectPoints = MyBase.Columns("DTIsCollectPoints")
            Me.columnDTIsAllowDiscount = MyBase.Columns("DTIsAllowDiscount")
            Me.columnDTIsSerialNo = MyBase.Columns("DTIsSerialNo")
            Me.columnDTIsProductSet = MyBase.Columns("DTIsProductSet")
            Me.columnDTWarrantyPeriod = MyBase.Columns("DTWarrantyPeriod")
            Me.columnDTWarrantyUnit = MyBase.Columns("DTWarrantyUnit")
            Me.columnDTAmtQty = MyBase.Columns("DTAmtQty")
            Me.columnDTAmtPrice = MyBase.Columns("DTAmtPrice")
            Me.columnDTDiscAmt = MyBase.Columns("DTDiscAmt")
            Me.columnDTDiscFormula = MyBase.Columns("DTDiscFormula")
            Me.columnDTAmtTotal = MyBase.Columns("DTAmtTotal")
            Me.columnDTRemark = MyBase.Columns("DTRemark")
            Me.columnDTListNo = MyBase.Columns("DTListNo")
            Me.columnPOSCode = MyBase.Columns("POSCode")
            Me.columnPOSName = MyBase.Columns("POSName")
            Me.columnPOSNumber = MyBase.Columns("POSNumber")
        End Sub
        
    End Class
    
End Class
