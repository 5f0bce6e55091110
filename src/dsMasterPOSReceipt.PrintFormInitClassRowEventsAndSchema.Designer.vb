Option Strict Off
Option Explicit On

Partial Public Class dsMasterPOSReceipt
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrintFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of PrintFormRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnOrgTaxID = New Global.System.Data.DataColumn("OrgTaxID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgTaxID)
            Me.columnOrgBusinessReg = New Global.System.Data.DataColumn("OrgBusinessReg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgBusinessReg)
            Me.columnOrgCode = New Global.System.Data.DataColumn("OrgCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgCode)
            Me.columnOrgName = New Global.System.Data.DataColumn("OrgName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgName)
            Me.columnOrgAddr1 = New Global.System.Data.DataColumn("OrgAddr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddr1)
            Me.columnOrgAddr2 = New Global.System.Data.DataColumn("OrgAddr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddr2)
            Me.columnOrgAddr3 = New Global.System.Data.DataColumn("OrgAddr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddr3)
            Me.columnOrgAddr4 = New Global.System.Data.DataColumn("OrgAddr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddr4)
            Me.columnOrgNameEng = New Global.System.Data.DataColumn("OrgNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgNameEng)
            Me.columnOrgAddrEng1 = New Global.System.Data.DataColumn("OrgAddrEng1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddrEng1)
            Me.columnOrgAddrEng2 = New Global.System.Data.DataColumn("OrgAddrEng2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddrEng2)
            Me.columnOrgAddrEng3 = New Global.System.Data.DataColumn("OrgAddrEng3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddrEng3)
            Me.columnOrgAddrEng4 = New Global.System.Data.DataColumn("OrgAddrEng4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgAddrEng4)
            Me.columnOrgTel = New Global.System.Data.DataColumn("OrgTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgTel)
            Me.columnOrgFax = New Global.System.Data.DataColumn("OrgFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgFax)
            Me.columnOrgLogo = New Global.System.Data.DataColumn("OrgLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgLogo)
            Me.columnOrgWebSite = New Global.System.Data.DataColumn("OrgWebSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgWebSite)
            Me.columnOrgEmail = New Global.System.Data.DataColumn("OrgEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgEmail)
            Me.columnOrgEstablishment = New Global.System.Data.DataColumn("OrgEstablishment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgEstablishment)
            Me.columnOrgBranchNo = New Global.System.Data.DataColumn("OrgBranchNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgBranchNo)
            Me.columnCopyNumber = New Global.System.Data.DataColumn("CopyNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopyNumber)
            Me.columnDocType = New Global.System.Data.DataColumn("DocType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocType)
            Me.columnDocCode = New Global.System.Data.DataColumn("DocCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocCode)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnDocCodeRef = New Global.System.Data.DataColumn("DocCodeRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocCodeRef)
            Me.columnMemberID = New Global.System.Data.DataColumn("MemberID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberID)
            Me.columnMemberCode = New Global.System.Data.DataColumn("MemberCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberCode)
            Me.columnMemberName = New Global.System.Data.DataColumn("MemberName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberName)
            Me.columnMemberNameEng = New Global.System.Data.DataColumn("MemberNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberNameEng)
            Me.columnMemberShortName = New Global.System.Data.DataColumn("MemberShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberShortName)
            Me.columnMemberAddr1 = New Global.System.Data.DataColumn("MemberAddr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberAddr1)
            Me.columnMemberAddr2 = New Global.System.Data.DataColumn("MemberAddr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberAddr2)
            Me.columnMemberAddr3 = New Global.System.Data.DataColumn("MemberAddr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberAddr3)
            Me.columnMemberAddr4 = New Global.System.Data.DataColumn("MemberAddr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberAddr4)
            Me.columnMemberTel = New Global.System.Data.DataColumn("MemberTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberTel)
            Me.columnMemberEmail = New Global.System.Data.DataColumn("MemberEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberEmail)
            Me.columnMemberCardID = New Global.System.Data.DataColumn("MemberCardID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberCardID)
            Me.columnMemberSex = New Global.System.Data.DataColumn("MemberSex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberSex)
            Me.columnMemberCardCode = New Global.System.Data.DataColumn("MemberCardCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberCardCode)
            Me.columnMemberBirthDay = New Global.System.Data.DataColumn("MemberBirthDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberBirthDay)
            Me.columnMemberIssueDate = New Global.System.Data.DataColumn("MemberIssueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberIssueDate)
            Me.columnMemberExpireDate = New Global.System.Data.DataColumn("MemberExpireDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberExpireDate)
            Me.columnMemberTypeCode = New Global.System.Data.DataColumn("MemberTypeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberTypeCode)
            Me.columnMemberTypeName = New Global.System.Data.DataColumn("MemberTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberTypeName)
            Me.columnMemberTypeNameEng = New Global.System.Data.DataColumn("MemberTypeNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMemberTypeNameEng)
            Me.columnEmpCode = New Global.System.Data.DataColumn("EmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpCode)
            Me.columnEmpName = New Global.System.Data.DataColumn("EmpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpName)
            Me.columnEmpNameEng = New Global.System.Data.DataColumn("EmpNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpNameEng)
            Me.columnEmpShortName = New Global.System.Data.DataColumn("EmpShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpShortName)
            Me.columnSaleCode = New Global.System.Data.DataColumn("SaleCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaleCode)
            Me.columnSaleName = New Global.System.Data.DataColumn("SaleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaleName)
            Me.columnSaleNameEng = New Global.System.Data.DataColumn("SaleNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaleNameEng)
            Me.columnSaleShortName = New Global.System.Data.DataColumn("SaleShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaleShortName)
            Me.columnSaleTel = New Global.System.Data.DataColumn("SaleTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaleTel)
            Me.columnVatType = New Global.System.Data.DataColumn("VatType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatType)
            Me.columnAmt = New Global.System.Data.DataColumn("Amt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmt)
            Me.columnDiscFormula = New Global.System.Data.DataColumn("DiscFormula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscFormula)
            Me.columnDiscAmt = New Global.System.Data.DataColumn("DiscAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscAmt)
            Me.columnVatBase = New Global.System.Data.DataColumn("VatBase", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatBase)
            Me.columnVatRate = New Global.System.Data.DataColumn("VatRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatRate)
            Me.columnVatAmt = New Global.System.Data.DataColumn("VatAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVatAmt)
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnCash = New Global.System.Data.DataColumn("Cash", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCash)
            Me.columnCheque = New Global.System.Data.DataColumn("Cheque", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheque)
            Me.columnCreditCard = New Global.System.Data.DataColumn("CreditCard", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCard)
            Me.columnVoucher = New Global.System.Data.DataColumn("Voucher", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVoucher)
            Me.columnTransferMoney = New Global.System.Data.DataColumn("TransferMoney", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransferMoney)
            Me.columnReceiveMoney = New Global.System.Data.DataColumn("ReceiveMoney", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceiveMoney)
            Me.columnChangeMoney = New Global.System.Data.DataColumn("ChangeMoney", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeMoney)
            Me.columnRoundDiff = New Global.System.Data.DataColumn("RoundDiff", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoundDiff)
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoints)
            Me.columnTotalTextThai = New Global.System.Data.DataColumn("TotalTextThai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTextThai)
            Me.columnTotalTextEng = New Global.System.Data.DataColumn("TotalTextEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTextEng)
            Me.columnIsCanceled = New Global.System.Data.DataColumn("IsCanceled", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsCanceled)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnDTProductID = New Global.System.Data.DataColumn("DTProductID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductID)
            Me.columnDTProductCode = New Global.System.Data.DataColumn("DTProductCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductCode)
            Me.columnDTProductName = New Global.System.Data.DataColumn("DTProductName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductName)
            Me.columnDTProductNameEng = New Global.System.Data.DataColumn("DTProductNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductNameEng)
            Me.columnDTProductNamePOS = New Global.System.Data.DataColumn("DTProductNamePOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductNamePOS)
            Me.columnDTProductBarcode = New Global.System.Data.DataColumn("DTProductBarcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductBarcode)
            Me.columnDTUnitCode = New Global.System.Data.DataColumn("DTUnitCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTUnitCode)
            Me.columnDTUnitName = New Global.System.Data.DataColumn("DTUnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTUnitName)
            Me.columnDTUnitNameEng = New Global.System.Data.DataColumn("DTUnitNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTUnitNameEng)
            Me.columnDTIsCalStock = New Global.System.Data.DataColumn("DTIsCalStock", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsCalStock)
            Me.columnDTIsCalVat = New Global.System.Data.DataColumn("DTIsCalVat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsCalVat)
            Me.columnDTIsCollectPoints = New Global.System.Data.DataColumn("DTIsCollectPoints", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsCollectPoints)
            Me.columnDTIsAllowDiscount = New Global.System.Data.DataColumn("DTIsAllowDiscount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsAllowDiscount)
            Me.columnDTIsSerialNo = New Global.System.Data.DataColumn("DTIsSerialNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsSerialNo)
            Me.columnDTIsProductSet = New Global.System.Data.DataColumn("DTIsProductSet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsProductSet)
            Me.columnDTWarrantyPeriod = New Global.System.Data.DataColumn("DTWarrantyPeriod", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTWarrantyPeriod)
            Me.columnDTWarrantyUnit = New Global.System.Data.DataColumn("DTWarrantyUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTWarrantyUnit)
            Me.columnDTAmtQty = New Global.System.Data.DataColumn("DTAmtQty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTAmtQty)
            Me.columnDTAmtPrice = New Global.System.Data.DataColumn("DTAmtPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTAmtPrice)
            Me.columnDTDiscAmt = New Global.System.Data.DataColumn("DTDiscAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTDiscAmt)
            Me.columnDTDiscFormula = New Global.System.Data.DataColumn("DTDiscFormula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTDiscFormula)
            Me.columnDTAmtTotal = New Global.System.Data.DataColumn("DTAmtTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTAmtTotal)
            Me.columnDTRemark = New Global.System.Data.DataColumn("DTRemark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTRemark)
            Me.columnDTListNo = New Global.System.Data.DataColumn("DTListNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTListNo)
            Me.columnPOSCode = New Global.System.Data.DataColumn("POSCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSCode)
            Me.columnPOSName = New Global.System.Data.DataColumn("POSName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSName)
            Me.columnPOSNumber = New Global.System.Data.DataColumn("POSNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSNumber)
            Me.columnOrgTaxID.MaxLength = 50
            Me.columnOrgBusinessReg.MaxLength = 50
            Me.columnOrgCode.MaxLength = 20
            Me.columnOrgName.MaxLength = 200
            Me.columnOrgAddr1.MaxLength = 250
            Me.columnOrgAddr2.MaxLength = 250
            Me.columnOrgAddr3.MaxLength = 250
            Me.columnOrgAddr4.MaxLength = 250
            Me.columnOrgNameEng.MaxLength = 200
            Me.columnOrgAddrEng1.MaxLength = 250
            Me.columnOrgAddrEng2.MaxLength = 250
            Me.columnOrgAddrEng3.MaxLength = 250
            Me.columnOrgAddrEng4.MaxLength = 250
            Me.columnOrgTel.MaxLength = 250
            Me.columnOrgFax.MaxLength = 250
            Me.columnOrgWebSite.MaxLength = 250
            Me.columnOrgEmail.MaxLength = 250
            Me.columnOrgEstablishment.MaxLength = 50
            Me.columnOrgBranchNo.MaxLength = 50
            Me.columnDocType.MaxLength = 50
            Me.columnDocCode.MaxLength = 20
            Me.columnDocCodeRef.MaxLength = 20
            Me.columnMemberID.MaxLength = 50
            Me.columnMemberCode.MaxLength = 50
            Me.columnMemberName.MaxLength = 150
            Me.columnMemberNameEng.MaxLength = 150
            Me.columnMemberShortName.MaxLength = 100
            Me.columnMemberAddr1.MaxLength = 250
            Me.columnMemberAddr2.MaxLength = 250
            Me.columnMemberAddr3.MaxLength = 250
            Me.columnMemberAddr4.MaxLength = 250
            Me.columnMemberTel.MaxLength = 150
            Me.columnMemberEmail.MaxLength = 150
            Me.columnMemberCardID.MaxLength = 50
            Me.columnMemberSex.MaxLength = 10
            Me.columnMemberCardCode.MaxLength = 50
            Me.columnMemberTypeCode.MaxLength = 50
            Me.columnMemberTypeName.MaxLength = 150
            Me.columnMemberTypeNameEng.MaxLength = 150
            Me.columnEmpCode.MaxLength = 50
            Me.columnEmpName.MaxLength = 150
            Me.columnEmpNameEng.MaxLength = 150
            Me.columnEmpShortName.MaxLength = 150
            Me.columnSaleCode.MaxLength = 50
            Me.columnSaleName.MaxLength = 150
            Me.columnSaleNameEng.MaxLength = 150
            Me.columnSaleShortName.MaxLength = 150
            Me.columnSaleTel.MaxLength = 150
            Me.columnVatType.MaxLength = 10
            Me.columnDiscFormula.MaxLength = 150
            Me.columnTotalTextThai.MaxLength = 500
            Me.columnTotalTextEng.MaxLength = 500
            Me.columnIsCanceled.MaxLength = 1
            Me.columnRemark.MaxLength = 250
            Me.columnDTProductID.MaxLength = 50
            Me.columnDTProductCode.MaxLength = 50
            Me.columnDTProductName.MaxLength = 200
            Me.columnDTProductNameEng.MaxLength = 200
            Me.columnDTProductNamePOS.MaxLength = 200
            Me.columnDTProductBarcode.MaxLength = 100
            Me.columnDTUnitCode.MaxLength = 50
            Me.columnDTUnitName.MaxLength = 150
            Me.columnDTUnitNameEng.MaxLength = 150
            Me.columnDTIsCalStock.MaxLength = 1
            Me.columnDTIsCalVat.MaxLength = 1
            Me.columnDTIsCollectPoints.MaxLength = 1
            Me.columnDTIsAllowDiscount.MaxLength = 1
            Me.columnDTIsSerialNo.MaxLength = 1
            Me.columnDTIsProductSet.MaxLength = 1
            Me.columnDTWarrantyUnit.MaxLength = 10
            Me.columnDTDiscFormula.MaxLength = 150
            Me.columnDTRemark.MaxLength = 250
            Me.columnPOSCode.MaxLength = 50
            Me.columnPOSName.MaxLength = 150
            Me.columnPOSNumber.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPrintFormRow() As PrintFormRow
            Return CType(Me.NewRow,PrintFormRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PrintFormRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PrintFormRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PrintFormRowChangedEvent) Is Nothing) Then
                RaiseEvent PrintFormRowChanged(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PrintFormRowChangingEvent) Is Nothing) Then
                RaiseEvent PrintFormRowChanging(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PrintFormRowDeletedEvent) Is Nothing) Then
                RaiseEvent PrintFormRowDeleted(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PrintFormRowDeletingEvent) Is Nothing) Then
                RaiseEvent PrintFormRowDeleting(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePrintFormRow(ByVal row As PrintFormRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsMasterPOSReceipt = New dsMasterPOSReceipt
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PrintFormDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PrintFormRow
        Inherits Global.System.Data.DataRow
        
        Private tablePrintForm As PrintFormDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePrintForm = CType(Me.Table,PrintFormDataTable)
        End Sub
        
    End Class
    
End Class
