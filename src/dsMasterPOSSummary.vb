Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMasterPOSSummary"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsMasterPOSSummary
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the only table. InitVars reads it from Tables by name, so it becomes
    ''' Nothing once the table is removed and SchemaChanged runs.
    ''' </summary>
    Private tablePrintForm As PrintFormDataTable
    
    ''' <summary>
    ''' Defaults to IncludeSchema, so serialized output carries the schema, expression columns
    ''' included, unless a caller switches to ExcludeSchema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty set holding one PrintForm table whose GrandTotal and CashBalance columns are
    ''' already bound to their expressions.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the schema build, so the table and its columns are added
        ' in one initialisation pass.
        Me.BeginInit
        Me.InitClass
        ' One handler watches both tables and relations. Only a Remove leads to any work, which
        ' re-reads the cached table field.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        ' Expressions are applied only after EndInit, once the table sits inside this set.
        ' InitClass builds the table with initExpressions False, so without this call GrandTotal
        ' and CashBalance stay plain read-only columns with no computed value.
        Me.InitExpressions
    End Sub
    
    ''' <summary>
    ''' Restores the set from serialized data along two paths. Binary data already holds the tables
    ''' and columns. XML data holds a schema string that has to be rebuilt into typed tables before
    ''' the rows are loaded.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The False argument keeps the base from building the schema, which the branches below do
        ' instead.
        MyBase.New(info, context, false)
        ' Binary path: the base has already recreated the tables, so only the cached fields and
        ' the handlers still need setting.
        If (Me.IsBinarySerialized(info, context) = true) Then
            ' False skips the table-level InitVars, because the PrintForm table runs its own
            ' InitVars in its serialization constructor.
            Me.InitVars(false)
            ' This path attaches the same SchemaChanged handler as the public constructor. Without
            ' it, removing PrintForm from a deserialized set would leave tablePrintForm pointing
            ' at a table that is no longer in Tables.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            ' Me.Relations resolves to the shadowing Relations property, which returns
            ' MyBase.Relations, so this subscribes to the same collection the other constructors
            ' use.
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' With ExcludeSchema the expressions are not in the payload and have to be applied
            ' again. With IncludeSchema they come back as part of the schema.
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                ' InitExpressions reads Me.PrintForm, which InitVars(false) stored a few lines up.
                ' If these two calls were reversed, the expression assignment would run against
                ' Nothing and fail before the constructor returns.
                Me.InitExpressions
            End If
            ' Returning here skips the schema-string handling and GetSerializationData below.
            Return
        End If
        ' The schema is stored as an XML string under the key "XmlSchema". GetValue raises
        ' SerializationException when that key is absent.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' The mode comes from the serialized data, not from this set's own
        ' SchemaSerializationMode. A payload written with ExcludeSchema therefore takes the Else
        ' branch even though the private field of this new instance starts at IncludeSchema.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is read into a plain DataSet first, so that PrintForm can be rebuilt as a
            ' PrintFormDataTable rather than a plain DataTable.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' XmlTextReader over a StringReader parses the schema text in memory. A malformed
            ' schema string makes ReadXmlSchema raise an exception, and the constructor fails with
            ' it.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' When the schema has no PrintForm table, no typed wrapper is made, and after the
            ' Merge the PrintForm property returns Nothing.
            If (Not (ds.Tables("PrintForm")) Is Nothing) Then
                ' The wrapper takes over only the table-level settings. Its columns arrive through
                ' the Merge below.
                MyBase.Tables.Add(New PrintFormDataTable(ds.Tables("PrintForm")))
            End If
            ' The set-level name, prefix, namespace, locale, case rule and constraint flag are
            ' taken from the schema that was read. They are copied before Merge so the merged
            ' tables fall under the same settings.
            Me.DataSetName = ds.DataSetName
            ' Prefix is the XML namespace prefix written for the set's elements. It is taken
            ' exactly as read, an empty prefix included.
            Me.Prefix = ds.Prefix
            ' A schema written by this class carries the namespace InitClass assigned, so reading
            ' it back restores that value. A schema from another source brings its own namespace,
            ' which then qualifies this set's XML output.
            Me.Namespace = ds.Namespace
            ' Locale governs culture-sensitive string comparison and sorting in the set's tables.
            ' It is restored here, before the Merge and before any row data arrives.
            Me.Locale = ds.Locale
            ' With CaseSensitive False, values such as ABC and abc compare equal in Select filters
            ' and expression comparisons. With True they differ, so the copied flag can change
            ' which rows a filter returns.
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied last among the set-level settings. A schema that turns
            ' constraint checking off leaves it off for this set from here on.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add creates the columns on the empty typed table from the
            ' schema. The False argument means changes in this set are not preserved over incoming
            ' ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds tablePrintForm and every column field to the merged objects. Until this runs,
            ' PrintForm and all typed accessors refer to Nothing.
            Me.InitVars
        Else
            ' With ExcludeSchema, the stored schema is read straight into this set. No plain
            ' DataSet is used in between, and no PrintFormDataTable wrapper is built on this
            ' branch.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions
        End If
        ' Row data is loaded only once the schema exists, so the values land in PrintFormRow
        ' objects.
        Me.GetSerializationData(info, context)
        ' The handler is attached only after all schema and row loading has finished, so nothing
        ' that happens during that loading can re-run InitVars.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' From here on, removing a table or relation re-runs InitVars.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Tables above is reached through MyBase and Relations here through the shadowing
        ' property. Both name the base collections, so each collection gets exactly one
        ' subscription from this constructor.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached table. It is Nothing after the table is removed from Tables, or when a
    ''' schema read during deserialization had no PrintForm table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PrintForm() As PrintFormDataTable
        Get
            ' No lookup happens here. The value is whatever InitClass, InitVars or the last
            ' Remove-triggered refresh stored. It can therefore differ from Tables("PrintForm"):
            ' after a removal followed by adding a new table of that name, this still returns
            ' Nothing.
            Return Me.tablePrintForm
        End Get
    End Property
    
    ''' <summary>
    ''' Backed by a private field that starts at IncludeSchema. Clone copies this value across by
    ''' hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The base serialization code reads this overridden property, so the value returned
            ' here decides whether the schema is written along with the data.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' The value is stored without any check. Clone copies it to the copy, and InitClass
            ' sets it back to IncludeSchema whenever the schema is rebuilt.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadowed and hidden from design-time serialization, so the table is reached through the
    ''' PrintForm property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Code holding the set as a plain DataSet calls the base property instead of this one,
            ' but both return the same collection object, so a table added either way is seen by
            ' both.
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Relations is shadowed and hidden in the same way as Tables and returns the base collection.
    ''' This set adds no relations to it.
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
    ''' Run by the base when it rebuilds the schema of a derived set. It creates the PrintForm table
    ''' through InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        ' Unlike the public constructor, this path does not call InitExpressions. A table built
        ' here has GrandTotal and CashBalance as plain read-only columns until something applies
        ' the expressions.
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Copies the schema without rows. On the copy, the cached table and column fields are bound
    ''' again and the expressions reapplied before it is returned.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone creates a new instance of the runtime type, which is why the cast to
        ' dsMasterPOSSummary holds. Only schema is carried over, so the copy starts with no rows.
        Dim cln As dsMasterPOSSummary = CType(MyBase.Clone,dsMasterPOSSummary)
        ' InitVars with its default True binds both the copy's table field and that table's column
        ' fields. InitExpressions on the next line depends on both: it reaches the columns through
        ' PrintForm.GrandTotalColumn and PrintForm.CashBalanceColumn.
        cln.InitVars
        ' The expressions name sibling columns, so they are set only after the fields are bound.
        ' From then on the copy computes GrandTotal and CashBalance the same way the source does.
        cln.InitExpressions
        ' The serialization mode lives in a private field, so it is set on the copy explicitly.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        ' The result is typed as DataSet, so callers cast it back to dsMasterPOSSummary to reach
        ' the PrintForm property.
        Return cln
    End Function
    
    ''' <summary>
    ''' False keeps designers from persisting the Tables collection, because InitClass rebuilds the
    ''' schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' False for relations too; this set defines none.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads XML with or without an inline schema. For IncludeSchema input, Reset empties the set,
    ''' then schema and rows pass through a plain DataSet and Merge, as in the deserialization
    ''' constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The mode is decided from the incoming XML itself, not from this set's
        ' SchemaSerializationMode property, so the same instance can read input of either kind.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the table built by InitClass, so the table from the stream takes its
            ' place instead of clashing with it by name.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml on the plain DataSet loads both the inline schema and the rows, so the Merge
            ' below brings data as well as columns.
            ds.ReadXml(reader)
            ' When the XML holds no PrintForm table, this set ends up with no PrintForm table at
            ' all, because Reset already removed the one InitClass built. PrintForm then returns
            ' Nothing after InitVars below.
            If (Not (ds.Tables("PrintForm")) Is Nothing) Then
                ' The wrapper joins the set with no columns and no rows. Merge below fills in
                ' both, because it matches the stream's PrintForm to this table by name.
                MyBase.Tables.Add(New PrintFormDataTable(ds.Tables("PrintForm")))
            End If
            ' The name from the stream replaces the one InitClass set. Example: a stream whose set
            ' is named Other leaves this set named Other rather than dsMasterPOSSummary, and later
            ' XML output uses that name.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied as well. A stream that turns constraint checking off
            ' leaves it off for this set after the merge.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge matches tables by name, so rows from the stream's PrintForm land in the
            ' wrapper added above. Any other table in the stream is added as a plain DataTable,
            ' because MissingSchemaAction.Add accepts tables that are not yet in this set.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' This re-reads the table by name after Reset and Merge, so tablePrintForm and the
            ' column fields point at the merged objects rather than at anything from before the
            ' read.
            Me.InitVars
        Else
            ' Without an inline schema, the rows are read into the typed schema that already
            ' exists, and the cached fields are bound again afterwards.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Returns this set's schema as an XmlSchema by writing it into memory and parsing it back.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is first written as text into memory, because callers need an XmlSchema
        ' object, and XmlSchema.Read can build one only by parsing.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' A Nothing encoding makes XmlTextWriter write UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound first, or the reader would start at the end and find no content.
        stream.Position = 0
        ' With a Nothing validation handler, XmlSchema.Read raises an exception on schema errors
        ' rather than reporting them and continuing.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shorthand that also binds the table's own column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' The binary deserialization path calls InitVars(false). The other callers in this class
        ' (the serialization constructor, Clone, ReadXmlSerializable and SchemaChanged) go through
        ' this overload.
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Reads the cached references by name. Pass False when the table has already bound its own
    ''' columns, as on the binary deserialization path.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Nothing passes through when no PrintForm table exists. A table of that name that is not
        ' a PrintFormDataTable makes this CType raise InvalidCastException.
        Me.tablePrintForm = CType(MyBase.Tables("PrintForm"),PrintFormDataTable)
        ' With False, only tablePrintForm is refreshed. The table's own column fields keep
        ' whatever they already held.
        If (initTable = true) Then
            ' When no PrintForm table exists, the cast above yields Nothing, and this check skips
            ' the column binding instead of calling a method on Nothing.
            If (Not (Me.tablePrintForm) Is Nothing) Then
                ' The table-level InitVars re-reads all 46 column fields by name from the table's
                ' current Columns.
                Me.tablePrintForm.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Builds the fixed schema: set name, namespace, constraint checking and the single PrintForm
    ''' table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        ' The set name is also the root element of XML output, and it matches the XmlRootAttribute
        ' on the class. Reading XML with an inline schema can overwrite it.
        Me.DataSetName = "dsMasterPOSSummary"
        ' An empty prefix means the set's elements are written with no namespace prefix.
        Me.Prefix = ""
        ' This namespace qualifies every element in XML and schema output, and both schema
        ' providers read it. Changing it changes what every consumer of that output sees.
        Me.Namespace = "http://tempuri.org/dsMasterPOSSummary.xsd"
        ' No keys or unique constraints are defined on PrintForm, so this flag acts only on
        ' constraints added later.
        Me.EnforceConstraints = true
        ' The assignment goes through the overridden property into the private field, so the
        ' InitializeDerivedDataSet path also puts the mode back to IncludeSchema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' False holds back the expressions, because they name sibling columns. The constructor
        ' applies them after EndInit, once every column exists.
        Me.tablePrintForm = New PrintFormDataTable(false)
        ' Adding through MyBase.Tables makes this the table that InitVars later finds under the
        ' name PrintForm, the name PrintFormDataTable's constructor gives it.
        MyBase.Tables.Add(Me.tablePrintForm)
    End Sub
    
    ''' <summary>
    ''' Returns False, which keeps the PrintForm property out of design-time persistence.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePrintForm() As Boolean
        ' Designers find ShouldSerialize plus a property name by naming convention, so nothing in
        ' this class calls this method directly.
        Return false
    End Function
    
    ''' <summary>
    ''' Only removals matter, because a removed PrintForm table must not stay cached in
    ''' tablePrintForm.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' Example: after Tables.Remove("PrintForm"), this call stores Nothing in
            ' tablePrintForm, so PrintForm returns Nothing instead of the detached table.
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named by XmlSchemaProviderAttribute on the class. It adds this set's schema
    ''' to xs unless an identical copy is already there. It returns a type that accepts any element
    ''' from the set's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance supplies the namespace and the schema; no rows are involved.
        Dim ds As dsMasterPOSSummary = New dsMasterPOSSummary()
        ' The returned complex type is built before the duplicate check, and the same object is
        ' returned on both the match path and the add path.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' XmlSchemaAny lets the type hold elements of a given namespace without naming each one.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' With the namespace InitClass assigned, the wildcard accepts any element in this set's
        ' namespace and nothing from other namespaces.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        ' The sequence with its single wildcard becomes the whole content model of the returned
        ' type.
        type.Particle = sequence
        ' The schema comes from a fresh instance, so its content depends only on InitClass and the
        ' expressions set by the constructor, never on data held elsewhere.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Sharing a target namespace is not enough to skip the add. The existing schemas with that
        ' namespace are compared with this one after both are written out as bytes.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 receives this set's schema once, while s2 is reused for each schema already in xs
            ' with the same namespace.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The set's schema is written once, outside the loop, because it stays the same
                ' for every candidate.
                dsSchema.Write(s1)
                ' More than one schema can share a target namespace, so every one of them is
                ' checked.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                ' If the enumerator runs out without a match, control leaves the Try and reaches
                ' the Add below.
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' The stream is truncated before each write, so a longer earlier candidate
                    ' leaves no trailing bytes behind.
                    s2.SetLength(0)
                    ' Each candidate is written the same way as the set's schema, so equal bytes
                    ' mean equal written schemas, whatever the objects' identity.
                    schema.Write(s2)
                    ' Outputs of different lengths are never treated as a match, so the byte loop
                    ' runs only on output of equal length.
                    If (s1.Length = s2.Length) Then
                        ' Both streams are rewound because the writes above left them positioned
                        ' at their ends.
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop has no body. All of its work is in the condition, which reads
                        ' one byte from each stream on every pass.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 counts as a match. The type is returned and
                        ' nothing is added to xs.
                        If (s1.Position = s1.Length) Then
                            ' Example: when xs already holds a byte-identical copy of this schema,
                            ' calling the provider a second time returns here, so the schema is
                            ' added only once.
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both streams on the early Return as well as on the
                ' normal path.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no schema with this namespace exists or none compared equal, and the set's
        ' schema is then added.
        xs.Add(dsSchema)
        ' The same complex type is returned whether or not the schema was added to xs.
        Return type
    End Function
    
    ''' <summary>
    ''' GrandTotal and CashBalance are computed from other columns of the same row. ISNULL turns
    ''' each DBNull input into 0, so both results are numbers even when every input is DBNull.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitExpressions()
        ' All four amounts are added, money out and returns included. The total only drops when
        ' those two are stored as negative values. Example: in 500, out 200, sales 1500 and
        ' returns 100 give 2300, while out −200 and returns −100 give 1700. The string is split
        ' over two lines, and the join must keep AmtReturnProduct whole; otherwise the name
        ' matches no column and the assignment raises an exception.
        Me.PrintForm.GrandTotalColumn.Expression = "ISNULL(AmtMoneyIn,0)+ISNULL(AmtMoneyOut,0)+ISNULL(AmtSales,0)+ISNULL(AmtReturnProduc"& _ 
            "t,0)"
        ' Example: CashSales 1000 and CashBack 150 give 850. CashBack DBNull gives 1000, and both
        ' DBNull give 0. A CashBack larger than CashSales gives a negative balance. The credit
        ' card, voucher, cheque and transfer columns take no part in this value.
        Me.PrintForm.CashBalanceColumn.Expression = "ISNULL(CashSales,0)-ISNULL(CashBack,0)"
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PrintFormDataTable
        Inherits Global.System.Data.TypedTableBase(Of PrintFormRow)
        
        ''' <summary>
        ''' Typed table behind PrintForm. Each column has a cached field. InitClass fills these
        ''' fields when the table is built and InitVars when an existing table is bound, so typed
        ''' access never looks a column up by name.
        ''' </summary>
        Private columnOrgTaxID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgBusinessReg column: String, 2nd in column order and therefore the 2nd value in both
        ''' AddPrintFormRow arrays.
        ''' </summary>
        Private columnOrgBusinessReg As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgCode column: String, 3rd in order.
        ''' </summary>
        Private columnOrgCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgName column: String, 4th in order.
        ''' </summary>
        Private columnOrgName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddr1 column: String, 5th, the first of the four local address lines.
        ''' </summary>
        Private columnOrgAddr1 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddr2 column: String, 6th.
        ''' </summary>
        Private columnOrgAddr2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddr3 column: String, 7th.
        ''' </summary>
        Private columnOrgAddr3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddr4 column: String, 8th, the last local address line.
        ''' </summary>
        Private columnOrgAddr4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgNameEng column: String, 9th.
        ''' </summary>
        Private columnOrgNameEng As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddrEng1 column: String, 10th, the first English address line.
        ''' </summary>
        Private columnOrgAddrEng1 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddrEng2 column: String, 11th.
        ''' </summary>
        Private columnOrgAddrEng2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddrEng3 column: String, 12th.
        ''' </summary>
        Private columnOrgAddrEng3 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgAddrEng4 column: String, 13th.
        ''' </summary>
        Private columnOrgAddrEng4 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgTel column: String, 14th.
        ''' </summary>
        Private columnOrgTel As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgFax column: String, 15th.
        ''' </summary>
        Private columnOrgFax As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgLogo column: byte array, 16th, the only non-text column among the organisation
        ''' fields.
        ''' </summary>
        Private columnOrgLogo As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgWebSite column: String, 17th.
        ''' </summary>
        Private columnOrgWebSite As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgEmail column: String, 18th.
        ''' </summary>
        Private columnOrgEmail As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgEstablishment column: String, 19th.
        ''' </summary>
        Private columnOrgEstablishment As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' OrgBranchNo column: String, 20th, the last organisation column.
        ''' </summary>
        Private columnOrgBranchNo As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' SaleDate column: Date, 21st.
        ''' </summary>
        Private columnSaleDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' POSCode column: String, 22nd.
        ''' </summary>
        Private columnPOSCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' POSName column: String, 23rd.
        ''' </summary>
        Private columnPOSName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' POSNumber column: String despite its name, 24th.
        ''' </summary>
        Private columnPOSNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' EmpCode column: String, 25th.
        ''' </summary>
        Private columnEmpCode As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' EmpName column: String, 26th.
        ''' </summary>
        Private columnEmpName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' EmpNameEng column: String, 27th.
        ''' </summary>
        Private columnEmpNameEng As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' EmpShortName column: String, 28th, the last text column.
        ''' </summary>
        Private columnEmpShortName As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FreqOpenDrawer column: Decimal, 29th, the first of five Freq columns.
        ''' </summary>
        Private columnFreqOpenDrawer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FreqMoneyIn column: Decimal, 30th.
        ''' </summary>
        Private columnFreqMoneyIn As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FreqMoneyOut column: Decimal, 31st.
        ''' </summary>
        Private columnFreqMoneyOut As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FreqSales column: Decimal, 32nd.
        ''' </summary>
        Private columnFreqSales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' FreqReturnProduct column: Decimal, 33rd.
        ''' </summary>
        Private columnFreqReturnProduct As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' AmtMoneyIn column: Decimal, 34th, the first input of the GrandTotal expression.
        ''' </summary>
        Private columnAmtMoneyIn As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' AmtMoneyOut column: Decimal, 35th, the second GrandTotal input.
        ''' </summary>
        Private columnAmtMoneyOut As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' AmtSales column: Decimal, 36th, the third GrandTotal input.
        ''' </summary>
        Private columnAmtSales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' AmtReturnProduct column: Decimal, 37th, the fourth GrandTotal input.
        ''' </summary>
        Private columnAmtReturnProduct As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' GrandTotal column: Decimal, 38th, read-only and computed once InitExpressions has run.
        ''' </summary>
        Private columnGrandTotal As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' CashSales column: Decimal, 39th, the first term of CashBalance.
        ''' </summary>
        Private columnCashSales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' CashBack column: Decimal, 40th, subtracted in CashBalance.
        ''' </summary>
        Private columnCashBack As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' CashBalance column: Decimal, 41st, read-only and computed once InitExpressions has run.
        ''' </summary>
        Private columnCashBalance As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' CreditCardSales column: Decimal, 42nd. No expression reads it.
        ''' </summary>
        Private columnCreditCardSales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' VoucherSales column: Decimal, 43rd. No expression reads it.
        ''' </summary>
        Private columnVoucherSales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' ChequeSales column: Decimal, 44th. No expression reads it.
        ''' </summary>
        Private columnChequeSales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' TransferMoneySales column: Decimal, 45th. No expression reads it.
        ''' </summary>
        Private columnTransferMoneySales As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' PrintDate column: Date, 46th and last.
        ''' </summary>
        Private columnPrintDate As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The default constructor builds the columns without expressions. Use New(True) for a
        ''' standalone table that computes GrandTotal and CashBalance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' CreateInstance uses this overload, so a table made through it, clones included,
            ' starts without expressions.
            Me.New(false)
        End Sub
        
        ''' <summary>
        ''' The column build is wrapped in BeginInit and EndInit. When requested, the expressions
        ''' are set inside that window, after every column exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            ' The base constructor starts an empty table. No column exists until InitClass below.
            MyBase.New
            ' The name has to be PrintForm, because the set's InitVars, both deserialization paths
            ' and the XML all look the table up by that string.
            Me.TableName = "PrintForm"
            Me.BeginInit
            ' InitClass adds all 46 columns and then sets their MaxLength and ReadOnly flags.
            Me.InitClass
            ' The expressions have to come after InitClass, because they name columns such as
            ' AmtMoneyIn and CashSales that must already be in Columns.
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wrapper for a table read from a schema. It copies table-level settings only, with no
        ''' columns and no rows. The source table has to belong to a DataSet, since its DataSet is
        ''' read below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' For the schema wrapper this is PrintForm, the only name the set's callers pass in.
            Me.TableName = table.TableName
            ' A setting is copied only when the source table overrides its own set's value.
            ' Unchanged settings keep following the set this table joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                ' Example: in a set with CaseSensitive False, a source table set to True gives
                ' this wrapper True. When the values are equal nothing is copied, and the wrapper
                ' follows its new set.
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names, not by object reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                ' A differing namespace is copied. Otherwise the wrapper takes on the namespace of
                ' the set it joins.
                Me.Namespace = table.Namespace
            End If
            ' Unlike the settings above, Prefix is copied whether or not it differs from the
            ' set's.
            Me.Prefix = table.Prefix
            ' MinimumCapacity is kept, so row storage is pre-sized the same as in the source.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Columns and rows come from the serialized data, and InitVars then binds the cached
        ''' fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from info, but none of this class's cached column
            ' fields are set by it.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column accessors return cached fields, which are Nothing until InitClass or InitVars
        ''' has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgTaxIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgTaxID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgBusinessRegColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgBusinessReg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddr3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddr4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddr4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgNameEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgNameEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddrEng1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddrEng1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddrEng2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddrEng2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddrEng3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddrEng3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgAddrEng4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgAddrEng4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgFax
            End Get
        End Property
        
        ''' <summary>
        ''' The only byte-array column, and the only column among the first twenty without a
        ''' MaxLength.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgLogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgWebSiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgWebSite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgEstablishmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgEstablishment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgBranchNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgBranchNo
            End Get
        End Property
        
        ''' <summary>
        ''' One of two Date columns; PrintDate is the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SaleDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaleDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property POSCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property POSNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property POSNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSNumber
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
        Public ReadOnly Property EmpNameEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpNameEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmpShortNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpShortName
            End Get
        End Property
        
        ''' <summary>
        ''' The five Freq columns starting here are Decimal, and no expression reads any of them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FreqOpenDrawerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreqOpenDrawer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FreqMoneyInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreqMoneyIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FreqMoneyOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreqMoneyOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FreqSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreqSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FreqReturnProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreqReturnProduct
            End Get
        End Property
        
        ''' <summary>
        ''' The first of the four inputs named in the GrandTotal expression string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtMoneyInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtMoneyIn
            End Get
        End Property
        
        ''' <summary>
        ''' The second GrandTotal input; the expression adds it rather than subtracting it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtMoneyOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtMoneyOut
            End Get
        End Property
        
        ''' <summary>
        ''' The third GrandTotal input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtSales
            End Get
        End Property
        
        ''' <summary>
        ''' The fourth GrandTotal input, whose name is the one the expression string splits across
        ''' two source lines.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtReturnProductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtReturnProduct
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only. It carries the GrandTotal expression once InitExpressions has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GrandTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrandTotal
            End Get
        End Property
        
        ''' <summary>
        ''' The positive term of the CashBalance expression.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CashSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashSales
            End Get
        End Property
        
        ''' <summary>
        ''' The term the CashBalance expression subtracts.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CashBackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashBack
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only. It carries the CashBalance expression once InitExpressions has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CashBalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashBalance
            End Get
        End Property
        
        ''' <summary>
        ''' Neither expression names this column, nor the voucher, cheque and transfer columns after
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreditCardSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditCardSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VoucherSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVoucherSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChequeSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChequeSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TransferMoneySalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransferMoneySales
            End Get
        End Property
        
        ''' <summary>
        ''' The last column; its value is the final entry in both AddPrintFormRow arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrintDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintDate
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count. Browsable False keeps it out of property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows still holds rows marked Deleted until AcceptChanges, so Count includes
                ' them. Example: 5 rows with 1 deleted still read 5.
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The index is zero-based over Rows, and an index outside 0 to Count − 1 raises an
        ''' exception from the rows collection. The cast holds because NewRowFromBuilder creates
        ''' only PrintFormRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PrintFormRow
            Get
                ' A row marked Deleted is still returned here, but its typed getters then raise
                ' DeletedRowInaccessibleException. They do not turn that exception into
                ' StrongTypingException, because it is not an InvalidCastException.
                Return CType(Me.Rows(index),PrintFormRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The typed events below are raised after the matching base DataTable events, and only
        ''' when a handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PrintFormRowChanging As PrintFormRowChangeEventHandler
        
        ''' <summary>
        ''' Changed is raised after the change is in place, carrying the action the base reported.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PrintFormRowChanged As PrintFormRowChangeEventHandler
        
        ''' <summary>
        ''' Deleting is raised before the row is marked deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PrintFormRowDeleting As PrintFormRowChangeEventHandler
        
        ''' <summary>
        ''' Deleted is raised once the row is marked deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PrintFormRowDeleted As PrintFormRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewPrintFormRow. A row that is already in this table or in another
        ''' one is refused by Rows.Add with an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPrintFormRow(ByVal row As PrintFormRow)
            ' Rows.Add raises the row's Changing and Changed events with the Add action, and these
            ' reach the typed events when handlers are attached.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Fills all 46 columns in schema order, GrandTotal and CashBalance included. The values
        ''' travel through ItemArray, so their positions have to follow InitClass exactly. One
        ''' shifted entry moves every later value into the wrong column.
        ''' </summary>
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
                    ByVal SaleDate As Date,  _
                    ByVal POSCode As String,  _
                    ByVal POSName As String,  _
                    ByVal POSNumber As String,  _
                    ByVal EmpCode As String,  _
                    ByVal EmpName As String,  _
                    ByVal EmpNameEng As String,  _
                    ByVal EmpShortName As String,  _
                    ByVal FreqOpenDrawer As Decimal,  _
                    ByVal FreqMoneyIn As Decimal,  _
                    ByVal FreqMoneyOut As Decimal,  _
                    ByVal FreqSales As Decimal,  _
                    ByVal FreqReturnProduct As Decimal,  _
                    ByVal AmtMoneyIn As Decimal,  _
                    ByVal AmtMoneyOut As Decimal,  _
                    ByVal AmtSales As Decimal,  _
                    ByVal AmtReturnProduct As Decimal,  _
                    ByVal GrandTotal As Decimal,  _
                    ByVal CashSales As Decimal,  _
                    ByVal CashBack As Decimal,  _
                    ByVal CashBalance As Decimal,  _
                    ByVal CreditCardSales As Decimal,  _
                    ByVal VoucherSales As Decimal,  _
                    ByVal ChequeSales As Decimal,  _
                    ByVal TransferMoneySales As Decimal,  _
                    ByVal PrintDate As Date) As PrintFormRow
            ' NewRow goes through NewRowFromBuilder, so the object is a PrintFormRow and the cast
            ' holds. The row stays detached until Rows.Add below.
            Dim rowPrintFormRow As PrintFormRow = CType(Me.NewRow,PrintFormRow)
            ' Positions mirror the InitClass column order. Counting from 1, GrandTotal is 38th and
            ' CashBalance 41st. A string longer than its column's MaxLength is rejected when
            ' ItemArray is set, before the row is added.
            Dim columnValuesArray() As Object = New Object() {OrgTaxID, OrgBusinessReg, OrgCode, OrgName, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, OrgEstablishment, OrgBranchNo, SaleDate, POSCode, POSName, POSNumber, EmpCode, EmpName, EmpNameEng, EmpShortName, FreqOpenDrawer, FreqMoneyIn, FreqMoneyOut, FreqSales, FreqReturnProduct, AmtMoneyIn, AmtMoneyOut, AmtSales, AmtReturnProduct, GrandTotal, CashSales, CashBack, CashBalance, CreditCardSales, VoucherSales, ChequeSales, TransferMoneySales, PrintDate}
            ' ItemArray assigns values by position. An array longer than the column count raises
            ' an exception, while a shorter one leaves the remaining columns unchanged.
            rowPrintFormRow.ItemArray = columnValuesArray
            ' The row joins the table here, and the Changing and Changed events fire during this
            ' Add. A row that fails a column rule is not added.
            Me.Rows.Add(rowPrintFormRow)
            ' The returned row is already in Rows with RowState Added. Passing it to
            ' AddPrintFormRow(row) again would make Rows.Add raise an exception.
            Return rowPrintFormRow
        End Function
        
        ''' <summary>
        ''' Overload without GrandTotal and CashBalance, taking 44 values. It is the one to use when
        ''' the expressions supply those two columns.
        ''' </summary>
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
                    ByVal SaleDate As Date,  _
                    ByVal POSCode As String,  _
                    ByVal POSName As String,  _
                    ByVal POSNumber As String,  _
                    ByVal EmpCode As String,  _
                    ByVal EmpName As String,  _
                    ByVal EmpNameEng As String,  _
                    ByVal EmpShortName As String,  _
                    ByVal FreqOpenDrawer As Decimal,  _
                    ByVal FreqMoneyIn As Decimal,  _
                    ByVal FreqMoneyOut As Decimal,  _
                    ByVal FreqSales As Decimal,  _
                    ByVal FreqReturnProduct As Decimal,  _
                    ByVal AmtMoneyIn As Decimal,  _
                    ByVal AmtMoneyOut As Decimal,  _
                    ByVal AmtSales As Decimal,  _
                    ByVal AmtReturnProduct As Decimal,  _
                    ByVal CashSales As Decimal,  _
                    ByVal CashBack As Decimal,  _
                    ByVal CreditCardSales As Decimal,  _
                    ByVal VoucherSales As Decimal,  _
                    ByVal ChequeSales As Decimal,  _
                    ByVal TransferMoneySales As Decimal,  _
                    ByVal PrintDate As Date) As PrintFormRow
            ' The row starts detached, as in the full overload.
            Dim rowPrintFormRow As PrintFormRow = CType(Me.NewRow,PrintFormRow)
            ' Nothing at positions 38 and 41 leaves those columns at their default, so the derived
            ' columns get their values from the expressions rather than from the caller. Example:
            ' AmtSales 1500 with the other amounts 0 reads back as GrandTotal 1500 once the row is
            ' added.
            Dim columnValuesArray() As Object = New Object() {OrgTaxID, OrgBusinessReg, OrgCode, OrgName, OrgAddr1, OrgAddr2, OrgAddr3, OrgAddr4, OrgNameEng, OrgAddrEng1, OrgAddrEng2, OrgAddrEng3, OrgAddrEng4, OrgTel, OrgFax, OrgLogo, OrgWebSite, OrgEmail, OrgEstablishment, OrgBranchNo, SaleDate, POSCode, POSName, POSNumber, EmpCode, EmpName, EmpNameEng, EmpShortName, FreqOpenDrawer, FreqMoneyIn, FreqMoneyOut, FreqSales, FreqReturnProduct, AmtMoneyIn, AmtMoneyOut, AmtSales, AmtReturnProduct, Nothing, CashSales, CashBack, Nothing, CreditCardSales, VoucherSales, ChequeSales, TransferMoneySales, PrintDate}
            ' Example: CashSales 900 and CashBack 100 at positions 39 and 40 read back as
            ' CashBalance 800 once the expression is set.
            rowPrintFormRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPrintFormRow)
            Return rowPrintFormRow
        End Function
        
        ''' <summary>
        ''' The base clone rebuilds the columns on a fresh instance, so the cached fields are read
        ''' again by name from the copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The cast holds because the base clone builds the copy through CreateInstance, which
            ' returns a PrintFormDataTable.
            Dim cln As PrintFormDataTable = CType(MyBase.Clone,PrintFormDataTable)
            ' InitVars re-reads all 46 fields by name, so they point at the copy's own columns and
            ' never at the source table's.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Used by the base when cloning. It returns a table built by the default constructor,
        ''' which has no expressions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Because this uses the default constructor, a table made here carries no expressions
            ' unless a caller applies them, as the set's Clone does.
            Return New PrintFormDataTable()
        End Function
        
        ''' <summary>
        ''' Binds the cached fields by column name. A missing column leaves its field Nothing, and
        ''' the typed accessors for that column then fail. Renaming a column means changing its
        ''' string here as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Columns(name) returns Nothing for an unknown name, and falls back to a
            ' case-insensitive match when no exact-case match exists.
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
            ' OrgLogo binds the byte-array column used by the OrgLogo, IsOrgLogoNull and
            ' SetOrgLogoNull members.
            Me.columnOrgLogo = MyBase.Columns("OrgLogo")
            Me.columnOrgWebSite = MyBase.Columns("OrgWebSite")
            Me.columnOrgEmail = MyBase.Columns("OrgEmail")
            Me.columnOrgEstablishment = MyBase.Columns("OrgEstablishment")
            Me.columnOrgBranchNo = MyBase.Columns("OrgBranchNo")
            Me.columnSaleDate = MyBase.Columns("SaleDate")
            Me.columnPOSCode = MyBase.Columns("POSCode")
            Me.columnPOSName = MyBase.Columns("POSName")
            Me.columnPOSNumber = MyBase.Columns("POSNumber")
            Me.columnEmpCode = MyBase.Columns("EmpCode")
            Me.columnEmpName = MyBase.Columns("EmpName")
            Me.columnEmpNameEng = MyBase.Columns("EmpNameEng")
            Me.columnEmpShortName = MyBase.Columns("EmpShortName")
            Me.columnFreqOpenDrawer = MyBase.Columns("FreqOpenDrawer")
            Me.columnFreqMoneyIn = MyBase.Columns("FreqMoneyIn")
            Me.columnFreqMoneyOut = MyBase.Columns("FreqMoneyOut")
            Me.columnFreqSales = MyBase.Columns("FreqSales")
            Me.columnFreqReturnProduct = MyBase.Columns("FreqReturnProduct")
            Me.columnAmtMoneyIn = MyBase.Columns("AmtMoneyIn")
            Me.columnAmtMoneyOut = MyBase.Columns("AmtMoneyOut")
            Me.columnAmtSales = MyBase.Columns("AmtSales")
            Me.columnAmtReturnProduct = MyBase.Columns("AmtReturnProduct")
            ' Binding GrandTotal picks up whatever expression the column already carries; InitVars
            ' itself sets none.
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnCashSales = MyBase.Columns("CashSales")
            Me.columnCashBack = MyBase.Columns("CashBack")
            ' The same holds for CashBalance: binding the field neither adds nor removes its
            ' expression.
            Me.columnCashBalance = MyBase.Columns("CashBalance")
            Me.columnCreditCardSales = MyBase.Columns("CreditCardSales")
            Me.columnVoucherSales = MyBase.Columns("VoucherSales")
            Me.columnChequeSales = MyBase.Columns("ChequeSales")
            Me.columnTransferMoneySales = MyBase.Columns("TransferMoneySales")
            ' PrintDate is the last of the 46 fields bound, matching the last column InitClass
            ' adds.
            Me.columnPrintDate = MyBase.Columns("PrintDate")
        End Sub
        
        ''' <summary>
        ''' Builds the 46 columns in a fixed order, then sets their limits. AddPrintFormRow relies
        ''' on this order through ItemArray, and the written schema follows it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' MappingType.Element writes each value as a child element in XML, not as an
            ' attribute.
            Me.columnOrgTaxID = New Global.System.Data.DataColumn("OrgTaxID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' Columns.Add raises an exception when a column of the same name already exists, so
            ' InitClass can run only once on a given table.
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
            ' OrgLogo holds raw bytes, and it gets no MaxLength below because that limit only
            ' applies to strings.
            Me.columnOrgLogo = New Global.System.Data.DataColumn("OrgLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            ' OrgLogo is 16th, so in AddPrintFormRow's arrays the byte array sits between OrgFax
            ' and OrgWebSite.
            MyBase.Columns.Add(Me.columnOrgLogo)
            Me.columnOrgWebSite = New Global.System.Data.DataColumn("OrgWebSite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgWebSite)
            Me.columnOrgEmail = New Global.System.Data.DataColumn("OrgEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgEmail)
            Me.columnOrgEstablishment = New Global.System.Data.DataColumn("OrgEstablishment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgEstablishment)
            Me.columnOrgBranchNo = New Global.System.Data.DataColumn("OrgBranchNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgBranchNo)
            ' SaleDate and PrintDate are Date columns.
            Me.columnSaleDate = New Global.System.Data.DataColumn("SaleDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' SaleDate is 21st, between OrgBranchNo and POSCode.
            MyBase.Columns.Add(Me.columnSaleDate)
            Me.columnPOSCode = New Global.System.Data.DataColumn("POSCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSCode)
            Me.columnPOSName = New Global.System.Data.DataColumn("POSName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSName)
            Me.columnPOSNumber = New Global.System.Data.DataColumn("POSNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSNumber)
            Me.columnEmpCode = New Global.System.Data.DataColumn("EmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpCode)
            Me.columnEmpName = New Global.System.Data.DataColumn("EmpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpName)
            Me.columnEmpNameEng = New Global.System.Data.DataColumn("EmpNameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpNameEng)
            Me.columnEmpShortName = New Global.System.Data.DataColumn("EmpShortName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpShortName)
            ' The Freq columns are Decimal like the amounts, so a count can hold fractional
            ' values.
            Me.columnFreqOpenDrawer = New Global.System.Data.DataColumn("FreqOpenDrawer", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            ' The Freq block occupies positions 29 to 33.
            MyBase.Columns.Add(Me.columnFreqOpenDrawer)
            Me.columnFreqMoneyIn = New Global.System.Data.DataColumn("FreqMoneyIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreqMoneyIn)
            Me.columnFreqMoneyOut = New Global.System.Data.DataColumn("FreqMoneyOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreqMoneyOut)
            Me.columnFreqSales = New Global.System.Data.DataColumn("FreqSales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreqSales)
            Me.columnFreqReturnProduct = New Global.System.Data.DataColumn("FreqReturnProduct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreqReturnProduct)
            ' AmtMoneyIn, at position 34, starts the four GrandTotal inputs, which run through 37.
            Me.columnAmtMoneyIn = New Global.System.Data.DataColumn("AmtMoneyIn", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtMoneyIn)
            Me.columnAmtMoneyOut = New Global.System.Data.DataColumn("AmtMoneyOut", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtMoneyOut)
            Me.columnAmtSales = New Global.System.Data.DataColumn("AmtSales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtSales)
            Me.columnAmtReturnProduct = New Global.System.Data.DataColumn("AmtReturnProduct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtReturnProduct)
            ' GrandTotal is created with a Nothing expression. Its value stays unset until
            ' InitExpressions gives it one.
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            ' CashSales is 39th, right after GrandTotal.
            Me.columnCashSales = New Global.System.Data.DataColumn("CashSales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashSales)
            Me.columnCashBack = New Global.System.Data.DataColumn("CashBack", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashBack)
            ' CashBalance is also created without an expression, at position 41.
            Me.columnCashBalance = New Global.System.Data.DataColumn("CashBalance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashBalance)
            ' CreditCardSales starts the four payment columns, positions 42 to 45, that neither
            ' expression reads.
            Me.columnCreditCardSales = New Global.System.Data.DataColumn("CreditCardSales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCardSales)
            Me.columnVoucherSales = New Global.System.Data.DataColumn("VoucherSales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVoucherSales)
            Me.columnChequeSales = New Global.System.Data.DataColumn("ChequeSales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChequeSales)
            Me.columnTransferMoneySales = New Global.System.Data.DataColumn("TransferMoneySales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransferMoneySales)
            Me.columnPrintDate = New Global.System.Data.DataColumn("PrintDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' PrintDate is added last, making 46 columns in all.
            MyBase.Columns.Add(Me.columnPrintDate)
            ' Assigning a longer string to one of these columns raises an exception; for example,
            ' a 51-character OrgTaxID is refused. The limits run from 20 for OrgCode up to 250 for
            ' the address, contact and web lines.
            Me.columnOrgTaxID.MaxLength = 50
            Me.columnOrgBusinessReg.MaxLength = 50
            ' OrgCode has the tightest limit, 20: a 20-character code is kept and a 21-character
            ' one refused.
            Me.columnOrgCode.MaxLength = 20
            ' The two organisation name columns allow 200 characters, less than the 250 allowed
            ' for the address lines.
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
            ' OrgEstablishment and OrgBranchNo share the 50-character limit of OrgTaxID.
            Me.columnOrgEstablishment.MaxLength = 50
            Me.columnOrgBranchNo.MaxLength = 50
            ' POSCode allows 50 characters.
            Me.columnPOSCode.MaxLength = 50
            Me.columnPOSName.MaxLength = 150
            ' POSNumber is a String column limited to 100 characters, not a numeric one.
            Me.columnPOSNumber.MaxLength = 100
            ' EmpCode allows 50 characters, like POSCode.
            Me.columnEmpCode.MaxLength = 50
            ' The three employee name columns share a 150-character limit, as POSName does.
            Me.columnEmpName.MaxLength = 150
            Me.columnEmpNameEng.MaxLength = 150
            Me.columnEmpShortName.MaxLength = 150
            ' Both derived columns are read-only, and their values come from InitExpressions
            ' rather than from callers.
            Me.columnGrandTotal.ReadOnly = true
            ' Both flags are set even on tables built with New(False), so both columns are
            ' read-only with or without expressions.
            Me.columnCashBalance.ReadOnly = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's schema. It stays out of Rows until it is passed
        ''' to AddPrintFormRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPrintFormRow() As PrintFormRow
            Return CType(Me.NewRow,PrintFormRow)
        End Function
        
        ''' <summary>
        ''' Makes every row in this table a PrintFormRow, which every typed cast in the table
        ''' depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The builder carries what the base prepared for the new row, and the row constructor
            ' reads its owning table from it.
            Return New PrintFormRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the row type to the base, so arrays of rows the base creates are typed as
        ''' PrintFormRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PrintFormRow)
        End Function
        
        ''' <summary>
        ''' Same expressions as the set-level InitExpressions. Both copies have to change together,
        ''' or a standalone table built with New(True) and a table inside the set compute different
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitExpressions()
            ' Example: AmtMoneyIn 300, AmtMoneyOut DBNull, AmtSales 2000 and AmtReturnProduct 50
            ' give 2350.
            Me.GrandTotalColumn.Expression = "ISNULL(AmtMoneyIn,0)+ISNULL(AmtMoneyOut,0)+ISNULL(AmtSales,0)+ISNULL(AmtReturnProd"& _ 
                "uct,0)"
            ' Example: CashSales 1200 and CashBack 200 give 1000.
            Me.CashBalanceColumn.Expression = "ISNULL(CashSales,0)-ISNULL(CashBack,0)"
        End Sub
        
        ''' <summary>
        ''' The base handler runs first. The typed event follows only when something has subscribed,
        ''' and the cast holds because the table contains only PrintFormRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Untyped RowChanged subscribers run inside this base call, so they see the change
            ' before typed PrintFormRowChanged subscribers.
            MyBase.OnRowChanged(e)
            ' PrintFormRowChangedEvent is the backing field VB creates for the event, and it is
            ' Nothing while nobody has subscribed.
            If (Not (Me.PrintFormRowChangedEvent) Is Nothing) Then
                ' A new PrintFormRowChangeEvent is built for each raise, carrying the same row and
                ' action as the base arguments.
                RaiseEvent PrintFormRowChanged(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Changing fires before the change is committed; an exception thrown by a handler stops
        ''' the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Untyped RowChanging handlers run first. If one throws, the exception leaves this
            ' method and the typed event is never raised.
            MyBase.OnRowChanging(e)
            If (Not (Me.PrintFormRowChangingEvent) Is Nothing) Then
                RaiseEvent PrintFormRowChanging(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Deleted fires after the row is marked deleted. Current values of a deleted row can no
        ''' longer be read, so the typed getters raise an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Untyped RowDeleted handlers run before the typed one.
            MyBase.OnRowDeleted(e)
            If (Not (Me.PrintFormRowDeletedEvent) Is Nothing) Then
                RaiseEvent PrintFormRowDeleted(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Deleting fires before the row is marked deleted, so handlers can still read its values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' A throw from an untyped RowDeleting handler ends here, and the typed event is not
            ' raised.
            MyBase.OnRowDeleting(e)
            If (Not (Me.PrintFormRowDeletingEvent) Is Nothing) Then
                RaiseEvent PrintFormRowDeleting(Me, New PrintFormRowChangeEvent(CType(e.Row,PrintFormRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the row out of Rows outright, whereas Delete only marks it as deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePrintFormRow(ByVal row As PrintFormRow)
            ' Rows.Remove raises an exception for a row that does not belong to this table.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Table-level schema provider. The returned type holds any number of XML Schema elements
        ''' (including none), then exactly one diffgram element. Its fixed namespace and
        ''' tableTypeName attributes tie it back to this set and to PrintFormDataTable. As in
        ''' GetTypedDataSetSchema, the set's schema is added to xs unless an identical copy is
        ''' already present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The complex type and its sequence are built first; the set's schema is checked
            ' against xs afterwards.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh set supplies both the namespace for the fixed attribute and the schema for
            ' xs.
            Dim ds As dsMasterPOSSummary = New dsMasterPOSSummary()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' This wildcard accepts elements from the XML Schema namespace, that is, an inline
            ' schema placed before the table's data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 together with MaxOccurs Decimal.MaxValue allows any number of schema
            ' elements, none included.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates these elements only where a matching declaration is
            ' available.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            ' Order in the sequence matters: any schema elements come first, then the diffgram.
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard covers the diffgram element, which holds the rows together with
            ' their change state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one diffgram element is required.
            any2.MinOccurs = New Decimal(1)
            ' Lax here too, so a diffgram element with no declaration in scope is accepted without
            ' validation.
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Two attributes with fixed values follow. A document that gives either one a
            ' different value does not validate against this type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed to the set's namespace so a consumer can map the table back to this set.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' Must match the class name, since the consumer resolves the table type from this
            ' value.
            attribute2.FixedValue = "PrintFormDataTable"
            type.Attributes.Add(attribute2)
            ' The sequence becomes the content model only after both wildcards are in it.
            type.Particle = sequence
            ' The schema comes from the same write-then-parse round trip that the set-level
            ' provider uses.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same byte-for-byte duplicate check as in GetTypedDataSetSchema, done before adding.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The set's schema is written once and compared against each candidate in
                    ' turn.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Example: candidate outputs of 1200 and 1201 bytes are skipped without
                        ' reading a single byte.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop stops at the first differing byte or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Position equal to Length means every byte matched. A mismatch stops
                            ' the loop early and leaves Position short, so the next candidate is
                            ' tried.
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
            ' Reached when no identical schema was found.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PrintFormRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed row. tablePrintForm caches the owning table, so each accessor reaches its column
        ''' through a field rather than a name lookup.
        ''' </summary>
        Private tablePrintForm As PrintFormDataTable
        
        ''' <summary>
        ''' Reached only through NewRowFromBuilder. The cast holds because the builder comes from
        ''' PrintFormDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor ties the row to the builder's table, and only after it is
            ' Me.Table readable.
            MyBase.New(rb)
            ' Every accessor below reads column fields through this cached table, so it depends on
            ' InitClass or InitVars having filled them.
            Me.tablePrintForm = CType(Me.Table,PrintFormDataTable)
        End Sub
        
        ''' <summary>
        ''' Every typed getter turns the InvalidCastException raised by a DBNull value into
        ''' StrongTypingException, so call the matching IsXNull first. Setters write straight to the
        ''' row, so MaxLength and the read-only rules apply to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgTaxID() As String
            Get
                Try 
                    ' A new row starts with every column DBNull, because no defaults are set.
                    ' Reading before assigning therefore ends in the Catch.
                    Return CType(Me(Me.tablePrintForm.OrgTaxIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The original InvalidCastException travels as InnerException, so the cast
                    ' failure stays visible to a handler.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgTaxID' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes go through the row indexer. For a row that is in the table, they raise
                ' RowChanging and RowChanged with the Change action.
                Me(Me.tablePrintForm.OrgTaxIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 2 of 46, limited to 50 characters, so a 51-character string is refused with an
        ''' exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgBusinessReg() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgBusinessRegColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgBusinessReg' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgBusinessRegColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 3. A 20-character code is kept and a 21-character one refused.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgCode' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgCodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 4, up to 200 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 5. The four local address lines, columns 5 to 8, each allow 250 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddr1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddr1' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddr1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 6. Each address property reads and writes only its own column, so clearing one
        ''' line leaves the others as they were.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddr2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddr2' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddr2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 7, limit 250.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddr3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddr3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddr3' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddr3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 8, the last local address line, limit 250.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddr4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddr4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddr4' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddr4Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 9. It has the same 200-character limit as OrgName but is stored separately, and
        ''' neither property falls back to the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgNameEng' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgNameEngColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 10. The English address lines, columns 10 to 13, allow 250 characters each.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddrEng1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddrEng1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddrEng1' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddrEng1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 11, limit 250.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddrEng2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddrEng2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddrEng2' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddrEng2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 12, limit 250.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddrEng3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddrEng3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddrEng3' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddrEng3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 13, the last English address line, limit 250.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgAddrEng4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgAddrEng4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgAddrEng4' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgAddrEng4Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 14. Stored as text of up to 250 characters; no number format is checked.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgTel() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgTelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgTel' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgTelColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 15, text of up to 250 characters, like OrgTel.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgFax() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgFax' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgFaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' OrgLogo is DBNull when no logo has been stored, so check IsOrgLogoNull before reading
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgLogo() As Byte()
            Get
                Try 
                    ' CType to Byte() succeeds only for a stored byte array. DBNull fails the cast
                    ' and goes to the Catch.
                    Return CType(Me(Me.tablePrintForm.OrgLogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgLogo' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgLogoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 17, right after the OrgLogo bytes. Text of up to 250 characters, with no format
        ''' check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgWebSite() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgWebSiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgWebSite' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgWebSiteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 18. Text of up to 250 characters, with no format check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgEmail' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgEmailColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 19, up to 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgEstablishment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgEstablishmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgEstablishment' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgEstablishmentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 20, the last organisation column, up to 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgBranchNo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.OrgBranchNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrgBranchNo' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.OrgBranchNoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull date raises an exception instead of returning a default Date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SaleDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.SaleDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SaleDate' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Any Date is accepted because the column has no range check. Date.MinValue is
                ' stored as a real value, not as DBNull.
                Me(Me.tablePrintForm.SaleDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 22, right after SaleDate, up to 50 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property POSCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.POSCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POSCode' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.POSCodeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 23, up to 150 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property POSName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.POSNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POSName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.POSNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 24. This is a String column limited to 100 characters, so a value such as 007
        ''' keeps its leading zeros.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property POSNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.POSNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POSNumber' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.POSNumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 25, up to 50 characters.
        ''' </summary>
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
        
        ''' <summary>
        ''' Column 26, up to 150 characters.
        ''' </summary>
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
        
        ''' <summary>
        ''' Column 27, up to 150 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmpNameEng() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.EmpNameEngColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpNameEng' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.EmpNameEngColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 28, the last text column, up to 150 characters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmpShortName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.EmpShortNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmpShortName' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.EmpShortNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The numeric getters do not treat DBNull as 0, unlike the expressions. A DBNull AmtSales
        ''' makes the AmtSales getter throw, while GrandTotal still reads as a number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FreqOpenDrawer() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.FreqOpenDrawerColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreqOpenDrawer' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Neither expression reads the Freq columns, so changing a count leaves GrandTotal
                ' and CashBalance as they were.
                Me(Me.tablePrintForm.FreqOpenDrawerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 30, a Decimal count that no expression reads.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FreqMoneyIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.FreqMoneyInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreqMoneyIn' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.FreqMoneyInColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 31. No expression links it to AmtMoneyOut.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FreqMoneyOut() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.FreqMoneyOutColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreqMoneyOut' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.FreqMoneyOutColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 32. Nothing in the code ties it to AmtSales, so the two are set separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FreqSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.FreqSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreqSales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.FreqSalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 33, the last Freq column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FreqReturnProduct() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.FreqReturnProductColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreqReturnProduct' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.FreqReturnProductColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 34, the first term of GrandTotal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AmtMoneyIn() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.AmtMoneyInColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtMoneyIn' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Example: raising AmtMoneyIn from 100 to 150 raises GrandTotal by 50 once the
                ' expression is set.
                Me(Me.tablePrintForm.AmtMoneyInColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 35. It is added into GrandTotal, not subtracted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AmtMoneyOut() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.AmtMoneyOutColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtMoneyOut' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Example: storing −300 lowers GrandTotal by 300, while storing 300 raises it by
                ' 300.
                Me(Me.tablePrintForm.AmtMoneyOutColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 36.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AmtSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.AmtSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtSales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Example: AmtSales 5000 with the other three inputs DBNull gives GrandTotal 5000.
                Me(Me.tablePrintForm.AmtSalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 37, the last input before GrandTotal at 38.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AmtReturnProduct() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.AmtReturnProductColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtReturnProduct' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.AmtReturnProductColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The column is read-only and carries the expression from InitExpressions, so its value
        ''' comes from the other amounts rather than from this setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GrandTotal() As Decimal
            Get
                ' Example: with the expression applied, AmtMoneyIn 100, AmtMoneyOut 0, AmtSales
                ' 900 and AmtReturnProduct 0 make this return 1000.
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
        
        ''' <summary>
        ''' Column 39, the value CashBalance starts from.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CashSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CashSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashSales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Example: CashSales 700 with CashBack 0 gives CashBalance 700.
                Me(Me.tablePrintForm.CashSalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 40, subtracted from CashSales in CashBalance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CashBack() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CashBackColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashBack' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                ' Example: CashBack 250 against CashSales 1000 gives CashBalance 750.
                Me(Me.tablePrintForm.CashBackColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CashBalance follows the same rule as GrandTotal: read-only, and computed from CashSales
        ''' and CashBack.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CashBalance() As Decimal
            Get
                ' Example: CashSales 2500 with CashBack DBNull makes this return 2500.
                Try 
                    Return CType(Me(Me.tablePrintForm.CashBalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashBalance' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.CashBalanceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 42. It feeds neither expression, and neither do columns 43 to 45.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreditCardSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.CreditCardSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardSales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.CreditCardSalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VoucherSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.VoucherSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VoucherSales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.VoucherSalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ChequeSales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.ChequeSalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChequeSales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.ChequeSalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 45, the last payment column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TransferMoneySales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrintForm.TransferMoneySalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransferMoneySales' in table 'PrintForm' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintForm.TransferMoneySalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 46, the last. Like SaleDate, it raises on DBNull rather than returning a default
        ''' date.
        ''' </summary>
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
        
        ''' <summary>
        ''' The IsXNull and SetXNull pairs test and clear a column without going through the
        ''' StrongTypingException raised by the getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgTaxIDNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgTaxIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgTaxIDNull()
            ' Convert.DBNull is the same value as DBNull.Value.
            Me(Me.tablePrintForm.OrgTaxIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgBusinessRegNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgBusinessRegColumn)
        End Function
        
        ''' <summary>
        ''' After this call, IsOrgBusinessRegNull returns True and the OrgBusinessReg getter raises
        ''' StrongTypingException until a value is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgBusinessRegNull()
            Me(Me.tablePrintForm.OrgBusinessRegColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgCodeNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgCodeNull()
            Me(Me.tablePrintForm.OrgCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgNameNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgNameNull()
            Me(Me.tablePrintForm.OrgNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddr1Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddr1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddr1Null()
            Me(Me.tablePrintForm.OrgAddr1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddr2Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddr2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddr2Null()
            Me(Me.tablePrintForm.OrgAddr2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddr3Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddr3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddr3Null()
            Me(Me.tablePrintForm.OrgAddr3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddr4Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddr4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddr4Null()
            Me(Me.tablePrintForm.OrgAddr4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgNameEngNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgNameEngColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgNameEngNull()
            Me(Me.tablePrintForm.OrgNameEngColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddrEng1Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddrEng1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddrEng1Null()
            Me(Me.tablePrintForm.OrgAddrEng1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddrEng2Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddrEng2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddrEng2Null()
            Me(Me.tablePrintForm.OrgAddrEng2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddrEng3Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddrEng3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddrEng3Null()
            Me(Me.tablePrintForm.OrgAddrEng3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgAddrEng4Null() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgAddrEng4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgAddrEng4Null()
            Me(Me.tablePrintForm.OrgAddrEng4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgTelNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgTelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgTelNull()
            Me(Me.tablePrintForm.OrgTelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgFaxNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgFaxNull()
            Me(Me.tablePrintForm.OrgFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgLogoNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgLogoColumn)
        End Function
        
        ''' <summary>
        ''' Clears the stored logo. IsOrgLogoNull then returns True and the OrgLogo getter raises.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgLogoNull()
            Me(Me.tablePrintForm.OrgLogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgWebSiteNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgWebSiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgWebSiteNull()
            Me(Me.tablePrintForm.OrgWebSiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgEmailNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgEmailNull()
            Me(Me.tablePrintForm.OrgEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgEstablishmentNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgEstablishmentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgEstablishmentNull()
            Me(Me.tablePrintForm.OrgEstablishmentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOrgBranchNoNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.OrgBranchNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOrgBranchNoNull()
            Me(Me.tablePrintForm.OrgBranchNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSaleDateNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.SaleDateColumn)
        End Function
        
        ''' <summary>
        ''' After this call the SaleDate getter raises instead of returning a date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSaleDateNull()
            Me(Me.tablePrintForm.SaleDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPOSCodeNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.POSCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPOSCodeNull()
            Me(Me.tablePrintForm.POSCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPOSNameNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.POSNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPOSNameNull()
            Me(Me.tablePrintForm.POSNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPOSNumberNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.POSNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPOSNumberNull()
            Me(Me.tablePrintForm.POSNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEmpCodeNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.EmpCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEmpCodeNull()
            Me(Me.tablePrintForm.EmpCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEmpNameNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.EmpNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEmpNameNull()
            Me(Me.tablePrintForm.EmpNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEmpNameEngNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.EmpNameEngColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEmpNameEngNull()
            Me(Me.tablePrintForm.EmpNameEngColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEmpShortNameNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.EmpShortNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEmpShortNameNull()
            Me(Me.tablePrintForm.EmpShortNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFreqOpenDrawerNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.FreqOpenDrawerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFreqOpenDrawerNull()
            Me(Me.tablePrintForm.FreqOpenDrawerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFreqMoneyInNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.FreqMoneyInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFreqMoneyInNull()
            Me(Me.tablePrintForm.FreqMoneyInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFreqMoneyOutNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.FreqMoneyOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFreqMoneyOutNull()
            Me(Me.tablePrintForm.FreqMoneyOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFreqSalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.FreqSalesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFreqSalesNull()
            Me(Me.tablePrintForm.FreqSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFreqReturnProductNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.FreqReturnProductColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFreqReturnProductNull()
            Me(Me.tablePrintForm.FreqReturnProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAmtMoneyInNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.AmtMoneyInColumn)
        End Function
        
        ''' <summary>
        ''' GrandTotal then counts AmtMoneyIn as 0. Example: in 200 and sales 800 give 1000 before
        ''' this call and 800 after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAmtMoneyInNull()
            Me(Me.tablePrintForm.AmtMoneyInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAmtMoneyOutNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.AmtMoneyOutColumn)
        End Function
        
        ''' <summary>
        ''' GrandTotal then counts AmtMoneyOut as 0. Example: sales 1000 and out −150 give 850
        ''' before this call and 1000 after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAmtMoneyOutNull()
            Me(Me.tablePrintForm.AmtMoneyOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAmtSalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.AmtSalesColumn)
        End Function
        
        ''' <summary>
        ''' GrandTotal then counts AmtSales as 0. Example: sales 600 and in 100 give 700 before this
        ''' call and 100 after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAmtSalesNull()
            Me(Me.tablePrintForm.AmtSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAmtReturnProductNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.AmtReturnProductColumn)
        End Function
        
        ''' <summary>
        ''' GrandTotal then counts AmtReturnProduct as 0. Example: sales 500 and returns −50 give
        ''' 450 before this call and 500 after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAmtReturnProductNull()
            Me(Me.tablePrintForm.AmtReturnProductColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Once the expression is applied this returns False, since ISNULL makes the result at
        ''' least 0 rather than DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGrandTotalNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.GrandTotalColumn)
        End Function
        
        ''' <summary>
        ''' Writes to the read-only column, as the GrandTotal setter does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGrandTotalNull()
            Me(Me.tablePrintForm.GrandTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCashSalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.CashSalesColumn)
        End Function
        
        ''' <summary>
        ''' CashBalance then treats CashSales as 0. Example: CashBack 40 gives −40.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCashSalesNull()
            Me(Me.tablePrintForm.CashSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCashBackNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.CashBackColumn)
        End Function
        
        ''' <summary>
        ''' CashBalance then equals CashSales. Example: CashSales 900 gives 900.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCashBackNull()
            Me(Me.tablePrintForm.CashBackColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Once the expression is applied this returns False as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCashBalanceNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.CashBalanceColumn)
        End Function
        
        ''' <summary>
        ''' Writes to the read-only column, as the CashBalance setter does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCashBalanceNull()
            Me(Me.tablePrintForm.CashBalanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCreditCardSalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.CreditCardSalesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCreditCardSalesNull()
            Me(Me.tablePrintForm.CreditCardSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVoucherSalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.VoucherSalesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVoucherSalesNull()
            Me(Me.tablePrintForm.VoucherSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChequeSalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.ChequeSalesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChequeSalesNull()
            Me(Me.tablePrintForm.ChequeSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTransferMoneySalesNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.TransferMoneySalesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTransferMoneySalesNull()
            Me(Me.tablePrintForm.TransferMoneySalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPrintDateNull() As Boolean
            Return Me.IsNull(Me.tablePrintForm.PrintDateColumn)
        End Function
        
        ''' <summary>
        ''' After this call the PrintDate getter raises, and IsPrintDateNull returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPrintDateNull()
            Me(Me.tablePrintForm.PrintDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class PrintFormRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Arguments for the typed row events. The row is held by reference, so later changes to it
        ''' show through this field.
        ''' </summary>
        Private eventRow As PrintFormRow
        
        ''' <summary>
        ''' The action recorded by the base event, for example Add when the row first joins the
        ''' table.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored as given. The constructor has no check, so a Nothing row is
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As PrintFormRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As PrintFormRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Action tells handlers which change raised the event, such as Add, Change or Delete.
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
    '''Row event handler
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PrintFormRowChangeEventHandler(ByVal sender As Object, ByVal e As PrintFormRowChangeEvent)
End Class
