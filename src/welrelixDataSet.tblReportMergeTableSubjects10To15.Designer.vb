Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblReportMergeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblReportMergeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ClassSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProgrammeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgramme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AttendanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OutOfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutOf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ConductColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConduct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property InterestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInterest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TeacherRemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeacherRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HeadMasterRemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeadMasterRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblReportMergeRow
            Get
                Return CType(Me.Rows(index),tblReportMergeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblReportMergeRowChanging As tblReportMergeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblReportMergeRowChanged As tblReportMergeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblReportMergeRowDeleting As tblReportMergeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event tblReportMergeRowDeleted As tblReportMergeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblReportMergeRow(ByVal row As tblReportMergeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblReportMergeRow(ByVal SubjectName1 As String, ByVal Totalclassscorepercentage1 As String, ByVal endoftermscorepercentage1 As String, ByVal overalltotalpercentage1 As String, ByVal Grade1 As String, ByVal remark1 As String, ByVal positions1 As String, ByVal SubjectName2 As String, ByVal Totalclassscorepercentage2 As String, ByVal endoftermscorepercentage2 As String, ByVal overalltotalpercentage2 As String, ByVal Grade2 As String, ByVal remark2 As String, ByVal positions2 As String, ByVal SubjectName3 As String, ByVal Totalclassscorepercentage3 As String, ByVal endoftermscorepercentage3 As String, ByVal overalltotalpercentage3 As String, ByVal Grade3 As String, ByVal remark3 As String, ByVal positions3 As String, ByVal SubjectName4 As String, ByVal Totalclassscorepercentage4 As String, ByVal endoftermscorepercentage4 As String, ByVal overalltotalpercentage4 As String, ByVal Grade4 As String, ByVal remark4 As String, ByVal positions4 As String, ByVal SubjectName5 As String, ByVal Totalclassscorepercentage5 As String, ByVal endoftermscorepercentage5 As String, ByVal overalltotalpercentage5 As String, ByVal Grade5 As String, ByVal remark5 As String, ByVal positions5 As String, ByVal SubjectName6 As String, ByVal Totalclassscorepercentage6 As String, ByVal endoftermscorepercentage6 As String, ByVal overalltotalpercentage6 As String, ByVal Grade6 As String, ByVal remark6 As String, ByVal positions6 As String, ByVal SubjectName7 As String, ByVal Totalclassscorepercentage7 As String, ByVal endoftermscorepercentage7 As String, ByVal overalltotalpercentage7 As String, ByVal Grade7 As String, ByVal remark7 As String, ByVal positions7 As String, ByVal SubjectName8 As String, ByVal Totalclassscorepercentage8 As String, ByVal endoftermscorepercentage8 As String, ByVal overalltotalpercentage8 As String, ByVal Grade8 As String, ByVal remark8 As String, ByVal positions8 As String, ByVal SubjectName9 As String, ByVal Totalclassscorepercentage9 As String, ByVal endoftermscorepercentage9 As String, ByVal overalltotalpercentage9 As String, ByVal Grade9 As String, ByVal remark9 As String, ByVal positions9 As String, ByVal category As String, ByVal ClassName As String, ByVal Term As String, ByVal AcademicYear As String, ByVal FirstName As String, ByVal MiddleName As String, ByVal LastName As String, ByVal StudentID As String, ByVal ClassSize As String, ByVal Programme As String, ByVal Attendance As Integer, ByVal OutOf As Integer, ByVal Conduct As String, ByVal Interest As String, ByVal TeacherRemarks As String, ByVal HeadMasterRemarks As String, ByVal SubjectName10 As String, ByVal Totalclassscorepercentage10 As String, ByVal endoftermscorepercentage10 As String, ByVal overalltotalpercentage10 As String, ByVal Grade10 As String, ByVal remark10 As String, ByVal positions10 As String, ByVal SubjectName11 As String, ByVal Totalclassscorepercentage11 As String, ByVal endoftermscorepercentage11 As String, ByVal overalltotalpercentage11 As String, ByVal Grade11 As String, ByVal remark11 As String, ByVal positions11 As String, ByVal SubjectName12 As String, ByVal Totalclassscorepercentage12 As String, ByVal endoftermscorepercentage12 As String, ByVal overalltotalpercentage12 As String, ByVal Grade12 As String, ByVal remark12 As String, ByVal positions12 As String, ByVal SubjectName13 As String, ByVal Totalclassscorepercentage13 As String, ByVal endoftermscorepercentage13 As String, ByVal overalltotalpercentage13 As String, ByVal Grade13 As String, ByVal remark13 As String, ByVal positions13 As String, ByVal SubjectName14 As String, ByVal Totalclassscorepercentage14 As String, ByVal endoftermscorepercentage14 As String, ByVal overalltotalpercentage14 As String, ByVal Grade14 As String, ByVal remark14 As String, ByVal positions14 As String, ByVal SubjectName15 As String, ByVal Totalclassscorepercentage15 As String, ByVal endoftermscorepercentage15 As String, ByVal overalltotalpercentage15 As String, ByVal Grade15 As String, ByVal remark15 As String, ByVal positions15 As String, ByVal Pix() As Byte) As tblReportMergeRow
            Dim rowtblReportMergeRow As tblReportMergeRow = CType(Me.NewRow,tblReportMergeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, SubjectName1, Totalclassscorepercentage1, endoftermscorepercentage1, overalltotalpercentage1, Grade1, remark1, positions1, SubjectName2, Totalclassscorepercentage2, endoftermscorepercentage2, overalltotalpercentage2, Grade2, remark2, positions2, SubjectName3, Totalclassscorepercentage3, endoftermscorepercentage3, overalltotalpercentage3, Grade3, remark3, positions3, SubjectName4, Totalclassscorepercentage4, endoftermscorepercentage4, overalltotalpercentage4, Grade4, remark4, positions4, SubjectName5, Totalclassscorepercentage5, endoftermscorepercentage5, overalltotalpercentage5, Grade5, remark5, positions5, SubjectName6, Totalclassscorepercentage6, endoftermscorepercentage6, overalltotalpercentage6, Grade6, remark6, positions6, SubjectName7, Totalclassscorepercentage7, endoftermscorepercentage7, overalltotalpercentage7, Grade7, remark7, positions7, SubjectName8, Totalclassscorepercentage8, endoftermscorepercentage8, overalltotalpercentage8, Grade8, remark8, positions8, SubjectName9, Totalclassscorepercentage9, endoftermscorepercentage9, overalltotalpercentage9, Grade9, remark9, positions9, category, ClassName, Term, AcademicYear, FirstName, MiddleName, LastName, StudentID, ClassSize, Programme, Attendance, OutOf, Conduct, Interest, TeacherRemarks, HeadMasterRemarks, SubjectName10, Totalclassscorepercentage10, endoftermscorepercentage10, overalltotalpercentage10, Grade10, remark10, positions10, SubjectName11, Totalclassscorepercentage11, endoftermscorepercentage11, overalltotalpercentage11, Grade11, remark11, positions11, SubjectName12, Totalclassscorepercentage12, endoftermscorepercentage12, overalltotalpercentage12, Grade12, remark12, positions12, SubjectName13, Totalclassscorepercentage13, endoftermscorepercentage13, overalltotalpercentage13, Grade13, remark13, positions13, SubjectName14, Totalclassscorepercentage14, endoftermscorepercentage14, overalltotalpercentage14, Grade14, remark14, positions14, SubjectName15, Totalclassscorepercentage15, endoftermscorepercentage15, overalltotalpercentage15, Grade15, remark15, positions15, Pix}
            rowtblReportMergeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblReportMergeRow)
            Return rowtblReportMergeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblReportMergeDataTable = CType(MyBase.Clone,tblReportMergeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblReportMergeDataTable()
        End Function
        
    End Class
    
End Class
