Partial Public Class dsMasterPOOrder
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrintFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of PrintFormRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnOrgTaxID = MyBase.Columns("OrgTaxID")
            Me.columnOrgBusinessReg = MyBase.Columns("OrgBusinessReg")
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
            Me.columnDocID = MyBase.Columns("DocID")
            Me.columnDocCode = MyBase.Columns("DocCode")
            Me.columnDocDate = MyBase.Columns("DocDate")
            Me.columnVendorQuote = MyBase.Columns("VendorQuote")
            Me.columnVendorCode = MyBase.Columns("VendorCode")
            Me.columnVendorType = MyBase.Columns("VendorType")
            Me.columnVendorName = MyBase.Columns("VendorName")
            Me.columnVendorNameEng = MyBase.Columns("VendorNameEng")
            Me.columnVendorShortName = MyBase.Columns("VendorShortName")
            Me.columnVendorAddr1 = MyBase.Columns("VendorAddr1")
            Me.columnVendorAddr2 = MyBase.Columns("VendorAddr2")
            Me.columnVendorAddr3 = MyBase.Columns("VendorAddr3")
            Me.columnVendorAddr4 = MyBase.Columns("VendorAddr4")
            Me.columnVendorTel = MyBase.Columns("VendorTel")
            Me.columnVendorFax = MyBase.Columns("VendorFax")
            Me.columnVendorWebSite = MyBase.Columns("VendorWebSite")
            Me.columnVendorEmail = MyBase.Columns("VendorEmail")
            Me.columnVendorTaxID = MyBase.Columns("VendorTaxID")
            Me.columnVendorCardID = MyBase.Columns("VendorCardID")
            Me.columnVendorEstablishment = MyBase.Columns("VendorEstablishment")
            Me.columnVendorBranchNo = MyBase.Columns("VendorBranchNo")
            Me.columnContactName = MyBase.Columns("ContactName")
            Me.columnContactTel = MyBase.Columns("ContactTel")
            Me.columnContactEmail = MyBase.Columns("ContactEmail")
            Me.columnPositionName = MyBase.Columns("PositionName")
            Me.columnEmpCode = MyBase.Columns("EmpCode")
            Me.columnEmpName = MyBase.Columns("EmpName")
            Me.columnEmpTel = MyBase.Columns("EmpTel")
            Me.columnEmpSignature = MyBase.Columns("EmpSignature")
            Me.columnCreditDay = MyBase.Columns("CreditDay")
            Me.columnDueDate = MyBase.Columns("DueDate")
            Me.columnShipDate = MyBase.Columns("ShipDate")
            Me.columnProductType = MyBase.Columns("ProductType")
            Me.columnVatType = MyBase.Columns("VatType")
            Me.columnAmt = MyBase.Columns("Amt")
            Me.columnDiscFormula = MyBase.Columns("DiscFormula")
            Me.columnDiscAmt = MyBase.Columns("DiscAmt")
            Me.columnVatBase = MyBase.Columns("VatBase")
            Me.columnVatRate = MyBase.Columns("VatRate")
            Me.columnVatAmt = MyBase.Columns("VatAmt")
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnTotalTextThai = MyBase.Columns("TotalTextThai")
            Me.columnTotalTextEng = MyBase.Columns("TotalTextEng")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnCreateByEmpCode = MyBase.Columns("CreateByEmpCode")
            Me.columnCreateByEmpName = MyBase.Columns("CreateByEmpName")
            Me.columnModifyByEmpCode = MyBase.Columns("ModifyByEmpCode")
            Me.columnModifyByEmpName = MyBase.Columns("ModifyByEmpName")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnModifyDate = MyBase.Columns("ModifyDate")
            Me.columnPrintDate = MyBase.Columns("PrintDate")
            Me.columnDTID = MyBase.Columns("DTID")
            Me.columnDTProductID = MyBase.Columns("DTProductID")
            Me.columnDTProductCode = MyBase.Columns("DTProductCode")
            Me.columnDTProductName = MyBase.Columns("DTProductName")
            Me.columnDTProductNameEng = MyBase.Columns("DTProductNameEng")
            Me.columnDTProductNamePOS = MyBase.Columns("DTProductNamePOS")
            Me.columnDTProductBarCode = MyBase.Columns("DTProductBarCode")
            Me.columnDTProductNameRemark = MyBase.Columns("DTProductNameRemark")
            Me.columnDTProductImage = MyBase.Columns("DTProductImage")
            Me.columnDTUnitID = MyBase.Columns("DTUnitID")
            Me.columnDTUnitCode = MyBase.Columns("DTUnitCode")
            Me.columnDTUnitName = MyBase.Columns("DTUnitName")
            Me.columnDTUnitNameEng = MyBase.Columns("DTUnitNameEng")
            Me.columnDTIsCalStock = MyBase.Columns("DTIsCalStock")
            Me.columnDTIsCalVat = MyBase.Columns("DTIsCalVat")
            Me.columnDTIsSerialNo = MyBase.Columns("DTIsSerialNo")
            Me.columnDTAmtQty = MyBase.Columns("DTAmtQty")
            Me.columnDTAmtPrice = MyBase.Columns("DTAmtPrice")
            Me.columnDTDiscAmt = MyBase.Columns("DTDiscAmt")
            Me.columnDTDiscFormula = MyBase.Columns("DTDiscFormula")
            Me.columnDTAmtTotal = MyBase.Columns("DTAmtTotal")
            Me.columnDTListNo = MyBase.Columns("DTListNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnOrgTaxID = New Global.System.Data.DataColumn("OrgTaxID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgTaxID)
            Me.columnOrgBusinessReg = New Global.System.Data.DataColumn("OrgBusinessReg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgBusinessReg)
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
            Me.columnDocID = New Global.System.Data.DataColumn("DocID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocID)
            Me.columnDocCode = New Global.System.Data.DataColumn("DocCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocCode)
            Me.columnDocDate = New Global.System.Data.DataColumn("DocDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocDate)
            Me.columnVendorQuote = New Global.System.Data.DataColumn("VendorQuote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorQuote)
            Me.columnVendorCode = New Global.System.Data.DataColumn("VendorCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorCode)
            Me.columnVendorType = New Global.System.Data.DataColumn("VendorType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorType)
            Me.columnVendorName = New Global.System.Data.DataColumn("VendorName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorName)
            Me.columnVendorNameEng = New Global.System.Data.DataColumn("VendorNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorNameEng)
            Me.columnVendorShortName = New Global.System.Data.DataColumn("VendorShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorShortName)
            Me.columnVendorAddr1 = New Global.System.Data.DataColumn("VendorAddr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorAddr1)
            Me.columnVendorAddr2 = New Global.System.Data.DataColumn("VendorAddr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorAddr2)
            Me.columnVendorAddr3 = New Global.System.Data.DataColumn("VendorAddr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorAddr3)
            Me.columnVendorAddr4 = New Global.System.Data.DataColumn("VendorAddr4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorAddr4)
            Me.columnVendorTel = New Global.System.Data.DataColumn("VendorTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorTel)
            Me.columnVendorFax = New Global.System.Data.DataColumn("VendorFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorFax)
            Me.columnVendorWebSite = New Global.System.Data.DataColumn("VendorWebSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorWebSite)
            Me.columnVendorEmail = New Global.System.Data.DataColumn("VendorEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorEmail)
            Me.columnVendorTaxID = New Global.System.Data.DataColumn("VendorTaxID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorTaxID)
            Me.columnVendorCardID = New Global.System.Data.DataColumn("VendorCardID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorCardID)
            Me.columnVendorEstablishment = New Global.System.Data.DataColumn("VendorEstablishment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorEstablishment)
            Me.columnVendorBranchNo = New Global.System.Data.DataColumn("VendorBranchNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorBranchNo)
            Me.columnContactName = New Global.System.Data.DataColumn("ContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactName)
            Me.columnContactTel = New Global.System.Data.DataColumn("ContactTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactTel)
            Me.columnContactEmail = New Global.System.Data.DataColumn("ContactEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactEmail)
            Me.columnPositionName = New Global.System.Data.DataColumn("PositionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPositionName)
            Me.columnEmpCode = New Global.System.Data.DataColumn("EmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpCode)
            Me.columnEmpName = New Global.System.Data.DataColumn("EmpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpName)
            Me.columnEmpTel = New Global.System.Data.DataColumn("EmpTel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpTel)
            Me.columnEmpSignature = New Global.System.Data.DataColumn("EmpSignature", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpSignature)
            Me.columnCreditDay = New Global.System.Data.DataColumn("CreditDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditDay)
            Me.columnDueDate = New Global.System.Data.DataColumn("DueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDueDate)
            Me.columnShipDate = New Global.System.Data.DataColumn("ShipDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipDate)
            Me.columnProductType = New Global.System.Data.DataColumn("ProductType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductType)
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
            Me.columnTotalTextThai = New Global.System.Data.DataColumn("TotalTextThai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTextThai)
            Me.columnTotalTextEng = New Global.System.Data.DataColumn("TotalTextEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTextEng)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnCreateByEmpCode = New Global.System.Data.DataColumn("CreateByEmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateByEmpCode)
            Me.columnCreateByEmpName = New Global.System.Data.DataColumn("CreateByEmpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateByEmpName)
            Me.columnModifyByEmpCode = New Global.System.Data.DataColumn("ModifyByEmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyByEmpCode)
            Me.columnModifyByEmpName = New Global.System.Data.DataColumn("ModifyByEmpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyByEmpName)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnModifyDate = New Global.System.Data.DataColumn("ModifyDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyDate)
            Me.columnPrintDate = New Global.System.Data.DataColumn("PrintDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintDate)
            Me.columnDTID = New Global.System.Data.DataColumn("DTID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTID)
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
            Me.columnDTProductBarCode = New Global.System.Data.DataColumn("DTProductBarCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductBarCode)
            Me.columnDTProductNameRemark = New Global.System.Data.DataColumn("DTProductNameRemark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductNameRemark)
            Me.columnDTProductImage = New Global.System.Data.DataColumn("DTProductImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTProductImage)
            Me.columnDTUnitID = New Global.System.Data.DataColumn("DTUnitID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTUnitID)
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
            Me.columnDTIsSerialNo = New Global.System.Data.DataColumn("DTIsSerialNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTIsSerialNo)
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
            Me.columnDTListNo = New Global.System.Data.DataColumn("DTListNo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDTListNo)
            Me.columnOrgTaxID.MaxLength = 50
            Me.columnOrgBusinessReg.MaxLength = 50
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
            Me.columnDocID.AllowDBNull = False
            Me.columnDocID.MaxLength = 50
            Me.columnDocCode.MaxLength = 20
            Me.columnVendorQuote.MaxLength = 50
            Me.columnVendorCode.MaxLength = 50
            Me.columnVendorType.MaxLength = 10
            Me.columnVendorName.MaxLength = 150
            Me.columnVendorNameEng.MaxLength = 150
            Me.columnVendorShortName.MaxLength = 100
            Me.columnVendorAddr1.MaxLength = 250
            Me.columnVendorAddr2.MaxLength = 250
            Me.columnVendorAddr3.MaxLength = 250
            Me.columnVendorAddr4.MaxLength = 250
            Me.columnVendorTel.MaxLength = 150
            Me.columnVendorFax.MaxLength = 150
            Me.columnVendorWebSite.MaxLength = 150
            Me.columnVendorEmail.MaxLength = 150
            Me.columnVendorTaxID.MaxLength = 50
            Me.columnVendorCardID.MaxLength = 50
            Me.columnVendorEstablishment.MaxLength = 50
            Me.columnVendorBranchNo.MaxLength = 50
            Me.columnContactName.MaxLength = 150
            Me.columnContactTel.MaxLength = 150
            Me.columnContactEmail.MaxLength = 150
            Me.columnPositionName.MaxLength = 100
            Me.columnEmpCode.MaxLength = 50
            Me.columnEmpName.MaxLength = 150
            Me.columnEmpTel.MaxLength = 150
            Me.columnProductType.MaxLength = 10
            Me.columnVatType.MaxLength = 10
            Me.columnDiscFormula.MaxLength = 150
            Me.columnTotalTextThai.MaxLength = 500
            Me.columnTotalTextEng.MaxLength = 500
            Me.columnRemark.MaxLength = 250
            Me.columnCreateByEmpCode.MaxLength = 50
            Me.columnCreateByEmpName.MaxLength = 150
            Me.columnModifyByEmpCode.MaxLength = 50
            Me.columnModifyByEmpName.MaxLength = 150
            Me.columnDTID.MaxLength = 50
            Me.columnDTProductID.MaxLength = 50
            Me.columnDTProductCode.MaxLength = 50
            Me.columnDTProductName.MaxLength = 200
            Me.columnDTProductNameEng.MaxLength = 200
            Me.columnDTProductNamePOS.MaxLength = 200
            Me.columnDTProductBarCode.MaxLength = 100
            Me.columnDTProductNameRemark.MaxLength = 200
            Me.columnDTUnitID.MaxLength = 50
            Me.columnDTUnitCode.MaxLength = 50
            Me.columnDTUnitName.MaxLength = 150
            Me.columnDTUnitNameEng.MaxLength = 150
            Me.columnDTIsCalStock.MaxLength = 1
            Me.columnDTIsCalVat.MaxLength = 1
            Me.columnDTIsSerialNo.MaxLength = 1
            Me.columnDTDiscFormula.MaxLength = 150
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
        
    End Class
    
End Class
