' Keeps two in-memory tables, CMFormLayout and ICBeginDT, inside a typed DataSet, so callers work
' with typed columns, typed rows and typed row events instead of looking values up by name. The
' dataset owns both tables. Each table makes its own row class through NewRowFromBuilder, and each
' row reads and writes its values through column handles cached on the table that built it. Those
' cached references are bound by name in the InitVars methods: the table fields on the dataset and
' the column fields on each table. Any path that replaces tables or columns must therefore rerun
' InitVars before typed members are used, such as Clone, binary or XML deserialization,
' ReadXmlSerializable, or removing a table. Shared schema methods describe the dataset and each
' table to XML serialization, adding the dataset schema to a caller's schema set unless a matching
' copy is already there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("tdsTransferData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class tdsTransferData
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handle on the CMFormLayout table held in MyBase.Tables. InitClass sets it when the
    ''' dataset is built, and InitVars rebinds it by name. If no table of that name exists, InitVars
    ''' leaves it Nothing, so the CMFormLayout property can return Nothing after a removal.
    ''' </summary>
    Private tableCMFormLayout As CMFormLayoutDataTable
    
    ''' <summary>
    ''' Typed handle on the ICBeginDT table, kept in step with MyBase.Tables by InitClass and
    ''' InitVars in the same way as tableCMFormLayout.
    ''' </summary>
    Private tableICBeginDT As ICBeginDTDataTable
    
    ''' <summary>
    ''' Backing value for SchemaSerializationMode. It starts as IncludeSchema, and InitClass assigns
    ''' the same value again, so a new instance writes its schema along with its data unless a
    ''' caller changes the mode.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty dataset holding both typed tables. InitClass runs between BeginInit and
    ''' EndInit, so the tables, their columns and the FormID key are added as one initialization
    ''' step. The SchemaChanged handler is attached to both the Tables and the Relations collections
    ''' only after InitClass, so building the dataset does not trigger a rebind.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' One handler instance serves both collections. It acts on Remove actions alone, so a
        ' table added later is not picked up by tableCMFormLayout or tableICBeginDT.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Rebuilds a dataset from a SerializationInfo. Passing False to the base constructor keeps the
    ''' base from building the schema itself, so this constructor takes one of two paths. For a
    ''' binary payload, the base has already restored the tables and only the typed fields need
    ''' binding. For an XML payload, the schema string is applied first and the rows are loaded
    ''' afterwards by GetSerializationData.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary path. InitVars(False) binds tableCMFormLayout and tableICBeginDT but skips each
        ' table's own InitVars, because the typed tables' serialization constructors already bound
        ' their column fields.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Returning here skips the XML schema and data steps below, which do not apply to a
            ' binary payload.
            Return
        End If
        ' The schema travels as an XML string under the XmlSchema key. It is applied before any
        ' data, since rows can only be loaded into tables that already exist.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is parsed into a scratch DataSet first, and only the two
        ' known table names are wrapped as typed tables. With any other mode, the schema string is
        ' read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The Friend table constructor copies only the name and table-level settings, not
            ' columns. The columns arrive through the Merge below. A table name absent from the
            ' schema is simply not added, and its typed field is left Nothing by InitVars.
            If (Not (ds.Tables("CMFormLayout")) Is Nothing) Then
                MyBase.Tables.Add(New CMFormLayoutDataTable(ds.Tables("CMFormLayout")))
            End If
            If (Not (ds.Tables("ICBeginDT")) Is Nothing) Then
                MyBase.Tables.Add(New ICBeginDTDataTable(ds.Tables("ICBeginDT")))
            End If
            ' Dataset-level settings come from the parsed schema. InitClass did not run on this
            ' path, so these values are what give the instance its name, prefix, namespace,
            ' locale, case rule and constraint setting.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add fills the typed tables with the columns they lack
            ' and adds any other tables from ds as plain tables. For example, a schema holding
            ' CMFormLayout and one unknown table yields the typed CMFormLayout plus a plain
            ' DataTable under the unknown name.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars runs after Merge, so the dataset's table fields and each table's column
            ' fields point at the objects that now exist.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' GetSerializationData loads the rows. It has to follow the schema steps above so that its
        ' target tables and columns are in place.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, once all tables exist, matching the order used in the
        ' public constructor.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached typed table without looking it up, so the value is only as current as the
    ''' last InitClass or InitVars call.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CMFormLayout() As CMFormLayoutDataTable
        Get
            Return Me.tableCMFormLayout
        End Get
    End Property
    
    ''' <summary>
    ''' Same cached return as CMFormLayout, for the ICBeginDT table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ICBeginDT() As ICBeginDTDataTable
        Get
            Return Me.tableICBeginDT
        End Get
    End Property
    
    ''' <summary>
    ''' Plain get and set over _schemaSerializationMode. Clone copies this value to the new instance
    ''' explicitly.
    ''' </summary>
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
    
    ''' <summary>
    ''' Returns the same MyBase.Tables collection. Tables added or removed through it still raise
    ''' the CollectionChanged events that SchemaChanged listens to.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Returns MyBase.Relations unchanged. InitClass defines no relations, so the collection is
    ''' empty unless a caller or a merged schema adds some.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds the two typed tables through InitClass inside a BeginInit and EndInit pair whenever
    ''' the base class asks the derived dataset to initialize itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' MyBase.Clone produces a structural copy without rows, and the cast relies on that copy being
    ''' a tdsTransferData. InitVars then points the copy's typed fields at the copy's own tables
    ''' rather than at nothing. SchemaSerializationMode is assigned so the copy serializes the same
    ''' way as the source.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As tdsTransferData = CType(MyBase.Clone,tdsTransferData)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps the Tables collection out of property serialization. The typed tables
    ''' come from InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False likewise keeps the Relations collection out of property serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Fills this dataset from an XML reader. When the incoming data carries its own schema
    ''' (IncludeSchema), Reset discards the current tables, the XML is read into a scratch DataSet,
    ''' the two known tables are rewrapped as typed tables, and Merge fills them. Otherwise ReadXml
    ''' loads straight into the existing typed tables, and InitVars refreshes the cached fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset must come first. Otherwise the typed tables from InitClass would remain, and
            ' the Tables.Add calls below would fail on names already in use.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Unlike the deserialization constructor, ds.ReadXml reads the schema and the rows
            ' together, so the Merge below carries the data as well as the columns.
            ds.ReadXml(reader)
            If (Not (ds.Tables("CMFormLayout")) Is Nothing) Then
                MyBase.Tables.Add(New CMFormLayoutDataTable(ds.Tables("CMFormLayout")))
            End If
            If (Not (ds.Tables("ICBeginDT")) Is Nothing) Then
                MyBase.Tables.Add(New ICBeginDTDataTable(ds.Tables("ICBeginDT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge adds the missing columns because of MissingSchemaAction.Add and then copies
            ' the rows from ds. Because preserveChanges is False, incoming values replace existing
            ' ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' The existing typed tables receive the data here. InitVars afterwards rebinds the
            ' table and column fields in case reading changed the tables.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces this dataset's XML schema as an XmlSchema object by writing the schema into memory
    ''' and parsing it back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required because writing leaves the stream positioned at its end, where the
        ' reader would find nothing to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Rebinds every typed field, including each table's column fields. It is the form used after
    ''' Clone, Merge and table removal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks both tables up by name and stores them in the typed fields. An absent name gives
    ''' Nothing, and that table's column binding is skipped. With initTable True, each table found
    ''' also rebinds its column fields. CType requires the table under each name to be the typed
    ''' class, so a plain DataTable under that name makes the cast throw.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCMFormLayout = CType(MyBase.Tables("CMFormLayout"),CMFormLayoutDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCMFormLayout) Is Nothing) Then
                Me.tableCMFormLayout.InitVars
            End If
        End If
        Me.tableICBeginDT = CType(MyBase.Tables("ICBeginDT"),ICBeginDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableICBeginDT) Is Nothing) Then
                Me.tableICBeginDT.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the dataset identity and creates both typed tables. DataSetName and Namespace appear in
    ''' the XML this dataset writes and in the fixed namespace attribute built by
    ''' GetTypedTableSchema, so changing them changes the serialized shape. EnforceConstraints True
    ''' means the FormID key on CMFormLayout is checked as rows are added.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "tdsTransferData"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/tdsTransferData.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCMFormLayout = New CMFormLayoutDataTable()
        ' Each table is stored in its field before it is added, so the fields are valid even
        ' before any InitVars call.
        MyBase.Tables.Add(Me.tableCMFormLayout)
        Me.tableICBeginDT = New ICBeginDTDataTable()
        MyBase.Tables.Add(Me.tableICBeginDT)
    End Sub
    
    ''' <summary>
    ''' Returning False keeps the CMFormLayout property out of property serialization, in the same
    ''' way ShouldSerializeTables treats the whole collection.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCMFormLayout() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False keeps the ICBeginDT property out of property serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeICBeginDT() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Acts on Remove only. Removing CMFormLayout or ICBeginDT makes InitVars rebind, leaving that
    ''' field Nothing, so the typed property stops returning a table that is no longer in the
    ''' dataset. Add and Refresh actions change nothing here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Supplies the XML schema type for this dataset when it appears inside an XML-serialized
    ''' object. The returned complex type only says that an element from the dataset namespace may
    ''' appear; the actual table definitions go into xs as dsSchema. A fresh instance provides the
    ''' namespace and the schema, so the result reflects InitClass rather than any live instance's
    ''' state.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As tdsTransferData = New tdsTransferData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When xs already holds schemas for the same target namespace, each candidate is written
        ' out and compared with dsSchema byte by byte. A match returns type without adding
        ' dsSchema again.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 before each candidate is written, so no bytes from
                    ' an earlier candidate remain in the comparison.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' A candidate whose serialized length differs from s1 is passed over without
                    ' reading any bytes.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The scan reads one byte from each stream per step. It stops at the first
                        ' differing pair or when s1 reaches its end; reaching the end is treated
                        ' as a match.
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
        ' Reached when xs holds nothing for the namespace or no candidate matched. dsSchema is
        ' added, and the same wrapper type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed row events on CMFormLayoutDataTable. The argument
    ''' carries the typed row and the DataRowAction from the base event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CMFormLayoutRowChangeEventHandler(ByVal sender As Object, ByVal e As CMFormLayoutRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the four typed row events on ICBeginDTDataTable, with the same typed
    ''' row and action pair.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ICBeginDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ICBeginDTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CMFormLayoutDataTable
        Inherits Global.System.Data.TypedTableBase(Of CMFormLayoutRow)
        
        ''' <summary>
        ''' Column handles set by InitClass for a new table and by InitVars after cloning or
        ''' deserialization. Every typed accessor on CMFormLayoutRow passes one of them to the base
        ''' indexer, so a Nothing here makes those accessors fail.
        ''' </summary>
        Private columnFormID As Global.System.Data.DataColumn
        
        Private columnFormName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column whose MaxLength is Integer.MaxValue, the one CMFormLayout string column
        ''' without a practical length limit.
        ''' </summary>
        Private columnFormLayout As Global.System.Data.DataColumn
        
        Private columnFormFlag As Global.System.Data.DataColumn
        
        Private columnPrinterName As Global.System.Data.DataColumn
        
        Private columnMenuID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' String column limited to a single character by InitClass.
        ''' </summary>
        Private columnIsActive As Global.System.Data.DataColumn
        
        Private columnRemark As Global.System.Data.DataColumn
        
        Private columnCreateBy As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnModifyBy As Global.System.Data.DataColumn
        
        Private columnModifyDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Boolean column with a default of False, so new rows read it without throwing.
        ''' </summary>
        Private columnIsSelected As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Short column; values outside -32768 to 32767 cannot be stored.
        ''' </summary>
        Private columnErrorNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty CMFormLayout table with its fourteen columns and the FormID key. The
        ''' name is set before InitClass, so the table already has its name while the columns and
        ''' the constraint are added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CMFormLayout"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps the name and settings of a plain table read from a schema, without its columns or
        ''' rows; the dataset's Merge supplies the columns later. The table must belong to a
        ''' DataSet, since its settings are compared with table.DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its dataset's value; otherwise this table follows the dataset it joins. Locale is
            ' compared by culture name, so two CultureInfo objects for the same culture count as
            ' equal and no override is set.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied whether or not they differ from the dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base restores the columns and rows from the serialized data, and InitVars then binds
        ''' the column fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column property returns the field bound by InitClass or InitVars and does not look
        ''' the column up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FormIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FormNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FormLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FormFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrinterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrinterName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MenuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenuID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IsActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsActive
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
        Public ReadOnly Property CreateByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateBy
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
        Public ReadOnly Property ModifyByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifyBy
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
        Public ReadOnly Property IsSelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ErrorNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorNumber
            End Get
        End Property
        
        ''' <summary>
        ''' Number of entries in Rows, which includes rows marked Deleted until their changes are
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows. An index outside 0 to Count minus 1 throws. The cast holds
        ''' because NewRowFromBuilder gives rows created by this table the CMFormLayoutRow class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CMFormLayoutRow
            Get
                Return CType(Me.Rows(index),CMFormLayoutRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging after the base handling, before a change to a row takes
        ''' effect.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CMFormLayoutRowChanging As CMFormLayoutRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged once a change has been applied.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CMFormLayoutRowChanged As CMFormLayoutRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting while the row's values can still be read.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CMFormLayoutRowDeleting As CMFormLayoutRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted after the row has entered the Deleted state.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CMFormLayoutRowDeleted As CMFormLayoutRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row created by NewCMFormLayoutRow. The FormID key rejects a row whose FormID is
        ''' DBNull or equal to one already present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCMFormLayoutRow(ByVal row As CMFormLayoutRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in one call. The values are placed by position through
        ''' ItemArray, so their order has to match the column order in InitClass. For example,
        ''' ErrorNumber is the fourteenth value and lands in column index 13, which is the
        ''' ErrorNumber column. Adding fails if FormID repeats an existing key or any string exceeds
        ''' its MaxLength.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCMFormLayoutRow(ByVal FormID As String, ByVal FormName As String, ByVal FormLayout As String, ByVal FormFlag As String, ByVal PrinterName As String, ByVal MenuID As String, ByVal IsActive As String, ByVal Remark As String, ByVal CreateBy As String, ByVal CreateDate As Date, ByVal ModifyBy As String, ByVal ModifyDate As Date, ByVal IsSelected As Boolean, ByVal ErrorNumber As Short) As CMFormLayoutRow
            Dim rowCMFormLayoutRow As CMFormLayoutRow = CType(Me.NewRow,CMFormLayoutRow)
            Dim columnValuesArray() As Object = New Object() {FormID, FormName, FormLayout, FormFlag, PrinterName, MenuID, IsActive, Remark, CreateBy, CreateDate, ModifyBy, ModifyDate, IsSelected, ErrorNumber}
            rowCMFormLayoutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCMFormLayoutRow)
            Return rowCMFormLayoutRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByFormID(ByVal FormID As String) As CMFormLayoutRow
            ' Searches the primary key set in InitClass, so the lookup matches on FormID alone and
            ' returns Nothing when no row has that value. Whether a search for ab finds a row
            ' keyed AB follows the table's CaseSensitive setting.
            Return CType(Me.Rows.Find(New Object() {FormID}),CMFormLayoutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone builds the copy through CreateInstance, so the cast to
            ' CMFormLayoutDataTable holds. InitVars then rebinds the copy's column fields to the
            ' columns the copy actually ends up holding.
            Dim cln As CMFormLayoutDataTable = CType(MyBase.Clone,CMFormLayoutDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone produce a CMFormLayoutDataTable instead of a
            ' plain DataTable.
            Return New CMFormLayoutDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnFormID = MyBase.Columns("FormID")
            Me.columnFormName = MyBase.Columns("FormName")
            Me.columnFormLayout = MyBase.Columns("FormLayout")
            Me.columnFormFlag = MyBase.Columns("FormFlag")
            Me.columnPrinterName = MyBase.Columns("PrinterName")
            Me.columnMenuID = MyBase.Columns("MenuID")
            Me.columnIsActive = MyBase.Columns("IsActive")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnCreateBy = MyBase.Columns("CreateBy")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnModifyBy = MyBase.Columns("ModifyBy")
            Me.columnModifyDate = MyBase.Columns("ModifyDate")
            Me.columnIsSelected = MyBase.Columns("IsSelected")
            Me.columnErrorNumber = MyBase.Columns("ErrorNumber")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFormID = New Global.System.Data.DataColumn("FormID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormID)
            Me.columnFormName = New Global.System.Data.DataColumn("FormName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormName)
            Me.columnFormLayout = New Global.System.Data.DataColumn("FormLayout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormLayout)
            Me.columnFormFlag = New Global.System.Data.DataColumn("FormFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormFlag)
            Me.columnPrinterName = New Global.System.Data.DataColumn("PrinterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrinterName)
            Me.columnMenuID = New Global.System.Data.DataColumn("MenuID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMenuID)
            Me.columnIsActive = New Global.System.Data.DataColumn("IsActive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsActive)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnCreateBy = New Global.System.Data.DataColumn("CreateBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateBy)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnModifyBy = New Global.System.Data.DataColumn("ModifyBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyBy)
            Me.columnModifyDate = New Global.System.Data.DataColumn("ModifyDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyDate)
            Me.columnIsSelected = New Global.System.Data.DataColumn("IsSelected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSelected)
            Me.columnErrorNumber = New Global.System.Data.DataColumn("ErrorNumber", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorNumber)
            ' The True argument makes Constraint1 the primary key over FormID, which Rows.Find in
            ' FindByFormID needs. AllowDBNull False and Unique True below state the same rules at
            ' the column level.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFormID}, true))
            Me.columnFormID.AllowDBNull = false
            Me.columnFormID.Unique = true
            ' MaxLength caps string values in characters, and a longer value is rejected when
            ' assigned; for example, a 51-character FormID is refused.
            Me.columnFormID.MaxLength = 50
            Me.columnFormName.MaxLength = 200
            ' 2147483647 is Integer.MaxValue, leaving FormLayout without a practical length limit.
            Me.columnFormLayout.MaxLength = 2147483647
            Me.columnFormFlag.MaxLength = 50
            Me.columnPrinterName.MaxLength = 250
            Me.columnMenuID.MaxLength = 50
            ' IsActive holds at most one character. A two-character value such as Ye is rejected
            ' on assignment.
            Me.columnIsActive.MaxLength = 1
            Me.columnRemark.MaxLength = 250
            Me.columnCreateBy.MaxLength = 50
            Me.columnModifyBy.MaxLength = 50
            ' A new row starts with IsSelected False. The other columns start as DBNull, and
            ' FormID must be set before the row is added because AllowDBNull is False.
            Me.columnIsSelected.DefaultValue = CType(false,Boolean)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that is not part of Rows until AddCMFormLayoutRow or Rows.Add is
        ''' called. IsSelected already holds its default of False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCMFormLayoutRow() As CMFormLayoutRow
            Return CType(Me.NewRow,CMFormLayoutRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow. Returning the typed class here is what lets the casts to
        ''' CMFormLayoutRow throughout this table succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CMFormLayoutRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CMFormLayoutRow)
        End Function
        
        ''' <summary>
        ''' Base handling runs first, then the typed event is raised if a handler is attached. The
        ''' check on CMFormLayoutRowChangedEvent, the backing field Visual Basic creates for the
        ''' event, avoids building the event argument when nobody listens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CMFormLayoutRowChangedEvent) Is Nothing) Then
                RaiseEvent CMFormLayoutRowChanged(Me, New CMFormLayoutRowChangeEvent(CType(e.Row,CMFormLayoutRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the Changing stage, which fires before the change takes effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CMFormLayoutRowChangingEvent) Is Nothing) Then
                RaiseEvent CMFormLayoutRowChanging(Me, New CMFormLayoutRowChangeEvent(CType(e.Row,CMFormLayoutRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for Deleted. The row is then in the Deleted state, so reading its typed
        ''' properties from a handler throws because current values are no longer available.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CMFormLayoutRowDeletedEvent) Is Nothing) Then
                RaiseEvent CMFormLayoutRowDeleted(Me, New CMFormLayoutRowChangeEvent(CType(e.Row,CMFormLayoutRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for Deleting, which fires while the row's values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CMFormLayoutRowDeletingEvent) Is Nothing) Then
                RaiseEvent CMFormLayoutRowDeleting(Me, New CMFormLayoutRowChangeEvent(CType(e.Row,CMFormLayoutRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted,
        ''' so the removal is not kept as a pending change in the row state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCMFormLayoutRow(ByVal row As CMFormLayoutRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Describes one table for XML serialization. The sequence holds optional, unbounded
        ''' elements from the XML Schema namespace, followed by one required element from the
        ''' diffgram namespace, both processed laxly. Two fixed attributes give the dataset
        ''' namespace and this class's name. The full dataset schema is placed into xs the same way
        ''' GetTypedDataSetSchema does it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As tdsTransferData = New tdsTransferData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is the value XmlSchemaParticle uses to mean unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required, and MaxOccurs keeps its default of
            ' 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CMFormLayoutDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same matching step as in GetTypedDataSetSchema: candidates under the same target
            ' namespace are written to s2 and compared with s1, first by length and then byte by
            ' byte.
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
                            
                            ' Stops at the first differing pair or at the end of s1. Reaching the
                            ' end returns type and leaves xs unchanged.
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
            ' Reached when no candidate matched, so dsSchema is added to xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ICBeginDTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ICBeginDTRow)
        
        ''' <summary>
        ''' Column handles for the twenty ICBeginDT columns, set by InitClass or InitVars.
        ''' ICBeginDTRow reads and writes through them, and a Nothing here makes the matching row
        ''' property fail.
        ''' </summary>
        Private columnProductID As Global.System.Data.DataColumn
        
        Private columnProductCode As Global.System.Data.DataColumn
        
        Private columnProductName As Global.System.Data.DataColumn
        
        Private columnWHID As Global.System.Data.DataColumn
        
        Private columnWHCode As Global.System.Data.DataColumn
        
        Private columnWHName As Global.System.Data.DataColumn
        
        Private columnShelfID As Global.System.Data.DataColumn
        
        Private columnShelfCode As Global.System.Data.DataColumn
        
        Private columnShelfName As Global.System.Data.DataColumn
        
        Private columnUnitID As Global.System.Data.DataColumn
        
        Private columnUnitCode As Global.System.Data.DataColumn
        
        Private columnUnitName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' AmtQty and AmtPrice are Decimal columns with no default, so a new row holds DBNull in
        ''' both until they are set.
        ''' </summary>
        Private columnAmtQty As Global.System.Data.DataColumn
        
        Private columnAmtPrice As Global.System.Data.DataColumn
        
        Private columnCreateBy As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnModifyBy As Global.System.Data.DataColumn
        
        Private columnModifyDate As Global.System.Data.DataColumn
        
        Private columnIsSelected As Global.System.Data.DataColumn
        
        Private columnErrorNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty ICBeginDT table with its twenty columns. No key or unique constraint is
        ''' added, so rows with identical values are all accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ICBeginDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps a plain schema table in the same way as the CMFormLayoutDataTable constructor: it
        ''' copies the name and overridden settings, and the dataset's Merge supplies the columns
        ''' later.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locale is compared by culture name, so an equal culture held in a different
            ' CultureInfo object is not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base restores the columns and rows, and InitVars then binds the column fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Column properties return the cached fields. A field is Nothing if InitVars ran while a
        ''' column of that name was absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProductCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProductNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WHIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWHID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WHCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWHCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WHNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWHName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ShelfIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShelfID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ShelfCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShelfCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ShelfNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShelfName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UnitCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UnitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreateByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateBy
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
        Public ReadOnly Property ModifyByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifyBy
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
        Public ReadOnly Property IsSelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ErrorNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorNumber
            End Get
        End Property
        
        ''' <summary>
        ''' Number of entries in Rows, including rows marked Deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed indexer over Rows. An index outside 0 to Count minus 1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ICBeginDTRow
            Get
                Return CType(Me.Rows(index),ICBeginDTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging after the base handling, before a change to a row takes
        ''' effect.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ICBeginDTRowChanging As ICBeginDTRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanged once a change has been applied.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ICBeginDTRowChanged As ICBeginDTRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting while the row can still be read.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ICBeginDTRowDeleting As ICBeginDTRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted after the row has entered the Deleted state.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ICBeginDTRowDeleted As ICBeginDTRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row created by NewICBeginDTRow. No column is marked AllowDBNull False, so a row
        ''' left as DBNull everywhere except IsSelected is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddICBeginDTRow(ByVal row As ICBeginDTRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Positional fill through ItemArray, so the twenty arguments must follow the InitClass
        ''' column order. For instance, AmtQty and AmtPrice are the thirteenth and fourteenth values
        ''' and go to column indexes 12 and 13. A string longer than its column's MaxLength makes
        ''' the add fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddICBeginDTRow(ByVal ProductID As String, ByVal ProductCode As String, ByVal ProductName As String, ByVal WHID As String, ByVal WHCode As String, ByVal WHName As String, ByVal ShelfID As String, ByVal ShelfCode As String, ByVal ShelfName As String, ByVal UnitID As String, ByVal UnitCode As String, ByVal UnitName As String, ByVal AmtQty As Decimal, ByVal AmtPrice As Decimal, ByVal CreateBy As String, ByVal CreateDate As Date, ByVal ModifyBy As String, ByVal ModifyDate As Date, ByVal IsSelected As Boolean, ByVal ErrorNumber As Short) As ICBeginDTRow
            Dim rowICBeginDTRow As ICBeginDTRow = CType(Me.NewRow,ICBeginDTRow)
            Dim columnValuesArray() As Object = New Object() {ProductID, ProductCode, ProductName, WHID, WHCode, WHName, ShelfID, ShelfCode, ShelfName, UnitID, UnitCode, UnitName, AmtQty, AmtPrice, CreateBy, CreateDate, ModifyBy, ModifyDate, IsSelected, ErrorNumber}
            rowICBeginDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowICBeginDTRow)
            Return rowICBeginDTRow
        End Function
        
        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance, so the cast holds. InitVars then
        ''' binds the copy's column fields to its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ICBeginDTDataTable = CType(MyBase.Clone,ICBeginDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base operations such as Clone produce an ICBeginDTDataTable instead of a plain
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ICBeginDTDataTable()
        End Function
        
        ''' <summary>
        ''' Binds the twenty column fields by name. A missing name leaves its field Nothing, so
        ''' these names must match those used in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnProductID = MyBase.Columns("ProductID")
            Me.columnProductCode = MyBase.Columns("ProductCode")
            Me.columnProductName = MyBase.Columns("ProductName")
            Me.columnWHID = MyBase.Columns("WHID")
            Me.columnWHCode = MyBase.Columns("WHCode")
            Me.columnWHName = MyBase.Columns("WHName")
            Me.columnShelfID = MyBase.Columns("ShelfID")
            Me.columnShelfCode = MyBase.Columns("ShelfCode")
            Me.columnShelfName = MyBase.Columns("ShelfName")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnUnitCode = MyBase.Columns("UnitCode")
            Me.columnUnitName = MyBase.Columns("UnitName")
            Me.columnAmtQty = MyBase.Columns("AmtQty")
            Me.columnAmtPrice = MyBase.Columns("AmtPrice")
            Me.columnCreateBy = MyBase.Columns("CreateBy")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnModifyBy = MyBase.Columns("ModifyBy")
            Me.columnModifyDate = MyBase.Columns("ModifyDate")
            Me.columnIsSelected = MyBase.Columns("IsSelected")
            Me.columnErrorNumber = MyBase.Columns("ErrorNumber")
        End Sub
        
        ''' <summary>
        ''' Defines the twenty columns in the order AddICBeginDTRow relies on, then sets the string
        ''' limits and the IsSelected default. No key is created here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnProductID = New Global.System.Data.DataColumn("ProductID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductID)
            Me.columnProductCode = New Global.System.Data.DataColumn("ProductCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductCode)
            Me.columnProductName = New Global.System.Data.DataColumn("ProductName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductName)
            Me.columnWHID = New Global.System.Data.DataColumn("WHID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWHID)
            Me.columnWHCode = New Global.System.Data.DataColumn("WHCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWHCode)
            Me.columnWHName = New Global.System.Data.DataColumn("WHName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWHName)
            Me.columnShelfID = New Global.System.Data.DataColumn("ShelfID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShelfID)
            Me.columnShelfCode = New Global.System.Data.DataColumn("ShelfCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShelfCode)
            Me.columnShelfName = New Global.System.Data.DataColumn("ShelfName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShelfName)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnUnitCode = New Global.System.Data.DataColumn("UnitCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCode)
            Me.columnUnitName = New Global.System.Data.DataColumn("UnitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitName)
            Me.columnAmtQty = New Global.System.Data.DataColumn("AmtQty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtQty)
            Me.columnAmtPrice = New Global.System.Data.DataColumn("AmtPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtPrice)
            Me.columnCreateBy = New Global.System.Data.DataColumn("CreateBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateBy)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnModifyBy = New Global.System.Data.DataColumn("ModifyBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyBy)
            Me.columnModifyDate = New Global.System.Data.DataColumn("ModifyDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifyDate)
            Me.columnIsSelected = New Global.System.Data.DataColumn("IsSelected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSelected)
            Me.columnErrorNumber = New Global.System.Data.DataColumn("ErrorNumber", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorNumber)
            ' String limits: codes and IDs take 50 characters and names 150, except ProductName at
            ' 200. For example, a 151-character WHName is rejected on assignment, while the same
            ' text fits ProductName.
            Me.columnProductID.MaxLength = 50
            Me.columnProductCode.MaxLength = 50
            Me.columnProductName.MaxLength = 200
            Me.columnWHID.MaxLength = 50
            Me.columnWHCode.MaxLength = 50
            Me.columnWHName.MaxLength = 150
            Me.columnShelfID.MaxLength = 50
            Me.columnShelfCode.MaxLength = 50
            Me.columnShelfName.MaxLength = 150
            Me.columnUnitID.MaxLength = 50
            Me.columnUnitCode.MaxLength = 50
            Me.columnUnitName.MaxLength = 150
            Me.columnCreateBy.MaxLength = 50
            Me.columnModifyBy.MaxLength = 50
            ' IsSelected defaults to False. The other columns start as DBNull, and because none is
            ' marked AllowDBNull False, a row may be added with them left unset.
            Me.columnIsSelected.DefaultValue = CType(false,Boolean)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row that is not part of Rows until AddICBeginDTRow or Rows.Add is
        ''' called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewICBeginDTRow() As ICBeginDTRow
            Return CType(Me.NewRow,ICBeginDTRow)
        End Function
        
        ''' <summary>
        ''' Called by the base NewRow. Returning ICBeginDTRow here is what the typed casts in this
        ''' table depend on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ICBeginDTRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ICBeginDTRow)
        End Function
        
        ''' <summary>
        ''' Base handling runs first, then ICBeginDTRowChanged is raised if its backing field shows
        ''' that a handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ICBeginDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ICBeginDTRowChanged(Me, New ICBeginDTRowChangeEvent(CType(e.Row,ICBeginDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the Changing stage, before the change takes effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ICBeginDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ICBeginDTRowChanging(Me, New ICBeginDTRowChangeEvent(CType(e.Row,ICBeginDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for Deleted. The row's current values are gone at this point, so typed
        ''' property reads from a handler throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ICBeginDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ICBeginDTRowDeleted(Me, New ICBeginDTRowChangeEvent(CType(e.Row,ICBeginDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for Deleting, while the row's values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ICBeginDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ICBeginDTRowDeleting(Me, New ICBeginDTRowChangeEvent(CType(e.Row,ICBeginDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row immediately rather than marking it Deleted, so no pending
        ''' deletion stays in the row state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveICBeginDTRow(ByVal row As ICBeginDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Describes the ICBeginDT table for XML serialization with the same shape as the
        ''' CMFormLayout version. The one difference is the fixed tableTypeName value naming this
        ''' class. The dataset schema is added to xs unless a matching copy is found.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As tdsTransferData = New tdsTransferData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is the value XmlSchemaParticle uses to mean unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram element is required once, and MaxOccurs keeps its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ICBeginDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Candidates already in xs under the same target namespace are compared with dsSchema,
            ' first by serialized length and then byte by byte.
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
                            
                            ' Stops at the first differing pair or at the end of s1. Reaching the
                            ' end returns type without touching xs.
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
            ' Reached when no candidate matched, so dsSchema is added to xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CMFormLayoutRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Table this row belongs to, cast once in the constructor. Each property passes this
        ''' table's column handle to the base indexer.
        ''' </summary>
        Private tableCMFormLayout As CMFormLayoutDataTable
        
        ''' <summary>
        ''' Rows are made by the base through NewRowFromBuilder, hence the Friend constructor. The
        ''' builder has already attached the table when Me.Table is cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCMFormLayout = CType(Me.Table,CMFormLayoutDataTable)
        End Sub
        
        ''' <summary>
        ''' This getter has no DBNull guard because the FormID column has AllowDBNull False. A
        ''' detached row whose FormID has not been assigned still holds DBNull, and reading it then
        ''' throws InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FormID() As String
            Get
                Return CType(Me(Me.tableCMFormLayout.FormIDColumn),String)
            End Get
            Set
                Me(Me.tableCMFormLayout.FormIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter turns the InvalidCastException raised by casting DBNull into a
        ''' StrongTypingException that names the column; IsFormNameNull lets callers test first. The
        ''' setter accepts any String up to the column's MaxLength of 200.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FormName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.FormNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormName' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.FormNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull handling as FormName. No length cap applies in practice, since MaxLength is
        ''' Integer.MaxValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FormLayout() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.FormLayoutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormLayout' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.FormLayoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FormFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.FormFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormFlag' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.FormFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrinterName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.PrinterNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrinterName' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.PrinterNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MenuID() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.MenuIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MenuID' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.MenuIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as a one-character String rather than a Boolean, and subject to the same DBNull
        ''' handling as the other optional columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsActive() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.IsActiveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsActive' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.IsActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Remark() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.RemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remark' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.CreateByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateBy' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.CreateByColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Date cannot represent a missing value, so DBNull surfaces as StrongTypingException;
        ''' call IsCreateDateNull before reading. The table fills in no date on its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.CreateDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateDate' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.ModifyByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyBy' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.ModifyByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.ModifyDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyDate' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.ModifyDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' New rows read False because of the column default. The exception path is reached after
        ''' SetIsSelectedNull or when loaded data holds no value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsSelected() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.IsSelectedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsSelected' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.IsSelectedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as Short, so values range from -32768 to 32767. A larger number such as 40000
        ''' fails in conversion before it reaches the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ErrorNumber() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCMFormLayout.ErrorNumberColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ErrorNumber' in table 'CMFormLayout' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCMFormLayout.ErrorNumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checks for DBNull without casting, so callers can test before the FormName getter would
        ''' throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFormNameNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.FormNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull rather than an empty string, so IsFormNameNull then returns True and the
        ''' FormName getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFormNameNull()
            Me(Me.tableCMFormLayout.FormNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests FormLayout for DBNull without the cast the getter performs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFormLayoutNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.FormLayoutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFormLayoutNull()
            Me(Me.tableCMFormLayout.FormLayoutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFormFlagNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.FormFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFormFlagNull()
            Me(Me.tableCMFormLayout.FormFlagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrinterNameNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.PrinterNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrinterNameNull()
            Me(Me.tableCMFormLayout.PrinterNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMenuIDNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.MenuIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMenuIDNull()
            Me(Me.tableCMFormLayout.MenuIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIsActiveNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.IsActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIsActiveNull()
            Me(Me.tableCMFormLayout.IsActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRemarkNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.RemarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRemarkNull()
            Me(Me.tableCMFormLayout.RemarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreateByNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.CreateByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreateByNull()
            Me(Me.tableCMFormLayout.CreateByColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests for DBNull. Because CreateDate is a Date, this is the only way to tell an unset
        ''' value from a real one before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreateDateNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.CreateDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreateDateNull()
            Me(Me.tableCMFormLayout.CreateDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModifyByNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.ModifyByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModifyByNull()
            Me(Me.tableCMFormLayout.ModifyByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModifyDateNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.ModifyDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModifyDateNull()
            Me(Me.tableCMFormLayout.ModifyDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True only after IsSelected has been set to DBNull explicitly or loaded that way, since
        ''' new rows start at False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.IsSelectedColumn)
        End Function
        
        ''' <summary>
        ''' Replaces the False default with DBNull, after which the IsSelected getter throws until a
        ''' Boolean is stored again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIsSelectedNull()
            Me(Me.tableCMFormLayout.IsSelectedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsErrorNumberNull() As Boolean
            Return Me.IsNull(Me.tableCMFormLayout.ErrorNumberColumn)
        End Function
        
        ''' <summary>
        ''' Clears ErrorNumber to DBNull. IsErrorNumberNull then reports True, and the Short getter
        ''' throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetErrorNumberNull()
            Me(Me.tableCMFormLayout.ErrorNumberColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ICBeginDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Table this row belongs to, cast once in the constructor and used by every property to
        ''' reach its column handle.
        ''' </summary>
        Private tableICBeginDT As ICBeginDTDataTable
        
        ''' <summary>
        ''' Rows are made by the base through NewRowFromBuilder. The builder supplies the
        ''' ICBeginDTDataTable that Me.Table returns here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableICBeginDT = CType(Me.Table,ICBeginDTDataTable)
        End Sub
        
        ''' <summary>
        ''' Unlike FormID on the other table, ProductID allows DBNull, so the getter wraps the
        ''' failed cast in a StrongTypingException naming the column. The setter is bound by the
        ''' 50-character MaxLength.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductID() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ProductIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductID' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ProductIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ProductCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductCode' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ProductCodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ProductName has the widest limit on this table at 200 characters. DBNull is handled as
        ''' in ProductID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductName() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ProductNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProductName' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ProductNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WHID() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.WHIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WHID' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.WHIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WHCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.WHCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WHCode' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.WHCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WHName() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.WHNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WHName' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.WHNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShelfID() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ShelfIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShelfID' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ShelfIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShelfCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ShelfCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShelfCode' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ShelfCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ShelfName() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ShelfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShelfName' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ShelfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UnitID() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.UnitIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitID' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.UnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UnitCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.UnitCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitCode' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.UnitCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UnitName() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.UnitNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitName' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.UnitNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal has no empty state, so DBNull surfaces as StrongTypingException; test
        ''' IsAmtQtyNull before reading a row that may not have been filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AmtQty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.AmtQtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtQty' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.AmtQtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull handling as AmtQty. The column sets no default, so new rows start unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AmtPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.AmtPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtPrice' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.AmtPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.CreateByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateBy' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.CreateByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.CreateDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreateDate' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ModifyByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyBy' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ModifyByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ModifyDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ModifyDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ModifyDate' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ModifyDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads False on new rows because of the column default. It throws after SetIsSelectedNull
        ''' or when loaded data holds no value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsSelected() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.IsSelectedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsSelected' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.IsSelectedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short range, -32768 to 32767. DBNull surfaces as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ErrorNumber() As Short
            Get
                Try 
                    Return CType(Me(Me.tableICBeginDT.ErrorNumberColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ErrorNumber' in table 'ICBeginDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableICBeginDT.ErrorNumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests ProductID for DBNull without casting. The table places no rule on this column, so
        ''' unset values are possible in added rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProductIDNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ProductIDColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in ProductID. This is allowed because the column has no AllowDBNull or key
        ''' rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProductIDNull()
            Me(Me.tableICBeginDT.ProductIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProductCodeNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ProductCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProductCodeNull()
            Me(Me.tableICBeginDT.ProductCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsProductNameNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ProductNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetProductNameNull()
            Me(Me.tableICBeginDT.ProductNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWHIDNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.WHIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWHIDNull()
            Me(Me.tableICBeginDT.WHIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWHCodeNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.WHCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWHCodeNull()
            Me(Me.tableICBeginDT.WHCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWHNameNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.WHNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWHNameNull()
            Me(Me.tableICBeginDT.WHNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsShelfIDNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ShelfIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetShelfIDNull()
            Me(Me.tableICBeginDT.ShelfIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsShelfCodeNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ShelfCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetShelfCodeNull()
            Me(Me.tableICBeginDT.ShelfCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsShelfNameNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ShelfNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetShelfNameNull()
            Me(Me.tableICBeginDT.ShelfNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.UnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUnitIDNull()
            Me(Me.tableICBeginDT.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUnitCodeNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.UnitCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUnitCodeNull()
            Me(Me.tableICBeginDT.UnitCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.UnitNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUnitNameNull()
            Me(Me.tableICBeginDT.UnitNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests AmtQty for DBNull so callers can tell an unset quantity from a stored zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAmtQtyNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.AmtQtyColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull rather than zero, so later reads of AmtQty throw until a Decimal is
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAmtQtyNull()
            Me(Me.tableICBeginDT.AmtQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAmtPriceNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.AmtPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAmtPriceNull()
            Me(Me.tableICBeginDT.AmtPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreateByNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.CreateByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreateByNull()
            Me(Me.tableICBeginDT.CreateByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreateDateNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.CreateDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreateDateNull()
            Me(Me.tableICBeginDT.CreateDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModifyByNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ModifyByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModifyByNull()
            Me(Me.tableICBeginDT.ModifyByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsModifyDateNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ModifyDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetModifyDateNull()
            Me(Me.tableICBeginDT.ModifyDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True only when IsSelected has been set to DBNull explicitly or loaded that way, since
        ''' the column defaults to False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsIsSelectedNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.IsSelectedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetIsSelectedNull()
            Me(Me.tableICBeginDT.IsSelectedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsErrorNumberNull() As Boolean
            Return Me.IsNull(Me.tableICBeginDT.ErrorNumberColumn)
        End Function
        
        ''' <summary>
        ''' Clears ErrorNumber to DBNull. IsErrorNumberNull then reports True, and the Short getter
        ''' throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetErrorNumberNull()
            Me(Me.tableICBeginDT.ErrorNumberColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class CMFormLayoutRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row the event refers to, already cast to the typed class by the table's On methods.
        ''' </summary>
        Private eventRow As CMFormLayoutRow
        
        ''' <summary>
        ''' Base DataRowAction passed through unchanged, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by CMFormLayoutDataTable when it raises one of its four typed events. It stores
        ''' the row and the action without copying the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As CMFormLayoutRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As CMFormLayoutRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action taken on the row, as reported by the base event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class ICBeginDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row the event refers to, already cast to ICBeginDTRow by the table's On methods.
        ''' </summary>
        Private eventRow As ICBeginDTRow
        
        ''' <summary>
        ''' Base DataRowAction passed through unchanged.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by ICBeginDTDataTable when it raises one of its four typed events. It holds a
        ''' reference to the row, so a handler sees the row's live state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As ICBeginDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As ICBeginDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action taken on the row, as reported by the base event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
