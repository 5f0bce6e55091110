Option Strict Off
Option Explicit On

Partial Public Class dsMasterPOOrder
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrintFormRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VendorWebSite() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VendorWebSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorWebSite' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VendorWebSiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VendorEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VendorEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorEmail' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VendorEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VendorTaxID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VendorTaxIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorTaxID' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VendorTaxIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VendorCardID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VendorCardIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorCardID' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VendorCardIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VendorEstablishment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VendorEstablishmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorEstablishment' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VendorEstablishmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VendorBranchNo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VendorBranchNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorBranchNo' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VendorBranchNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ContactTel() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ContactTelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactTel' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ContactTelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactEmail' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PositionName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.PositionNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PositionName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.PositionNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmpCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.EmpCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpCode' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.EmpCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmpName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.EmpNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.EmpNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmpTel() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.EmpTelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpTel' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.EmpTelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmpSignature() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.EmpSignatureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpSignature' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.EmpSignatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreditDay() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CreditDayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditDay' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.CreditDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShipDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ShipDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipDate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ShipDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductType() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ProductTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductType' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ProductTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VatType() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VatTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatType' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VatTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Amt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.AmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amt' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DiscFormula() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.DiscFormulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscFormula' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.DiscFormulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DiscAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.DiscAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscAmt' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.DiscAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VatBase() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VatBaseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatBase' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VatBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VatRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VatRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatRate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VatRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VatAmt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VatAmtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VatAmt' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VatAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GrandTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.GrandTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrandTotal' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.GrandTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalTextThai() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.TotalTextThaiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalTextThai' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.TotalTextThaiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalTextEng() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.TotalTextEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalTextEng' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.TotalTextEngColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Remark() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.RemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remark' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateByEmpCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CreateByEmpCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateByEmpCode' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.CreateByEmpCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateByEmpName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CreateByEmpNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateByEmpName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.CreateByEmpNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyByEmpCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ModifyByEmpCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyByEmpCode' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ModifyByEmpCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyByEmpName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ModifyByEmpNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyByEmpName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ModifyByEmpNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CreateDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateDate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ModifyDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyDate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ModifyDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrintDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.PrintDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintDate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.PrintDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DTID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.DTIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DTID' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.DTIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DTProductID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.DTProductIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DTProductID' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.DTProductIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DTProductCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.DTProductCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DTProductCode' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.DTProductCodeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
