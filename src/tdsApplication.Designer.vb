Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("tdsApplication"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class tdsApplication
    Inherits Global.System.Data.DataSet
    
    Private tableNegativeError As NegativeErrorDataTable
    
    Private tableCostError As CostErrorDataTable
    
    Private tableDuplicateError As DuplicateErrorDataTable
    
    Private tableHomeSaleHeader As HomeSaleHeaderDataTable
    
    Private tableHomeSaleDetail As HomeSaleDetailDataTable
    
    Private tableHomeSaleByMember As HomeSaleByMemberDataTable
    
    Private tableHomeSaleByProduct As HomeSaleByProductDataTable
    
    Private tableHomeSaleByCategory As HomeSaleByCategoryDataTable
    
    Private tableHomeSaleByGroup As HomeSaleByGroupDataTable
    
    Private tableHomeSaleByBrand As HomeSaleByBrandDataTable
    
    Private tableHomeSaleByEmployee As HomeSaleByEmployeeDataTable
    
    Private tableHomeSaleByTrans As HomeSaleByTransDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("NegativeError")) Is Nothing) Then
                MyBase.Tables.Add(New NegativeErrorDataTable(ds.Tables("NegativeError")))
            End If
            If (Not (ds.Tables("CostError")) Is Nothing) Then
                MyBase.Tables.Add(New CostErrorDataTable(ds.Tables("CostError")))
            End If
            If (Not (ds.Tables("DuplicateError")) Is Nothing) Then
                MyBase.Tables.Add(New DuplicateErrorDataTable(ds.Tables("DuplicateError")))
            End If
            If (Not (ds.Tables("HomeSaleHeader")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleHeaderDataTable(ds.Tables("HomeSaleHeader")))
            End If
            If (Not (ds.Tables("HomeSaleDetail")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleDetailDataTable(ds.Tables("HomeSaleDetail")))
            End If
            If (Not (ds.Tables("HomeSaleByMember")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByMemberDataTable(ds.Tables("HomeSaleByMember")))
            End If
            If (Not (ds.Tables("HomeSaleByProduct")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByProductDataTable(ds.Tables("HomeSaleByProduct")))
            End If
            If (Not (ds.Tables("HomeSaleByCategory")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByCategoryDataTable(ds.Tables("HomeSaleByCategory")))
            End If
            If (Not (ds.Tables("HomeSaleByGroup")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByGroupDataTable(ds.Tables("HomeSaleByGroup")))
            End If
            If (Not (ds.Tables("HomeSaleByBrand")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByBrandDataTable(ds.Tables("HomeSaleByBrand")))
            End If
            If (Not (ds.Tables("HomeSaleByEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByEmployeeDataTable(ds.Tables("HomeSaleByEmployee")))
            End If
            If (Not (ds.Tables("HomeSaleByTrans")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByTransDataTable(ds.Tables("HomeSaleByTrans")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NegativeError() As NegativeErrorDataTable
        Get
            Return Me.tableNegativeError
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CostError() As CostErrorDataTable
        Get
            Return Me.tableCostError
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DuplicateError() As DuplicateErrorDataTable
        Get
            Return Me.tableDuplicateError
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleHeader() As HomeSaleHeaderDataTable
        Get
            Return Me.tableHomeSaleHeader
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleDetail() As HomeSaleDetailDataTable
        Get
            Return Me.tableHomeSaleDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByMember() As HomeSaleByMemberDataTable
        Get
            Return Me.tableHomeSaleByMember
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByProduct() As HomeSaleByProductDataTable
        Get
            Return Me.tableHomeSaleByProduct
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByCategory() As HomeSaleByCategoryDataTable
        Get
            Return Me.tableHomeSaleByCategory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByGroup() As HomeSaleByGroupDataTable
        Get
            Return Me.tableHomeSaleByGroup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByBrand() As HomeSaleByBrandDataTable
        Get
            Return Me.tableHomeSaleByBrand
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByEmployee() As HomeSaleByEmployeeDataTable
        Get
            Return Me.tableHomeSaleByEmployee
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HomeSaleByTrans() As HomeSaleByTransDataTable
        Get
            Return Me.tableHomeSaleByTrans
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As tdsApplication = CType(MyBase.Clone,tdsApplication)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("NegativeError")) Is Nothing) Then
                MyBase.Tables.Add(New NegativeErrorDataTable(ds.Tables("NegativeError")))
            End If
            If (Not (ds.Tables("CostError")) Is Nothing) Then
                MyBase.Tables.Add(New CostErrorDataTable(ds.Tables("CostError")))
            End If
            If (Not (ds.Tables("DuplicateError")) Is Nothing) Then
                MyBase.Tables.Add(New DuplicateErrorDataTable(ds.Tables("DuplicateError")))
            End If
            If (Not (ds.Tables("HomeSaleHeader")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleHeaderDataTable(ds.Tables("HomeSaleHeader")))
            End If
            If (Not (ds.Tables("HomeSaleDetail")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleDetailDataTable(ds.Tables("HomeSaleDetail")))
            End If
            If (Not (ds.Tables("HomeSaleByMember")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByMemberDataTable(ds.Tables("HomeSaleByMember")))
            End If
            If (Not (ds.Tables("HomeSaleByProduct")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByProductDataTable(ds.Tables("HomeSaleByProduct")))
            End If
            If (Not (ds.Tables("HomeSaleByCategory")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByCategoryDataTable(ds.Tables("HomeSaleByCategory")))
            End If
            If (Not (ds.Tables("HomeSaleByGroup")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByGroupDataTable(ds.Tables("HomeSaleByGroup")))
            End If
            If (Not (ds.Tables("HomeSaleByBrand")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByBrandDataTable(ds.Tables("HomeSaleByBrand")))
            End If
            If (Not (ds.Tables("HomeSaleByEmployee")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByEmployeeDataTable(ds.Tables("HomeSaleByEmployee")))
            End If
            If (Not (ds.Tables("HomeSaleByTrans")) Is Nothing) Then
                MyBase.Tables.Add(New HomeSaleByTransDataTable(ds.Tables("HomeSaleByTrans")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableNegativeError = CType(MyBase.Tables("NegativeError"),NegativeErrorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNegativeError) Is Nothing) Then
                Me.tableNegativeError.InitVars
            End If
        End If
        Me.tableCostError = CType(MyBase.Tables("CostError"),CostErrorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCostError) Is Nothing) Then
                Me.tableCostError.InitVars
            End If
        End If
        Me.tableDuplicateError = CType(MyBase.Tables("DuplicateError"),DuplicateErrorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDuplicateError) Is Nothing) Then
                Me.tableDuplicateError.InitVars
            End If
        End If
        Me.tableHomeSaleHeader = CType(MyBase.Tables("HomeSaleHeader"),HomeSaleHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleHeader) Is Nothing) Then
                Me.tableHomeSaleHeader.InitVars
            End If
        End If
        Me.tableHomeSaleDetail = CType(MyBase.Tables("HomeSaleDetail"),HomeSaleDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleDetail) Is Nothing) Then
                Me.tableHomeSaleDetail.InitVars
            End If
        End If
        Me.tableHomeSaleByMember = CType(MyBase.Tables("HomeSaleByMember"),HomeSaleByMemberDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByMember) Is Nothing) Then
                Me.tableHomeSaleByMember.InitVars
            End If
        End If
        Me.tableHomeSaleByProduct = CType(MyBase.Tables("HomeSaleByProduct"),HomeSaleByProductDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByProduct) Is Nothing) Then
                Me.tableHomeSaleByProduct.InitVars
            End If
        End If
        Me.tableHomeSaleByCategory = CType(MyBase.Tables("HomeSaleByCategory"),HomeSaleByCategoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByCategory) Is Nothing) Then
                Me.tableHomeSaleByCategory.InitVars
            End If
        End If
        Me.tableHomeSaleByGroup = CType(MyBase.Tables("HomeSaleByGroup"),HomeSaleByGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByGroup) Is Nothing) Then
                Me.tableHomeSaleByGroup.InitVars
            End If
        End If
        Me.tableHomeSaleByBrand = CType(MyBase.Tables("HomeSaleByBrand"),HomeSaleByBrandDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByBrand) Is Nothing) Then
                Me.tableHomeSaleByBrand.InitVars
            End If
        End If
        Me.tableHomeSaleByEmployee = CType(MyBase.Tables("HomeSaleByEmployee"),HomeSaleByEmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByEmployee) Is Nothing) Then
                Me.tableHomeSaleByEmployee.InitVars
            End If
        End If
        Me.tableHomeSaleByTrans = CType(MyBase.Tables("HomeSaleByTrans"),HomeSaleByTransDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHomeSaleByTrans) Is Nothing) Then
                Me.tableHomeSaleByTrans.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "tdsApplication"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/tdsApplication.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableNegativeError = New NegativeErrorDataTable()
        MyBase.Tables.Add(Me.tableNegativeError)
        Me.tableCostError = New CostErrorDataTable()
        MyBase.Tables.Add(Me.tableCostError)
        Me.tableDuplicateError = New DuplicateErrorDataTable()
        MyBase.Tables.Add(Me.tableDuplicateError)
        Me.tableHomeSaleHeader = New HomeSaleHeaderDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleHeader)
        Me.tableHomeSaleDetail = New HomeSaleDetailDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleDetail)
        Me.tableHomeSaleByMember = New HomeSaleByMemberDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByMember)
        Me.tableHomeSaleByProduct = New HomeSaleByProductDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByProduct)
        Me.tableHomeSaleByCategory = New HomeSaleByCategoryDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByCategory)
        Me.tableHomeSaleByGroup = New HomeSaleByGroupDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByGroup)
        Me.tableHomeSaleByBrand = New HomeSaleByBrandDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByBrand)
        Me.tableHomeSaleByEmployee = New HomeSaleByEmployeeDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByEmployee)
        Me.tableHomeSaleByTrans = New HomeSaleByTransDataTable()
        MyBase.Tables.Add(Me.tableHomeSaleByTrans)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeNegativeError() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCostError() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDuplicateError() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleHeader() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByMember() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByProduct() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByCategory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByGroup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByBrand() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeHomeSaleByTrans() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As tdsApplication = New tdsApplication()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class NegativeErrorDataTable
        Inherits Global.System.Data.TypedTableBase(Of NegativeErrorRow)
        
        Private columnProductCode As Global.System.Data.DataColumn
        
        Private columnProductName As Global.System.Data.DataColumn
        
        Private columnAmtQty As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NegativeErrorRowChanging As NegativeErrorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NegativeErrorRowChanged As NegativeErrorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NegativeErrorRowDeleting As NegativeErrorRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NegativeErrorRowDeleted As NegativeErrorRowChangeEventHandler
        
    End Class
    
End Class
