Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDestinyGradeSystemDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDestinyGradeSystemRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyGradeSystemRowChanged As tblDestinyGradeSystemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyGradeSystemRowDeleting As tblDestinyGradeSystemRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblDestinyGradeSystemRowDeleted As tblDestinyGradeSystemRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblDestinyGradeSystemRow(ByVal row As tblDestinyGradeSystemRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblDestinyGradeSystemRow( _
                    ByVal Column_2 As String,  _
                    ByVal Column_3 As String,  _
                    ByVal Column_4 As String,  _
                    ByVal Column_5 As String,  _
                    ByVal Column_6 As String,  _
                    ByVal Column_7 As String,  _
                    ByVal Column_8 As String,  _
                    ByVal Column_9 As String,  _
                    ByVal Column_10 As String,  _
                    ByVal Column_11 As String,  _
                    ByVal Column_12 As String,  _
                    ByVal Column_13 As String,  _
                    ByVal Column_14 As String,  _
                    ByVal Column_15 As String,  _
                    ByVal Column_16 As String,  _
                    ByVal Column_17 As String,  _
                    ByVal Column_18 As String,  _
                    ByVal Column_19 As String,  _
                    ByVal Column_20 As String,  _
                    ByVal Column_21 As String,  _
                    ByVal Column_22 As String,  _
                    ByVal Column_23 As String,  _
                    ByVal Column_24 As String,  _
                    ByVal Column_25 As String,  _
                    ByVal Column_26 As String,  _
                    ByVal Column_27 As String,  _
                    ByVal Column_28 As Integer,  _
                    ByVal Column_29 As Integer) As tblDestinyGradeSystemRow
            Dim rowtblDestinyGradeSystemRow As tblDestinyGradeSystemRow = CType(Me.NewRow,tblDestinyGradeSystemRow)
            Dim columnValuesArray() As Object = New Object() {Column_2, Column_3, Column_4, Column_5, Column_6, Column_7, Column_8, Column_9, Column_10, Column_11, Column_12, Column_13, Column_14, Column_15, Column_16, Column_17, Column_18, Column_19, Column_20, Column_21, Column_22, Column_23, Column_24, Column_25, Column_26, Column_27, Column_28, Column_29}
            rowtblDestinyGradeSystemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDestinyGradeSystemRow)
            Return rowtblDestinyGradeSystemRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDestinyGradeSystemDataTable = CType(MyBase.Clone,tblDestinyGradeSystemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDestinyGradeSystemDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnColumn_2 = MyBase.Columns("Column_2")
            Me.columnColumn_3 = MyBase.Columns("Column_3")
            Me.columnColumn_4 = MyBase.Columns("Column_4")
            Me.columnColumn_5 = MyBase.Columns("Column_5")
            Me.columnColumn_6 = MyBase.Columns("Column_6")
            Me.columnColumn_7 = MyBase.Columns("Column_7")
            Me.columnColumn_8 = MyBase.Columns("Column_8")
            Me.columnColumn_9 = MyBase.Columns("Column_9")
            Me.columnColumn_10 = MyBase.Columns("Column_10")
            Me.columnColumn_11 = MyBase.Columns("Column_11")
            Me.columnColumn_12 = MyBase.Columns("Column_12")
            Me.columnColumn_13 = MyBase.Columns("Column_13")
            Me.columnColumn_14 = MyBase.Columns("Column_14")
            Me.columnColumn_15 = MyBase.Columns("Column_15")
            Me.columnColumn_16 = MyBase.Columns("Column_16")
            Me.columnColumn_17 = MyBase.Columns("Column_17")
            Me.columnColumn_18 = MyBase.Columns("Column_18")
            Me.columnColumn_19 = MyBase.Columns("Column_19")
            Me.columnColumn_20 = MyBase.Columns("Column_20")
            Me.columnColumn_21 = MyBase.Columns("Column_21")
            Me.columnColumn_22 = MyBase.Columns("Column_22")
            Me.columnColumn_23 = MyBase.Columns("Column_23")
            Me.columnColumn_24 = MyBase.Columns("Column_24")
            Me.columnColumn_25 = MyBase.Columns("Column_25")
            Me.columnColumn_26 = MyBase.Columns("Column_26")
            Me.columnColumn_27 = MyBase.Columns("Column_27")
            Me.columnColumn_28 = MyBase.Columns("Column_28")
            Me.columnColumn_29 = MyBase.Columns("Column_29")
        End Sub
        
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
            Me.columnColumn_10 = New Global.System.Data.DataColumn("Column_10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_10)
            Me.columnColumn_11 = New Global.System.Data.DataColumn("Column_11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_11)
            Me.columnColumn_12 = New Global.System.Data.DataColumn("Column_12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_12)
            Me.columnColumn_13 = New Global.System.Data.DataColumn("Column_13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_13)
            Me.columnColumn_14 = New Global.System.Data.DataColumn("Column_14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_14)
            Me.columnColumn_15 = New Global.System.Data.DataColumn("Column_15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_15)
            Me.columnColumn_16 = New Global.System.Data.DataColumn("Column_16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_16)
            Me.columnColumn_17 = New Global.System.Data.DataColumn("Column_17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_17)
            Me.columnColumn_18 = New Global.System.Data.DataColumn("Column_18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_18)
            Me.columnColumn_19 = New Global.System.Data.DataColumn("Column_19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_19)
            Me.columnColumn_20 = New Global.System.Data.DataColumn("Column_20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_20)
            Me.columnColumn_21 = New Global.System.Data.DataColumn("Column_21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_21)
            Me.columnColumn_22 = New Global.System.Data.DataColumn("Column_22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_22)
            Me.columnColumn_23 = New Global.System.Data.DataColumn("Column_23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_23)
            Me.columnColumn_24 = New Global.System.Data.DataColumn("Column_24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_24)
            Me.columnColumn_25 = New Global.System.Data.DataColumn("Column_25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_25)
            Me.columnColumn_26 = New Global.System.Data.DataColumn("Column_26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_26)
            Me.columnColumn_27 = New Global.System.Data.DataColumn("Column_27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_27)
            Me.columnColumn_28 = New Global.System.Data.DataColumn("Column_28", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_28)
            Me.columnColumn_29 = New Global.System.Data.DataColumn("Column_29", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumn_29)
            Me.columnColumn_2.MaxLength = 50
            Me.columnColumn_3.MaxLength = 50
            Me.columnColumn_4.MaxLength = 50
            Me.columnColumn_5.MaxLength = 50
            Me.columnColumn_6.MaxLength = 50
            Me.columnColumn_7.MaxLength = 50
            Me.columnColumn_8.MaxLength = 50
            Me.columnColumn_9.MaxLength = 50
            Me.columnColumn_10.MaxLength = 50
            Me.columnColumn_11.MaxLength = 50
            Me.columnColumn_12.MaxLength = 50
            Me.columnColumn_13.MaxLength = 50
            Me.columnColumn_14.MaxLength = 50
            Me.columnColumn_15.MaxLength = 50
            Me.columnColumn_16.MaxLength = 50
            Me.columnColumn_17.MaxLength = 50
            Me.columnColumn_18.MaxLength = 50
            Me.columnColumn_19.MaxLength = 50
            Me.columnColumn_20.MaxLength = 50
            Me.columnColumn_21.MaxLength = 50
            Me.columnColumn_22.MaxLength = 50
            Me.columnColumn_23.MaxLength = 50
            Me.columnColumn_24.MaxLength = 50
            Me.columnColumn_25.MaxLength = 50
            Me.columnColumn_26.MaxLength = 50
            Me.columnColumn_27.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblDestinyGradeSystemRow() As tblDestinyGradeSystemRow
            Return CType(Me.NewRow,tblDestinyGradeSystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDestinyGradeSystemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDestinyGradeSystemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblDestinyGradeSystemRowChanged(Me, New tblDestinyGradeSystemRowChangeEvent(CType(e.Row,tblDestinyGradeSystemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblDestinyGradeSystemRowChanging(Me, New tblDestinyGradeSystemRowChangeEvent(CType(e.Row,tblDestinyGradeSystemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblDestinyGradeSystemRowDeleted(Me, New tblDestinyGradeSystemRowChangeEvent(CType(e.Row,tblDestinyGradeSystemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblDestinyGradeSystemRowDeleting(Me, New tblDestinyGradeSystemRowChangeEvent(CType(e.Row,tblDestinyGradeSystemRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovetblDestinyGradeSystemRow(ByVal row As tblDestinyGradeSystemRow)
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
            attribute2.FixedValue = "tblDestinyGradeSystemDataTable"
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
    
End Class
