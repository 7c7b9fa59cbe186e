Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblReportMergeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblReportMergeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblReportMergeRowChangingEvent) Is Nothing) Then
                RaiseEvent tblReportMergeRowChanging(Me, New tblReportMergeRowChangeEvent(CType(e.Row,tblReportMergeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblReportMergeRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblReportMergeRowDeleted(Me, New tblReportMergeRowChangeEvent(CType(e.Row,tblReportMergeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblReportMergeRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblReportMergeRowDeleting(Me, New tblReportMergeRowChangeEvent(CType(e.Row,tblReportMergeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblReportMergeRow(ByVal row As tblReportMergeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As welrelixDataSet = New welrelixDataSet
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
            attribute2.FixedValue = "tblReportMergeDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblDestinyRemarksDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDestinyRemarksRow)
        
        Private columnColumn_2 As Global.System.Data.DataColumn
        
        Private columnColumn_3 As Global.System.Data.DataColumn
        
        Private columnColumn_4 As Global.System.Data.DataColumn
        
        Private columnColumn_5 As Global.System.Data.DataColumn
        
        Private columnColumn_6 As Global.System.Data.DataColumn
        
        Private columnColumn_7 As Global.System.Data.DataColumn
        
        Private columnColumn_8 As Global.System.Data.DataColumn
        
        Private columnColumn_9 As Global.System.Data.DataColumn
        
        Private columnColumn_10 As Global.System.Data.DataColumn
        
        Private columnColumn_11 As Global.System.Data.DataColumn
        
        Private columnColumn_12 As Global.System.Data.DataColumn
        
        Private columnColumn_13 As Global.System.Data.DataColumn
        
        Private columnColumn_14 As Global.System.Data.DataColumn
        
        Private columnColumn_15 As Global.System.Data.DataColumn
        
        Private columnColumn_16 As Global.System.Data.DataColumn
        
        Private columnColumn_17 As Global.System.Data.DataColumn
        
        Private columnColumn_18 As Global.System.Data.DataColumn
        
        Private columnColumn_19 As Global.System.Data.DataColumn
        
        Private columnColumn_20 As Global.System.Data.DataColumn
        
        Private columnColumn_21 As Global.System.Data.DataColumn
        
        Private columnColumn_22 As Global.System.Data.DataColumn
        
        Private columnColumn_23 As Global.System.Data.DataColumn
        
        Private columnColumn_24 As Global.System.Data.DataColumn
        
        Private columnColumn_25 As Global.System.Data.DataColumn
        
        Private columnColumn_26 As Global.System.Data.DataColumn
        
        Private columnColumn_27 As Global.System.Data.DataColumn
        
        Private columnColumn_28 As Global.System.Data.DataColumn
        
        Private columnColumn_29 As Global.System.Data.DataColumn
        
        Private columnColumn_30 As Global.System.Data.DataColumn
        
        Private columnColumn_31 As Global.System.Data.DataColumn
        
        Private columnColumn_32 As Global.System.Data.DataColumn
        
        Private columnColumn_33 As Global.System.Data.DataColumn
        
        Private columnColumn_34 As Global.System.Data.DataColumn
        
        Private columnColumn_35 As Global.System.Data.DataColumn
        
        Private columnColumn_36 As Global.System.Data.DataColumn
        
        Private columnColumn_37 As Global.System.Data.DataColumn
        
        Private columnColumn_38 As Global.System.Data.DataColumn
        
        Private columnColumn_39 As Global.System.Data.DataColumn
        
        Private columnColumn_40 As Global.System.Data.DataColumn
        
        Private columnColumn_41 As Global.System.Data.DataColumn
        
        Private columnColumn_42 As Global.System.Data.DataColumn
        
        Private columnColumn_43 As Global.System.Data.DataColumn
        
        Private columnColumn_44 As Global.System.Data.DataColumn
        
        Private columnColumn_45 As Global.System.Data.DataColumn
        
        Private columnColumn_46 As Global.System.Data.DataColumn
        
        Private columnColumn_47 As Global.System.Data.DataColumn
        
        Private columnColumn_48 As Global.System.Data.DataColumn
        
        Private columnColumn_49 As Global.System.Data.DataColumn
        
        Private columnColumn_50 As Global.System.Data.DataColumn
        
        Private columnColumn_51 As Global.System.Data.DataColumn
        
        Private columnColumn_52 As Global.System.Data.DataColumn
        
        Private columnColumn_53 As Global.System.Data.DataColumn
        
        Private columnColumn_54 As Global.System.Data.DataColumn
        
        Private columnColumn_55 As Global.System.Data.DataColumn
        
        Private columnColumn_56 As Global.System.Data.DataColumn
        
        Private columnColumn_57 As Global.System.Data.DataColumn
        
        Private columnColumn_58 As Global.System.Data.DataColumn
        
        Private columnColumn_59 As Global.System.Data.DataColumn
        
        Private columnColumn_60 As Global.System.Data.DataColumn
        
        Private columnColumn_61 As Global.System.Data.DataColumn
        
        Private columnColumn_62 As Global.System.Data.DataColumn
        
        Private columnColumn_63 As Global.System.Data.DataColumn
        
        Private columnColumn_64 As Global.System.Data.DataColumn
        
        Private columnColumn_65 As Global.System.Data.DataColumn
        
        Private columnColumn_66 As Global.System.Data.DataColumn
        
        Private columnColumn_67 As Global.System.Data.DataColumn
        
        Private columnColumn_68 As Global.System.Data.DataColumn
        
        Private columnColumn_69 As Global.System.Data.DataColumn
        
        Private columnColumn_70 As Global.System.Data.DataColumn
        
        Private columnColumn_71 As Global.System.Data.DataColumn
        
        Private columnColumn_72 As Global.System.Data.DataColumn
        
        Private columnColumn_73 As Global.System.Data.DataColumn
        
        Private columnColumn_74 As Global.System.Data.DataColumn
        
        Private columnColumn_75 As Global.System.Data.DataColumn
        
        Private columnColumn_76 As Global.System.Data.DataColumn
        
        Private columnColumn_77 As Global.System.Data.DataColumn
        
        Private columnColumn_78 As Global.System.Data.DataColumn
        
        Private columnColumn_79 As Global.System.Data.DataColumn
        
        Private columnColumn_80 As Global.System.Data.DataColumn
        
        Private columnColumn_81 As Global.System.Data.DataColumn
        
        Private columnColumn_82 As Global.System.Data.DataColumn
        
        Private columnColumn_83 As Global.System.Data.DataColumn
        
        Private columnColumn_84 As Global.System.Data.DataColumn
        
        Private columnColumn_85 As Global.System.Data.DataColumn
        
        Private columnColumn_86 As Global.System.Data.DataColumn
        
        Private columnColumn_87 As Global.System.Data.DataColumn
        
        Private columnColumn_88 As Global.System.Data.DataColumn
        
        Private columnColumn_89 As Global.System.Data.DataColumn
        
        Private columnColumn_90 As Global.System.Data.DataColumn
        
        Private columnColumn_91 As Global.System.Data.DataColumn
        
        Private columnColumn_92 As Global.System.Data.DataColumn
        
        Private columnColumn_93 As Global.System.Data.DataColumn
        
        Private columnColumn_94 As Global.System.Data.DataColumn
        
        Private columnColumn_95 As Global.System.Data.DataColumn
        
        Private columnColumn_96 As Global.System.Data.DataColumn
        
        Private columnColumn_97 As Global.System.Data.DataColumn
        
        Private columnColumn_98 As Global.System.Data.DataColumn
        
        Private columnColumn_99 As Global.System.Data.DataColumn
        
        Private columnColumn_100 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDestinyRemarks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_51Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_51
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_52Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_52
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_53Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_53
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_54Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_54
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_55Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_55
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_56Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_56
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_57Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_57
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_58Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_58
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_59Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_59
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_60Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_60
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_61Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_61
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_62Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_62
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyRemarksRowChanging As tblDestinyRemarksRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyRemarksRowChanged As tblDestinyRemarksRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyRemarksRowDeleting As tblDestinyRemarksRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyRemarksRowDeleted As tblDestinyRemarksRowChangeEventHandler
        
    End Class
    
End Class
