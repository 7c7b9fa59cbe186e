Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.SerializableAttribute(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblReportMergeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblReportMergeRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSubjectName1 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage1 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage1 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage1 As Global.System.Data.DataColumn
        
        Private columnGrade1 As Global.System.Data.DataColumn
        
        Private columnremark1 As Global.System.Data.DataColumn
        
        Private columnpositions1 As Global.System.Data.DataColumn
        
        Private columnSubjectName2 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage2 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage2 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage2 As Global.System.Data.DataColumn
        
        Private columnGrade2 As Global.System.Data.DataColumn
        
        Private columnremark2 As Global.System.Data.DataColumn
        
        Private columnpositions2 As Global.System.Data.DataColumn
        
        Private columnSubjectName3 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage3 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage3 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage3 As Global.System.Data.DataColumn
        
        Private columnGrade3 As Global.System.Data.DataColumn
        
        Private columnremark3 As Global.System.Data.DataColumn
        
        Private columnpositions3 As Global.System.Data.DataColumn
        
        Private columnSubjectName4 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage4 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage4 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage4 As Global.System.Data.DataColumn
        
        Private columnGrade4 As Global.System.Data.DataColumn
        
        Private columnremark4 As Global.System.Data.DataColumn
        
        Private columnpositions4 As Global.System.Data.DataColumn
        
        Private columnSubjectName5 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage5 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage5 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage5 As Global.System.Data.DataColumn
        
        Private columnGrade5 As Global.System.Data.DataColumn
        
        Private columnremark5 As Global.System.Data.DataColumn
        
        Private columnpositions5 As Global.System.Data.DataColumn
        
        Private columnSubjectName6 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage6 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage6 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage6 As Global.System.Data.DataColumn
        
        Private columnGrade6 As Global.System.Data.DataColumn
        
        Private columnremark6 As Global.System.Data.DataColumn
        
        Private columnpositions6 As Global.System.Data.DataColumn
        
        Private columnSubjectName7 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage7 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage7 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage7 As Global.System.Data.DataColumn
        
        Private columnGrade7 As Global.System.Data.DataColumn
        
        Private columnremark7 As Global.System.Data.DataColumn
        
        Private columnpositions7 As Global.System.Data.DataColumn
        
        Private columnSubjectName8 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage8 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage8 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage8 As Global.System.Data.DataColumn
        
        Private columnGrade8 As Global.System.Data.DataColumn
        
        Private columnremark8 As Global.System.Data.DataColumn
        
        Private columnpositions8 As Global.System.Data.DataColumn
        
        Private columnSubjectName9 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage9 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage9 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage9 As Global.System.Data.DataColumn
        
        Private columnGrade9 As Global.System.Data.DataColumn
        
        Private columnremark9 As Global.System.Data.DataColumn
        
        Private columnpositions9 As Global.System.Data.DataColumn
        
        Private columncategory As Global.System.Data.DataColumn
        
        Private columnClassName As Global.System.Data.DataColumn
        
        Private columnTerm As Global.System.Data.DataColumn
        
        Private columnAcademicYear As Global.System.Data.DataColumn
        
        Private columnFirstName As Global.System.Data.DataColumn
        
        Private columnMiddleName As Global.System.Data.DataColumn
        
        Private columnLastName As Global.System.Data.DataColumn
        
        Private columnStudentID As Global.System.Data.DataColumn
        
        Private columnClassSize As Global.System.Data.DataColumn
        
        Private columnProgramme As Global.System.Data.DataColumn
        
        Private columnAttendance As Global.System.Data.DataColumn
        
        Private columnOutOf As Global.System.Data.DataColumn
        
        Private columnConduct As Global.System.Data.DataColumn
        
        Private columnInterest As Global.System.Data.DataColumn
        
        Private columnTeacherRemarks As Global.System.Data.DataColumn
        
        Private columnHeadMasterRemarks As Global.System.Data.DataColumn
        
        Private columnSubjectName10 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage10 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage10 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage10 As Global.System.Data.DataColumn
        
        Private columnGrade10 As Global.System.Data.DataColumn
        
        Private columnremark10 As Global.System.Data.DataColumn
        
        Private columnpositions10 As Global.System.Data.DataColumn
        
        Private columnSubjectName11 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage11 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage11 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage11 As Global.System.Data.DataColumn
        
        Private columnGrade11 As Global.System.Data.DataColumn
        
        Private columnremark11 As Global.System.Data.DataColumn
        
        Private columnpositions11 As Global.System.Data.DataColumn
        
        Private columnSubjectName12 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage12 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage12 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage12 As Global.System.Data.DataColumn
        
        Private columnGrade12 As Global.System.Data.DataColumn
        
        Private columnremark12 As Global.System.Data.DataColumn
        
        Private columnpositions12 As Global.System.Data.DataColumn
        
        Private columnSubjectName13 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage13 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage13 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage13 As Global.System.Data.DataColumn
        
        Private columnGrade13 As Global.System.Data.DataColumn
        
        Private columnremark13 As Global.System.Data.DataColumn
        
        Private columnpositions13 As Global.System.Data.DataColumn
        
        Private columnSubjectName14 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage14 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage14 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage14 As Global.System.Data.DataColumn
        
        Private columnGrade14 As Global.System.Data.DataColumn
        
        Private columnremark14 As Global.System.Data.DataColumn
        
        Private columnpositions14 As Global.System.Data.DataColumn
        
        Private columnSubjectName15 As Global.System.Data.DataColumn
        
        Private columnTotalclassscorepercentage15 As Global.System.Data.DataColumn
        
        Private columnendoftermscorepercentage15 As Global.System.Data.DataColumn
        
        Private columnoveralltotalpercentage15 As Global.System.Data.DataColumn
        
        Private columnGrade15 As Global.System.Data.DataColumn
        
        Private columnremark15 As Global.System.Data.DataColumn
        
        Private columnpositions15 As Global.System.Data.DataColumn
        
        Private columnPix As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblReportMerge"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SubjectName9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubjectName9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Totalclassscorepercentage9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalclassscorepercentage9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property endoftermscorepercentage9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnendoftermscorepercentage9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property overalltotalpercentage9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoveralltotalpercentage9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grade9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property remark9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property positions9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpositions9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property categoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ClassNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AcademicYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAcademicYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MiddleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMiddleName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StudentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStudentID
            End Get
        End Property
        
    End Class
    
End Class
