Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDestinyRemarksDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDestinyRemarksRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnColumn_2 = New Global.System.Data.DataColumn("Column_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_2)
            Me.columnColumn_3 = New Global.System.Data.DataColumn("Column_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_3)
            Me.columnColumn_4 = New Global.System.Data.DataColumn("Column_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_4)
            Me.columnColumn_5 = New Global.System.Data.DataColumn("Column_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_5)
            Me.columnColumn_6 = New Global.System.Data.DataColumn("Column_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_6)
            Me.columnColumn_7 = New Global.System.Data.DataColumn("Column_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_7)
            Me.columnColumn_8 = New Global.System.Data.DataColumn("Column_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_8)
            Me.columnColumn_9 = New Global.System.Data.DataColumn("Column_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_9)
            Me.columnColumn_10 = New Global.System.Data.DataColumn("Column_10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_10)
            Me.columnColumn_11 = New Global.System.Data.DataColumn("Column_11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_11)
            Me.columnColumn_12 = New Global.System.Data.DataColumn("Column_12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_12)
            Me.columnColumn_13 = New Global.System.Data.DataColumn("Column_13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_13)
            Me.columnColumn_14 = New Global.System.Data.DataColumn("Column_14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_14)
            Me.columnColumn_15 = New Global.System.Data.DataColumn("Column_15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_15)
            Me.columnColumn_16 = New Global.System.Data.DataColumn("Column_16", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_16)
            Me.columnColumn_17 = New Global.System.Data.DataColumn("Column_17", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_17)
            Me.columnColumn_18 = New Global.System.Data.DataColumn("Column_18", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_18)
            Me.columnColumn_19 = New Global.System.Data.DataColumn("Column_19", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_19)
            Me.columnColumn_20 = New Global.System.Data.DataColumn("Column_20", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_20)
            Me.columnColumn_21 = New Global.System.Data.DataColumn("Column_21", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_21)
            Me.columnColumn_22 = New Global.System.Data.DataColumn("Column_22", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_22)
            Me.columnColumn_23 = New Global.System.Data.DataColumn("Column_23", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_23)
            Me.columnColumn_24 = New Global.System.Data.DataColumn("Column_24", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_24)
            Me.columnColumn_25 = New Global.System.Data.DataColumn("Column_25", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_25)
            Me.columnColumn_26 = New Global.System.Data.DataColumn("Column_26", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_26)
            Me.columnColumn_27 = New Global.System.Data.DataColumn("Column_27", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_27)
            Me.columnColumn_28 = New Global.System.Data.DataColumn("Column_28", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_28)
            Me.columnColumn_29 = New Global.System.Data.DataColumn("Column_29", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_29)
            Me.columnColumn_30 = New Global.System.Data.DataColumn("Column_30", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_30)
            Me.columnColumn_31 = New Global.System.Data.DataColumn("Column_31", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_31)
            Me.columnColumn_32 = New Global.System.Data.DataColumn("Column_32", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_32)
            Me.columnColumn_33 = New Global.System.Data.DataColumn("Column_33", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_33)
            Me.columnColumn_34 = New Global.System.Data.DataColumn("Column_34", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_34)
            Me.columnColumn_35 = New Global.System.Data.DataColumn("Column_35", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_35)
            Me.columnColumn_36 = New Global.System.Data.DataColumn("Column_36", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_36)
            Me.columnColumn_37 = New Global.System.Data.DataColumn("Column_37", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_37)
            Me.columnColumn_38 = New Global.System.Data.DataColumn("Column_38", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_38)
            Me.columnColumn_39 = New Global.System.Data.DataColumn("Column_39", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_39)
            Me.columnColumn_40 = New Global.System.Data.DataColumn("Column_40", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_40)
            Me.columnColumn_41 = New Global.System.Data.DataColumn("Column_41", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_41)
            Me.columnColumn_42 = New Global.System.Data.DataColumn("Column_42", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_42)
            Me.columnColumn_43 = New Global.System.Data.DataColumn("Column_43", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_43)
            Me.columnColumn_44 = New Global.System.Data.DataColumn("Column_44", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_44)
            Me.columnColumn_45 = New Global.System.Data.DataColumn("Column_45", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_45)
            Me.columnColumn_46 = New Global.System.Data.DataColumn("Column_46", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_46)
            Me.columnColumn_47 = New Global.System.Data.DataColumn("Column_47", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_47)
            Me.columnColumn_48 = New Global.System.Data.DataColumn("Column_48", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_48)
            Me.columnColumn_49 = New Global.System.Data.DataColumn("Column_49", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_49)
            Me.columnColumn_50 = New Global.System.Data.DataColumn("Column_50", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_50)
            Me.columnColumn_51 = New Global.System.Data.DataColumn("Column_51", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_51)
            Me.columnColumn_52 = New Global.System.Data.DataColumn("Column_52", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_52)
            Me.columnColumn_53 = New Global.System.Data.DataColumn("Column_53", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_53)
            Me.columnColumn_54 = New Global.System.Data.DataColumn("Column_54", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_54)
            Me.columnColumn_55 = New Global.System.Data.DataColumn("Column_55", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_55)
            Me.columnColumn_56 = New Global.System.Data.DataColumn("Column_56", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_56)
            Me.columnColumn_57 = New Global.System.Data.DataColumn("Column_57", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_57)
            Me.columnColumn_58 = New Global.System.Data.DataColumn("Column_58", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_58)
            Me.columnColumn_59 = New Global.System.Data.DataColumn("Column_59", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_59)
            Me.columnColumn_60 = New Global.System.Data.DataColumn("Column_60", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_60)
            Me.columnColumn_61 = New Global.System.Data.DataColumn("Column_61", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_61)
            Me.columnColumn_62 = New Global.System.Data.DataColumn("Column_62", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_62)
            Me.columnColumn_63 = New Global.System.Data.DataColumn("Column_63", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_63)
            Me.columnColumn_64 = New Global.System.Data.DataColumn("Column_64", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_64)
            Me.columnColumn_65 = New Global.System.Data.DataColumn("Column_65", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_65)
            Me.columnColumn_66 = New Global.System.Data.DataColumn("Column_66", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_66)
            Me.columnColumn_67 = New Global.System.Data.DataColumn("Column_67", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_67)
            Me.columnColumn_68 = New Global.System.Data.DataColumn("Column_68", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_68)
            Me.columnColumn_69 = New Global.System.Data.DataColumn("Column_69", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_69)
            Me.columnColumn_70 = New Global.System.Data.DataColumn("Column_70", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_70)
            Me.columnColumn_71 = New Global.System.Data.DataColumn("Column_71", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_71)
            Me.columnColumn_72 = New Global.System.Data.DataColumn("Column_72", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_72)
            Me.columnColumn_73 = New Global.System.Data.DataColumn("Column_73", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_73)
            Me.columnColumn_74 = New Global.System.Data.DataColumn("Column_74", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_74)
            Me.columnColumn_75 = New Global.System.Data.DataColumn("Column_75", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_75)
            Me.columnColumn_76 = New Global.System.Data.DataColumn("Column_76", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_76)
            Me.columnColumn_77 = New Global.System.Data.DataColumn("Column_77", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_77)
            Me.columnColumn_78 = New Global.System.Data.DataColumn("Column_78", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_78)
            Me.columnColumn_79 = New Global.System.Data.DataColumn("Column_79", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_79)
            Me.columnColumn_80 = New Global.System.Data.DataColumn("Column_80", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_80)
            Me.columnColumn_81 = New Global.System.Data.DataColumn("Column_81", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_81)
            Me.columnColumn_82 = New Global.System.Data.DataColumn("Column_82", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_82)
            Me.columnColumn_83 = New Global.System.Data.DataColumn("Column_83", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_83)
            Me.columnColumn_84 = New Global.System.Data.DataColumn("Column_84", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_84)
            Me.columnColumn_85 = New Global.System.Data.DataColumn("Column_85", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_85)
            Me.columnColumn_86 = New Global.System.Data.DataColumn("Column_86", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_86)
            Me.columnColumn_87 = New Global.System.Data.DataColumn("Column_87", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_87)
            Me.columnColumn_88 = New Global.System.Data.DataColumn("Column_88", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_88)
            Me.columnColumn_89 = New Global.System.Data.DataColumn("Column_89", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_89)
            Me.columnColumn_90 = New Global.System.Data.DataColumn("Column_90", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_90)
            Me.columnColumn_91 = New Global.System.Data.DataColumn("Column_91", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_91)
            Me.columnColumn_92 = New Global.System.Data.DataColumn("Column_92", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_92)
            Me.columnColumn_93 = New Global.System.Data.DataColumn("Column_93", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_93)
            Me.columnColumn_94 = New Global.System.Data.DataColumn("Column_94", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_94)
            Me.columnColumn_95 = New Global.System.Data.DataColumn("Column_95", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_95)
            Me.columnColumn_96 = New Global.System.Data.DataColumn("Column_96", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_96)
            Me.columnColumn_97 = New Global.System.Data.DataColumn("Column_97", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_97)
            Me.columnColumn_98 = New Global.System.Data.DataColumn("Column_98", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_98)
            Me.columnColumn_99 = New Global.System.Data.DataColumn("Column_99", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_99)
            Me.columnColumn_100 = New Global.System.Data.DataColumn("Column_100", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_100)
            Me.columnColumn_2.MaxLength = 50
            Me.columnColumn_3.MaxLength = 50
            Me.columnColumn_4.MaxLength = 50
            Me.columnColumn_5.MaxLength = 50
            Me.columnColumn_6.MaxLength = 50
            Me.columnColumn_7.MaxLength = 50
            Me.columnColumn_8.MaxLength = 50
            Me.columnColumn_9.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblDestinyRemarksRow() As tblDestinyRemarksRow
            Return CType(Me.NewRow,tblDestinyRemarksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDestinyRemarksRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDestinyRemarksRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDestinyRemarksRowChanged(Me, New tblDestinyRemarksRowChangeEvent(CType(e.Row,tblDestinyRemarksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDestinyRemarksRowChanging(Me, New tblDestinyRemarksRowChangeEvent(CType(e.Row,tblDestinyRemarksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblDestinyRemarksRowDeleted(Me, New tblDestinyRemarksRowChangeEvent(CType(e.Row,tblDestinyRemarksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblDestinyRemarksRowDeleting(Me, New tblDestinyRemarksRowChangeEvent(CType(e.Row,tblDestinyRemarksRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblDestinyRemarksRow(ByVal row As tblDestinyRemarksRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As welrelixDataSet = New welrelixDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblDestinyRemarksDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblDestinyGradeSystemRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblDestinyGradeSystem As tblDestinyGradeSystemDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDestinyGradeSystem = CType(Me.Table,tblDestinyGradeSystemDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_2' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_3' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_4' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_5' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_6' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_7' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_7Column) = value
            End Set
        End Property
        
    End Class
    
End Class
