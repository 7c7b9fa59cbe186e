' Defines a typed in-memory container for personnel-style records: a DataSet subclass holding one
' table whose seventeen columns are built in a fixed order, a row class that exposes each column
' as a typed property with null checks, and an event-argument class that carries a row and its
' action. The dataset creates its table in InitClass. After deserialized tables are merged, XML is
' read, the dataset is cloned or a table is removed, InitVars looks the table and its columns up
' again by name, so the cached fields point at live objects. Rows come from the table's
' NewRowFromBuilder override, and each row caches its owning table to reach the column objects.
' XML schema providers on both the dataset and the table add the dataset schema to a schema set,
' and they skip the add when a byte-identical copy is already there.
Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NonTeachingStaffDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class NonTeachingStaffDataset
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed reference to the dataset's single table. InitClass sets it and InitVars
    ''' re-reads it. It becomes Nothing when the table named GetNonTeachingStaffByID is removed,
    ''' because SchemaChanged then reruns InitVars and the name lookup finds nothing.
    ''' </summary>
    Private tableGetNonTeachingStaffByID As GetNonTeachingStaffByIDDataTable
    
    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode. It starts as IncludeSchema,
    ''' InitClass sets the same value again, and Clone copies it to the clone explicitly.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        ' BeginInit and EndInit bracket InitClass, so the dataset settings and the table are set
        ' up as one initialization step. The collection-change handlers are attached only after
        ' the table exists, and they act on removals alone.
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
        ' The base constructor is told not to build the schema itself. This constructor then
        ' decides how to rebuild the schema from what the SerializationInfo holds.
        MyBase.New(info, context, false)
        ' For a binary payload, InitVars(False) re-binds only the dataset's table field and not
        ' its columns, the removal handler is attached, and the method returns. The XML-schema
        ' steps and GetSerializationData below are skipped.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The serialized schema text is read first because both branches parse it: one into a
        ' scratch DataSet, the other straight into this instance.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema the schema goes into a scratch DataSet first. A table owned by that
        ' DataSet cannot be added to this one, so a typed wrapper copies only its table-level
        ' settings, and Merge then adds the missing columns to the wrapper. Otherwise the schema
        ' text is read directly into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The wrapper is created only if the serialized schema has a table with this name. If
            ' it does not, no typed table is added and InitVars leaves the field Nothing.
            If (Not (ds.Tables("GetNonTeachingStaffByID")) Is Nothing) Then
                MyBase.Tables.Add(New GetNonTeachingStaffByIDDataTable(ds.Tables("GetNonTeachingStaffByID")))
            End If
            ' The dataset-level settings come from the serialized schema before the merge, so the
            ' name, XML prefix and namespace, locale, case sensitivity and constraint enforcement
            ' match what was written.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges False with MissingSchemaAction.Add means incoming schema elements
            ' this instance lacks, such as the wrapper's columns, are created rather than dropped.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The parameterless InitVars passes True, so both the table field and every column
            ' field are re-bound to the objects the merge produced.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only now, once the tables and columns it targets exist.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' Me.Relations is the shadowed property and returns MyBase.Relations, so both handlers sit
        ' on the base collections, as in the other constructors.
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GetNonTeachingStaffByID() As GetNonTeachingStaffByIDDataTable
        Get
            ' Returns Nothing once the table has been removed from Tables, or when deserialization
            ' found no table of this name.
            Return Me.tableGetNonTeachingStaffByID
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
            ' Only the field changes. Within this class, only Clone reads the value back.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadows only to set the designer visibility; it returns the same base collection.
            ' Adding or removing through it still raises CollectionChanged and reaches
            ' SchemaChanged.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same collection as MyBase.Relations. InitClass defines no relations, so it stays
            ' empty unless callers add some.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the fixed schema the same way the public constructor does, but attaches no
        ' collection-change handlers. The base DataSet calls this override.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone produces a new instance of this type with the schema but no rows.
        ' InitVars then points the clone's table and column fields at the cloned table. The
        ' serialization mode is held in this class's own field, so it is copied by hand.
        Dim cln As NonTeachingStaffDataset = CType(MyBase.Clone,NonTeachingStaffDataset)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps the untyped Tables collection out of designer serialization. The
        ' table is reached through its typed property instead.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same for Relations, which InitClass leaves empty.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Read path for the XML serializer. With an inline schema, the whole document (schema and
        ' data) goes into a scratch DataSet and is merged in, as in the deserializing constructor.
        ' Without one, the XML is read against the table InitClass already built.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset discards the table the constructor built. Without it, the Add below would meet
            ' a table of the same name already in Tables and fail on the duplicate name.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("GetNonTeachingStaffByID")) Is Nothing) Then
                MyBase.Tables.Add(New GetNonTeachingStaffByIDDataTable(ds.Tables("GetNonTeachingStaffByID")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Re-binds the table and column fields to the merged table.
            Me.InitVars
        Else
            Me.ReadXml(reader)
            ' InitVars afterwards re-reads the cached fields by name from whatever the read left
            ' in Tables.
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back as an XmlSchema object.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required: otherwise the reader would start after the written bytes and find
        ' nothing to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Shorthand that also re-binds the table's column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Tables(name) yields Nothing when no table has that name, and the cast then gives Nothing
        ' too. A table with that name that is not of the typed class would make the cast throw.
        Me.tableGetNonTeachingStaffByID = CType(MyBase.Tables("GetNonTeachingStaffByID"),GetNonTeachingStaffByIDDataTable)
        ' Column re-binding is skipped when initTable is False (the binary deserialization path)
        ' or when the table is absent.
        If (initTable = true) Then
            If (Not (Me.tableGetNonTeachingStaffByID) Is Nothing) Then
                Me.tableGetNonTeachingStaffByID.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        ' Sets the dataset's XML identity: its name, an empty prefix, and the namespace that both
        ' schema providers later read back through ds.Namespace.
        Me.DataSetName = "NonTeachingStaffDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/NonTeachingStaffDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table is created and added once here. Later InitVars calls only look it up again by
        ' name.
        Me.tableGetNonTeachingStaffByID = New GetNonTeachingStaffByIDDataTable()
        MyBase.Tables.Add(Me.tableGetNonTeachingStaffByID)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeGetNonTeachingStaffByID() As Boolean
        ' Found by name through the component model's ShouldSerialize convention for the
        ' GetNonTeachingStaffByID property. Returning False keeps the table's contents out of
        ' designer output.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are handled. A removed table or relation would leave the cached field
        ' pointing at a detached table, so InitVars re-reads it and gets Nothing if the table is
        ' gone. Additions are not picked up here.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' XmlSchemaProviderAttribute names this method, so the XML serializer calls it to describe
        ' the dataset. The returned type is a sequence holding one xs:any in the dataset's
        ' namespace, while the full schema goes into xs. A throwaway instance supplies the
        ' namespace and the serialized schema.
        Dim ds As NonTeachingStaffDataset = New NonTeachingStaffDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A schema set can already hold schemas for this namespace, for example when several
        ' members use this type. Each existing one is serialized and compared byte by byte with
        ' this one, and a byte-identical copy makes the method return without adding.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                ' Schemas(namespace) returns every schema registered under that namespace, and
                ' they are compared in turn.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 so each candidate is written from scratch. Without
                    ' it, bytes from earlier candidates would remain and the lengths would never
                    ' line up.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Lengths are compared first as a cheap filter. For example, a 1,200-byte
                    ' schema is never compared byte by byte with a 1,180-byte candidate.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' The loop body is empty; all the work is in the condition. Each test
                        ' reads one byte from each stream, and the loop stops at the end of s1 or
                        ' at an unequal pair.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 with every pair equal means the candidate
                        ' matches. The returned type then relies on the schema already in the set.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both memory streams are closed on every exit, including the early Return inside
                ' the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace is new to the set or the comparison found no match. The
        ' schema is added and the same wrapper type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events. The argument carries the typed row and the
    ''' DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub GetNonTeachingStaffByIDRowChangeEventHandler(ByVal sender As Object, ByVal e As GetNonTeachingStaffByIDRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class GetNonTeachingStaffByIDDataTable
        Inherits Global.System.Data.TypedTableBase(Of GetNonTeachingStaffByIDRow)
        
        ''' <summary>
        ''' One field per column, in the order InitClass creates them. InitClass fills them and
        ''' InitVars re-reads them by name, so a name missing from Columns leaves its field Nothing.
        ''' </summary>
        Private columnMaritalStatus As Global.System.Data.DataColumn
        
        Private columnfirstname As Global.System.Data.DataColumn
        
        Private columnmiddlename As Global.System.Data.DataColumn
        
        Private columnlastname As Global.System.Data.DataColumn
        
        Private columndatebirth As Global.System.Data.DataColumn
        
        Private columndateemployed As Global.System.Data.DataColumn
        
        Private columnphysicaladdress As Global.System.Data.DataColumn
        
        Private columnpostaladdress As Global.System.Data.DataColumn
        
        Private columnimage As Global.System.Data.DataColumn
        
        Private columnsalary As Global.System.Data.DataColumn
        
        Private columnemail As Global.System.Data.DataColumn
        
        Private columnposition As Global.System.Data.DataColumn
        
        Private columnphone As Global.System.Data.DataColumn
        
        Private columnqualifications As Global.System.Data.DataColumn
        
        Private columnstaffID As Global.System.Data.DataColumn
        
        Private columndeptname As Global.System.Data.DataColumn
        
        Private columnGender As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' TableName is set before InitClass runs, and BeginInit and EndInit bracket the column
            ' setup.
            MyBase.New
            Me.TableName = "GetNonTeachingStaffByID"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Used by the deserialization paths to wrap an existing table's settings. It copies no
            ' columns or rows, because the caller's Merge supplies those.
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its DataSet's value; otherwise the wrapper inherits them from the dataset
            ' it joins. The source table must belong to a DataSet, since table.DataSet is read
            ' without a check.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two culture objects with the same name
            ' count as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Option Compare Text makes this <> case-insensitive, so namespaces that differ only
            ' in letter case count as equal and are not copied.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied in every case.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' After the base restores the table from serialized data, InitVars binds the column
            ' fields to the restored columns by name.
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                ' The column accessors return the cached fields. They reflect what InitClass or
                ' the last InitVars stored and can be Nothing if a column of that name is absent.
                Return Me.columnMaritalStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property firstnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfirstname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property middlenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmiddlename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property lastnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlastname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property datebirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatebirth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property dateemployedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndateemployed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property physicaladdressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnphysicaladdress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property postaladdressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpostaladdress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property imageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property salaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnposition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property phoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnphone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property qualificationsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqualifications
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property staffIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstaffID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property deptnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndeptname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGender
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted whose deletion
                ' has not yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GetNonTeachingStaffByIDRow
            Get
                ' Positional access through Rows, so an index outside 0 to Count - 1 fails in that
                ' lookup. The cast holds for rows produced by NewRowFromBuilder.
                Return CType(Me.Rows(index),GetNonTeachingStaffByIDRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, raised by the On... overrides below. Changing
        ''' and Deleting fire before the change is applied; Changed and Deleted fire after.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GetNonTeachingStaffByIDRowChanging As GetNonTeachingStaffByIDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GetNonTeachingStaffByIDRowChanged As GetNonTeachingStaffByIDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GetNonTeachingStaffByIDRowDeleting As GetNonTeachingStaffByIDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GetNonTeachingStaffByIDRowDeleted As GetNonTeachingStaffByIDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddGetNonTeachingStaffByIDRow(ByVal row As GetNonTeachingStaffByIDRow)
            ' The row must come from this table's NewRow or NewGetNonTeachingStaffByIDRow.
            ' Rows.Add rejects a row that belongs to another table or is already in this one.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddGetNonTeachingStaffByIDRow( _
                    ByVal MaritalStatus As String,  _
                    ByVal firstname As String,  _
                    ByVal middlename As String,  _
                    ByVal lastname As String,  _
                    ByVal datebirth As Date,  _
                    ByVal dateemployed As Date,  _
                    ByVal physicaladdress As String,  _
                    ByVal postaladdress As String,  _
                    ByVal image As String,  _
                    ByVal salary As String,  _
                    ByVal email As String,  _
                    ByVal position As String,  _
                    ByVal phone As String,  _
                    ByVal qualifications As String,  _
                    ByVal staffID As String,  _
                    ByVal deptname As String,  _
                    ByVal Gender As String) As GetNonTeachingStaffByIDRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row holds.
            Dim rowGetNonTeachingStaffByIDRow As GetNonTeachingStaffByIDRow = CType(Me.NewRow,GetNonTeachingStaffByIDRow)
            ' The array is positional: ItemArray assigns element i to column i, so values must
            ' follow the InitClass order, MaritalStatus first and Gender last. Swapping firstname
            ' and lastname here would store each in the other's column without error, since both
            ' are strings. datebirth and dateemployed are Date values, so this overload cannot
            ' leave them null; build the row with NewGetNonTeachingStaffByIDRow and call
            ' SetdatebirthNull instead.
            Dim columnValuesArray() As Object = New Object() {MaritalStatus, firstname, middlename, lastname, datebirth, dateemployed, physicaladdress, postaladdress, image, salary, email, position, phone, qualifications, staffID, deptname, Gender}
            ' Each string is checked against its column's MaxLength as it is assigned. A
            ' 21-character firstname exceeds its limit of 20, and the assignment throws before the
            ' row is added.
            rowGetNonTeachingStaffByIDRow.ItemArray = columnValuesArray
            ' Adding raises the Changing and Changed events with action Add before the row is
            ' returned.
            Me.Rows.Add(rowGetNonTeachingStaffByIDRow)
            Return rowGetNonTeachingStaffByIDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the structure without rows, creating the copy through
            ' CreateInstance. InitVars then binds the clone's column fields to its own columns.
            Dim cln As GetNonTeachingStaffByIDDataTable = CType(MyBase.Clone,GetNonTeachingStaffByIDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets the base class create the typed table rather than a plain DataTable when it
            ' builds copies.
            Return New GetNonTeachingStaffByIDDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Columns are looked up by name rather than position. This works on tables rebuilt by
            ' deserialization or merging as long as the column names match.
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnfirstname = MyBase.Columns("firstname")
            Me.columnmiddlename = MyBase.Columns("middlename")
            Me.columnlastname = MyBase.Columns("lastname")
            Me.columndatebirth = MyBase.Columns("datebirth")
            Me.columndateemployed = MyBase.Columns("dateemployed")
            Me.columnphysicaladdress = MyBase.Columns("physicaladdress")
            Me.columnpostaladdress = MyBase.Columns("postaladdress")
            Me.columnimage = MyBase.Columns("image")
            Me.columnsalary = MyBase.Columns("salary")
            Me.columnemail = MyBase.Columns("email")
            Me.columnposition = MyBase.Columns("position")
            Me.columnphone = MyBase.Columns("phone")
            Me.columnqualifications = MyBase.Columns("qualifications")
            Me.columnstaffID = MyBase.Columns("staffID")
            Me.columndeptname = MyBase.Columns("deptname")
            Me.columnGender = MyBase.Columns("Gender")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are created in a fixed order, which the positional array in
            ' AddGetNonTeachingStaffByIDRow relies on. MappingType.Element writes each column as a
            ' child element in XML. Only datebirth and dateemployed hold Date; salary, phone and
            ' the rest hold String.
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnfirstname = New Global.System.Data.DataColumn("firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfirstname)
            Me.columnmiddlename = New Global.System.Data.DataColumn("middlename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmiddlename)
            Me.columnlastname = New Global.System.Data.DataColumn("lastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastname)
            Me.columndatebirth = New Global.System.Data.DataColumn("datebirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatebirth)
            Me.columndateemployed = New Global.System.Data.DataColumn("dateemployed", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndateemployed)
            Me.columnphysicaladdress = New Global.System.Data.DataColumn("physicaladdress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnphysicaladdress)
            Me.columnpostaladdress = New Global.System.Data.DataColumn("postaladdress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpostaladdress)
            Me.columnimage = New Global.System.Data.DataColumn("image", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage)
            Me.columnsalary = New Global.System.Data.DataColumn("salary", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalary)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail)
            Me.columnposition = New Global.System.Data.DataColumn("position", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnposition)
            Me.columnphone = New Global.System.Data.DataColumn("phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnphone)
            Me.columnqualifications = New Global.System.Data.DataColumn("qualifications", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqualifications)
            Me.columnstaffID = New Global.System.Data.DataColumn("staffID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstaffID)
            Me.columndeptname = New Global.System.Data.DataColumn("deptname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndeptname)
            Me.columnGender = New Global.System.Data.DataColumn("Gender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender)
            ' MaxLength limits string length on assignment: 20 characters for the name parts,
            ' phone and staffID, 40 for deptname, and 50 for the other capped columns. The date
            ' columns get no limit.
            Me.columnMaritalStatus.MaxLength = 50
            Me.columnfirstname.MaxLength = 20
            Me.columnmiddlename.MaxLength = 20
            Me.columnlastname.MaxLength = 20
            ' 2147483647 is Integer.MaxValue, the largest value allowed, so physicaladdress, image
            ' and qualifications are in effect unbounded.
            Me.columnphysicaladdress.MaxLength = 2147483647
            Me.columnpostaladdress.MaxLength = 50
            Me.columnimage.MaxLength = 2147483647
            Me.columnsalary.MaxLength = 50
            Me.columnemail.MaxLength = 50
            Me.columnposition.MaxLength = 50
            Me.columnphone.MaxLength = 20
            Me.columnqualifications.MaxLength = 2147483647
            Me.columnstaffID.MaxLength = 20
            Me.columndeptname.MaxLength = 40
            Me.columnGender.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewGetNonTeachingStaffByIDRow() As GetNonTeachingStaffByIDRow
            ' The row is detached until it is added to Rows, so it raises no events and does not
            ' count toward Count until then.
            Return CType(Me.NewRow,GetNonTeachingStaffByIDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base calls this for every new row. Returning the typed row is what makes the
            ' casts in Item, the events and NewGetNonTeachingStaffByIDRow valid.
            Return New GetNonTeachingStaffByIDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type this table creates, matching NewRowFromBuilder.
            Return GetType(GetNonTeachingStaffByIDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so subscribers to the untyped RowChanged event are
            ' notified before the typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent GetNonTeachingStaffByIDRowChanged(Me, New GetNonTeachingStaffByIDRowChangeEvent(CType(e.Row,GetNonTeachingStaffByIDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Same order for Changing: base event first, then the typed event with the same row
            ' and action.
            RaiseEvent GetNonTeachingStaffByIDRowChanging(Me, New GetNonTeachingStaffByIDRowChangeEvent(CType(e.Row,GetNonTeachingStaffByIDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Deletion follows the same pattern: base notification first, then the typed event.
            RaiseEvent GetNonTeachingStaffByIDRowDeleted(Me, New GetNonTeachingStaffByIDRowChangeEvent(CType(e.Row,GetNonTeachingStaffByIDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent GetNonTeachingStaffByIDRowDeleting(Me, New GetNonTeachingStaffByIDRowChangeEvent(CType(e.Row,GetNonTeachingStaffByIDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveGetNonTeachingStaffByIDRow(ByVal row As GetNonTeachingStaffByIDRow)
            ' Rows.Remove deletes the row and takes it out of the collection in one step, unlike
            ' Delete, which only marks it. Any pending changes for the row are lost.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Describes the table for the XML serializer: an optional, repeatable inline XML
            ' Schema element followed by one diffgram element, both processed laxly. Fixed
            ' attributes give the dataset namespace and the table's type name. The dataset schema
            ' is registered in xs with the same byte comparison as GetTypedDataSetSchema.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NonTeachingStaffDataset = New NonTeachingStaffDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets the schema part be absent or repeat
            ' without a practical limit.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram part is required exactly once: MinOccurs 1 here, and MaxOccurs keeps
            ' its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed namespace value comes from a fresh dataset's InitClass, so it always
            ' matches the namespace the dataset schema declares.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GetNonTeachingStaffByIDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as the dataset-level provider: a byte-identical schema already
            ' in the set means return without adding.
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
            ' Adds the dataset schema when no identical copy was found. The table's own complex
            ' type is only returned, never added to xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GetNonTeachingStaffByIDRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, captured once in the constructor. Every accessor reaches its column
        ''' through this field.
        ''' </summary>
        Private tableGetNonTeachingStaffByID As GetNonTeachingStaffByIDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already set Me.Table from the builder, so the cast yields
            ' this table's typed class.
            Me.tableGetNonTeachingStaffByID = CType(Me.Table,GetNonTeachingStaffByIDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MaritalStatus() As String
            Get
                Try 
                    ' Me(column) returns DBNull.Value for a null cell, and converting that to
                    ' String raises InvalidCastException. That is rethrown as
                    ' StrongTypingException naming the column, so call IsMaritalStatusNull first
                    ' when the value may be null.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.MaritalStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaritalStatus' in table 'GetNonTeachingStaffByID' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                ' The value is stored through the column, so the MaxLength of 50 is checked on
                ' assignment and the row change events fire.
                Me(Me.tableGetNonTeachingStaffByID.MaritalStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property firstname() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.firstnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'firstname' in table 'GetNonTeachingStaffByID' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                ' Same pattern as the other string setters; here the column's limit is 20
                ' characters.
                Me(Me.tableGetNonTeachingStaffByID.firstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property middlename() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.middlenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'middlename' in table 'GetNonTeachingStaffByID' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.middlenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property lastname() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.lastnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastname' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.lastnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property datebirth() As Date
            Get
                Try 
                    ' A null cell throws StrongTypingException here too, since DBNull does not
                    ' convert to Date. There is no length limit on set for the date columns.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.datebirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datebirth' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.datebirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property dateemployed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.dateemployedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dateemployed' in table 'GetNonTeachingStaffByID' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.dateemployedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property physicaladdress() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.physicaladdressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'physicaladdress' in table 'GetNonTeachingStaffByID' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.physicaladdressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property postaladdress() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.postaladdressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'postaladdress' in table 'GetNonTeachingStaffByID' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.postaladdressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property image() As String
            Get
                Try 
                    ' image is stored as text of unbounded length, not as bytes, so any binary
                    ' content must be encoded as text by the caller.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.imageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'image' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.imageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property salary() As String
            Get
                Try 
                    ' salary comes back as text capped at 50 characters, so any arithmetic needs
                    ' the value parsed first.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.salaryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salary' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.salaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'email' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property position() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.positionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'position' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.positionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property phone() As String
            Get
                Try 
                    ' phone is text capped at 20 characters, and separators or spaces count toward
                    ' that limit.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.phoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'phone' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.phoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property qualifications() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.qualificationsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qualifications' in table 'GetNonTeachingStaffByID' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.qualificationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property staffID() As String
            Get
                Try 
                    ' staffID is a plain string column. The table declares no key or unique
                    ' constraint, so several rows can hold the same ID.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.staffIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'staffID' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.staffIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property deptname() As String
            Get
                Try 
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.deptnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'deptname' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.deptnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gender() As String
            Get
                Try 
                    ' Gender is free text capped at 50 characters; no list of allowed values is
                    ' enforced.
                    Return CType(Me(Me.tableGetNonTeachingStaffByID.GenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gender' in table 'GetNonTeachingStaffByID' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGetNonTeachingStaffByID.GenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMaritalStatusNull() As Boolean
            ' IsNull reports whether the cell holds DBNull. Use the Is...Null functions before the
            ' matching getter to avoid the StrongTypingException.
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.MaritalStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMaritalStatusNull()
            ' Convert.DBNull is DBNull.Value. Assigning it clears the cell and, like any other
            ' set, raises the row change events.
            Me(Me.tableGetNonTeachingStaffByID.MaritalStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsfirstnameNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.firstnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetfirstnameNull()
            Me(Me.tableGetNonTeachingStaffByID.firstnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsmiddlenameNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.middlenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetmiddlenameNull()
            Me(Me.tableGetNonTeachingStaffByID.middlenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IslastnameNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.lastnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetlastnameNull()
            Me(Me.tableGetNonTeachingStaffByID.lastnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsdatebirthNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.datebirthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetdatebirthNull()
            ' Clearing a date is possible only this way, because the datebirth property takes a
            ' Date value type.
            Me(Me.tableGetNonTeachingStaffByID.datebirthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsdateemployedNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.dateemployedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetdateemployedNull()
            ' Same for dateemployed, which AddGetNonTeachingStaffByIDRow also requires as a Date.
            Me(Me.tableGetNonTeachingStaffByID.dateemployedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsphysicaladdressNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.physicaladdressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetphysicaladdressNull()
            Me(Me.tableGetNonTeachingStaffByID.physicaladdressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IspostaladdressNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.postaladdressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetpostaladdressNull()
            Me(Me.tableGetNonTeachingStaffByID.postaladdressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsimageNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.imageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetimageNull()
            Me(Me.tableGetNonTeachingStaffByID.imageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IssalaryNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.salaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetsalaryNull()
            Me(Me.tableGetNonTeachingStaffByID.salaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsemailNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetemailNull()
            Me(Me.tableGetNonTeachingStaffByID.emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IspositionNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.positionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetpositionNull()
            Me(Me.tableGetNonTeachingStaffByID.positionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsphoneNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.phoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetphoneNull()
            Me(Me.tableGetNonTeachingStaffByID.phoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsqualificationsNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.qualificationsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetqualificationsNull()
            Me(Me.tableGetNonTeachingStaffByID.qualificationsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsstaffIDNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.staffIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetstaffIDNull()
            Me(Me.tableGetNonTeachingStaffByID.staffIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsdeptnameNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.deptnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetdeptnameNull()
            Me(Me.tableGetNonTeachingStaffByID.deptnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGenderNull() As Boolean
            Return Me.IsNull(Me.tableGetNonTeachingStaffByID.GenderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGenderNull()
            ' Each Set...Null writes DBNull through the same column field its getter reads, so the
            ' getter throws afterwards until a value is set again.
            Me(Me.tableGetNonTeachingStaffByID.GenderColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class GetNonTeachingStaffByIDRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are fixed at construction; neither property has a setter.
        ''' </summary>
        Private eventRow As GetNonTeachingStaffByIDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As GetNonTeachingStaffByIDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As GetNonTeachingStaffByIDRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Tells subscribers which operation raised the event: Add when
                ' AddGetNonTeachingStaffByIDRow inserts a row, Change when a property or
                ' Set...Null writes a cell, Delete for deletions.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
