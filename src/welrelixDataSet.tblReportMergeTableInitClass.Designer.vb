Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblReportMergeDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblReportMergeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSubjectName1 = New Global.System.Data.DataColumn("SubjectName1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName1)
            Me.columnTotalclassscorepercentage1 = New Global.System.Data.DataColumn("Totalclassscorepercentage1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage1)
            Me.columnendoftermscorepercentage1 = New Global.System.Data.DataColumn("endoftermscorepercentage1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage1)
            Me.columnoveralltotalpercentage1 = New Global.System.Data.DataColumn("overalltotalpercentage1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage1)
            Me.columnGrade1 = New Global.System.Data.DataColumn("Grade1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade1)
            Me.columnremark1 = New Global.System.Data.DataColumn("remark1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark1)
            Me.columnpositions1 = New Global.System.Data.DataColumn("positions1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions1)
            Me.columnSubjectName2 = New Global.System.Data.DataColumn("SubjectName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName2)
            Me.columnTotalclassscorepercentage2 = New Global.System.Data.DataColumn("Totalclassscorepercentage2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage2)
            Me.columnendoftermscorepercentage2 = New Global.System.Data.DataColumn("endoftermscorepercentage2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage2)
            Me.columnoveralltotalpercentage2 = New Global.System.Data.DataColumn("overalltotalpercentage2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage2)
            Me.columnGrade2 = New Global.System.Data.DataColumn("Grade2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade2)
            Me.columnremark2 = New Global.System.Data.DataColumn("remark2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark2)
            Me.columnpositions2 = New Global.System.Data.DataColumn("positions2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions2)
            Me.columnSubjectName3 = New Global.System.Data.DataColumn("SubjectName3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName3)
            Me.columnTotalclassscorepercentage3 = New Global.System.Data.DataColumn("Totalclassscorepercentage3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage3)
            Me.columnendoftermscorepercentage3 = New Global.System.Data.DataColumn("endoftermscorepercentage3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage3)
            Me.columnoveralltotalpercentage3 = New Global.System.Data.DataColumn("overalltotalpercentage3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage3)
            Me.columnGrade3 = New Global.System.Data.DataColumn("Grade3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade3)
            Me.columnremark3 = New Global.System.Data.DataColumn("remark3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark3)
            Me.columnpositions3 = New Global.System.Data.DataColumn("positions3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions3)
            Me.columnSubjectName4 = New Global.System.Data.DataColumn("SubjectName4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName4)
            Me.columnTotalclassscorepercentage4 = New Global.System.Data.DataColumn("Totalclassscorepercentage4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage4)
            Me.columnendoftermscorepercentage4 = New Global.System.Data.DataColumn("endoftermscorepercentage4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage4)
            Me.columnoveralltotalpercentage4 = New Global.System.Data.DataColumn("overalltotalpercentage4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage4)
            Me.columnGrade4 = New Global.System.Data.DataColumn("Grade4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade4)
            Me.columnremark4 = New Global.System.Data.DataColumn("remark4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark4)
            Me.columnpositions4 = New Global.System.Data.DataColumn("positions4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions4)
            Me.columnSubjectName5 = New Global.System.Data.DataColumn("SubjectName5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName5)
            Me.columnTotalclassscorepercentage5 = New Global.System.Data.DataColumn("Totalclassscorepercentage5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage5)
            Me.columnendoftermscorepercentage5 = New Global.System.Data.DataColumn("endoftermscorepercentage5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage5)
            Me.columnoveralltotalpercentage5 = New Global.System.Data.DataColumn("overalltotalpercentage5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage5)
            Me.columnGrade5 = New Global.System.Data.DataColumn("Grade5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade5)
            Me.columnremark5 = New Global.System.Data.DataColumn("remark5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark5)
            Me.columnpositions5 = New Global.System.Data.DataColumn("positions5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions5)
            Me.columnSubjectName6 = New Global.System.Data.DataColumn("SubjectName6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName6)
            Me.columnTotalclassscorepercentage6 = New Global.System.Data.DataColumn("Totalclassscorepercentage6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage6)
            Me.columnendoftermscorepercentage6 = New Global.System.Data.DataColumn("endoftermscorepercentage6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage6)
            Me.columnoveralltotalpercentage6 = New Global.System.Data.DataColumn("overalltotalpercentage6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage6)
            Me.columnGrade6 = New Global.System.Data.DataColumn("Grade6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade6)
            Me.columnremark6 = New Global.System.Data.DataColumn("remark6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark6)
            Me.columnpositions6 = New Global.System.Data.DataColumn("positions6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions6)
            Me.columnSubjectName7 = New Global.System.Data.DataColumn("SubjectName7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName7)
            Me.columnTotalclassscorepercentage7 = New Global.System.Data.DataColumn("Totalclassscorepercentage7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage7)
            Me.columnendoftermscorepercentage7 = New Global.System.Data.DataColumn("endoftermscorepercentage7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage7)
            Me.columnoveralltotalpercentage7 = New Global.System.Data.DataColumn("overalltotalpercentage7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage7)
            Me.columnGrade7 = New Global.System.Data.DataColumn("Grade7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade7)
            Me.columnremark7 = New Global.System.Data.DataColumn("remark7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark7)
            Me.columnpositions7 = New Global.System.Data.DataColumn("positions7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions7)
            Me.columnSubjectName8 = New Global.System.Data.DataColumn("SubjectName8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName8)
            Me.columnTotalclassscorepercentage8 = New Global.System.Data.DataColumn("Totalclassscorepercentage8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage8)
            Me.columnendoftermscorepercentage8 = New Global.System.Data.DataColumn("endoftermscorepercentage8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage8)
            Me.columnoveralltotalpercentage8 = New Global.System.Data.DataColumn("overalltotalpercentage8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage8)
            Me.columnGrade8 = New Global.System.Data.DataColumn("Grade8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade8)
            Me.columnremark8 = New Global.System.Data.DataColumn("remark8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark8)
            Me.columnpositions8 = New Global.System.Data.DataColumn("positions8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions8)
            Me.columnSubjectName9 = New Global.System.Data.DataColumn("SubjectName9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName9)
            Me.columnTotalclassscorepercentage9 = New Global.System.Data.DataColumn("Totalclassscorepercentage9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage9)
            Me.columnendoftermscorepercentage9 = New Global.System.Data.DataColumn("endoftermscorepercentage9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage9)
            Me.columnoveralltotalpercentage9 = New Global.System.Data.DataColumn("overalltotalpercentage9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage9)
            Me.columnGrade9 = New Global.System.Data.DataColumn("Grade9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade9)
            Me.columnremark9 = New Global.System.Data.DataColumn("remark9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark9)
            Me.columnpositions9 = New Global.System.Data.DataColumn("positions9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions9)
            Me.columncategory = New Global.System.Data.DataColumn("category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategory)
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnTerm = New Global.System.Data.DataColumn("Term", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm)
            Me.columnAcademicYear = New Global.System.Data.DataColumn("AcademicYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcademicYear)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnMiddleName = New Global.System.Data.DataColumn("MiddleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiddleName)
            Me.columnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnStudentID = New Global.System.Data.DataColumn("StudentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentID)
            Me.columnClassSize = New Global.System.Data.DataColumn("ClassSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassSize)
            Me.columnProgramme = New Global.System.Data.DataColumn("Programme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgramme)
            Me.columnAttendance = New Global.System.Data.DataColumn("Attendance", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendance)
            Me.columnOutOf = New Global.System.Data.DataColumn("OutOf", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutOf)
            Me.columnConduct = New Global.System.Data.DataColumn("Conduct", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConduct)
            Me.columnInterest = New Global.System.Data.DataColumn("Interest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterest)
            Me.columnTeacherRemarks = New Global.System.Data.DataColumn("TeacherRemarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTeacherRemarks)
            Me.columnHeadMasterRemarks = New Global.System.Data.DataColumn("HeadMasterRemarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeadMasterRemarks)
            Me.columnSubjectName10 = New Global.System.Data.DataColumn("SubjectName10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName10)
            Me.columnTotalclassscorepercentage10 = New Global.System.Data.DataColumn("Totalclassscorepercentage10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage10)
            Me.columnendoftermscorepercentage10 = New Global.System.Data.DataColumn("endoftermscorepercentage10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage10)
            Me.columnoveralltotalpercentage10 = New Global.System.Data.DataColumn("overalltotalpercentage10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage10)
            Me.columnGrade10 = New Global.System.Data.DataColumn("Grade10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade10)
            Me.columnremark10 = New Global.System.Data.DataColumn("remark10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark10)
            Me.columnpositions10 = New Global.System.Data.DataColumn("positions10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions10)
            Me.columnSubjectName11 = New Global.System.Data.DataColumn("SubjectName11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName11)
            Me.columnTotalclassscorepercentage11 = New Global.System.Data.DataColumn("Totalclassscorepercentage11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage11)
            Me.columnendoftermscorepercentage11 = New Global.System.Data.DataColumn("endoftermscorepercentage11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage11)
            Me.columnoveralltotalpercentage11 = New Global.System.Data.DataColumn("overalltotalpercentage11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage11)
            Me.columnGrade11 = New Global.System.Data.DataColumn("Grade11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade11)
            Me.columnremark11 = New Global.System.Data.DataColumn("remark11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark11)
            Me.columnpositions11 = New Global.System.Data.DataColumn("positions11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions11)
            Me.columnSubjectName12 = New Global.System.Data.DataColumn("SubjectName12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName12)
            Me.columnTotalclassscorepercentage12 = New Global.System.Data.DataColumn("Totalclassscorepercentage12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage12)
            Me.columnendoftermscorepercentage12 = New Global.System.Data.DataColumn("endoftermscorepercentage12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage12)
            Me.columnoveralltotalpercentage12 = New Global.System.Data.DataColumn("overalltotalpercentage12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage12)
            Me.columnGrade12 = New Global.System.Data.DataColumn("Grade12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade12)
            Me.columnremark12 = New Global.System.Data.DataColumn("remark12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark12)
            Me.columnpositions12 = New Global.System.Data.DataColumn("positions12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions12)
            Me.columnSubjectName13 = New Global.System.Data.DataColumn("SubjectName13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName13)
            Me.columnTotalclassscorepercentage13 = New Global.System.Data.DataColumn("Totalclassscorepercentage13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage13)
            Me.columnendoftermscorepercentage13 = New Global.System.Data.DataColumn("endoftermscorepercentage13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage13)
            Me.columnoveralltotalpercentage13 = New Global.System.Data.DataColumn("overalltotalpercentage13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage13)
            Me.columnGrade13 = New Global.System.Data.DataColumn("Grade13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade13)
            Me.columnremark13 = New Global.System.Data.DataColumn("remark13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark13)
            Me.columnpositions13 = New Global.System.Data.DataColumn("positions13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions13)
            Me.columnSubjectName14 = New Global.System.Data.DataColumn("SubjectName14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName14)
            Me.columnTotalclassscorepercentage14 = New Global.System.Data.DataColumn("Totalclassscorepercentage14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage14)
            Me.columnendoftermscorepercentage14 = New Global.System.Data.DataColumn("endoftermscorepercentage14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage14)
            Me.columnoveralltotalpercentage14 = New Global.System.Data.DataColumn("overalltotalpercentage14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage14)
            Me.columnGrade14 = New Global.System.Data.DataColumn("Grade14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade14)
            Me.columnremark14 = New Global.System.Data.DataColumn("remark14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark14)
            Me.columnpositions14 = New Global.System.Data.DataColumn("positions14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions14)
            Me.columnSubjectName15 = New Global.System.Data.DataColumn("SubjectName15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubjectName15)
            Me.columnTotalclassscorepercentage15 = New Global.System.Data.DataColumn("Totalclassscorepercentage15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalclassscorepercentage15)
            Me.columnendoftermscorepercentage15 = New Global.System.Data.DataColumn("endoftermscorepercentage15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnendoftermscorepercentage15)
            Me.columnoveralltotalpercentage15 = New Global.System.Data.DataColumn("overalltotalpercentage15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoveralltotalpercentage15)
            Me.columnGrade15 = New Global.System.Data.DataColumn("Grade15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade15)
            Me.columnremark15 = New Global.System.Data.DataColumn("remark15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark15)
            Me.columnpositions15 = New Global.System.Data.DataColumn("positions15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpositions15)
            Me.columnPix = New Global.System.Data.DataColumn("Pix", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPix)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnSubjectName1.MaxLength = 50
            Me.columnTotalclassscorepercentage1.MaxLength = 50
            Me.columnendoftermscorepercentage1.MaxLength = 50
            Me.columnoveralltotalpercentage1.MaxLength = 50
            Me.columnGrade1.MaxLength = 20
            Me.columnremark1.MaxLength = 50
            Me.columnpositions1.MaxLength = 50
            Me.columnSubjectName2.MaxLength = 50
            Me.columnTotalclassscorepercentage2.MaxLength = 50
            Me.columnendoftermscorepercentage2.MaxLength = 50
            Me.columnoveralltotalpercentage2.MaxLength = 50
            Me.columnGrade2.MaxLength = 20
            Me.columnremark2.MaxLength = 50
            Me.columnpositions2.MaxLength = 50
            Me.columnSubjectName3.MaxLength = 50
            Me.columnTotalclassscorepercentage3.MaxLength = 50
            Me.columnendoftermscorepercentage3.MaxLength = 50
            Me.columnoveralltotalpercentage3.MaxLength = 50
            Me.columnGrade3.MaxLength = 20
            Me.columnremark3.MaxLength = 50
            Me.columnpositions3.MaxLength = 50
            Me.columnSubjectName4.MaxLength = 50
            Me.columnTotalclassscorepercentage4.MaxLength = 50
            Me.columnendoftermscorepercentage4.MaxLength = 50
            Me.columnoveralltotalpercentage4.MaxLength = 50
            Me.columnGrade4.MaxLength = 20
            Me.columnremark4.MaxLength = 50
            Me.columnpositions4.MaxLength = 50
            Me.columnSubjectName5.MaxLength = 50
            Me.columnTotalclassscorepercentage5.MaxLength = 50
            Me.columnendoftermscorepercentage5.MaxLength = 50
            Me.columnoveralltotalpercentage5.MaxLength = 50
            Me.columnGrade5.MaxLength = 20
            Me.columnremark5.MaxLength = 50
            Me.columnpositions5.MaxLength = 50
            Me.columnSubjectName6.MaxLength = 50
            Me.columnTotalclassscorepercentage6.MaxLength = 50
            Me.columnendoftermscorepercentage6.MaxLength = 50
            Me.columnoveralltotalpercentage6.MaxLength = 50
            Me.columnGrade6.MaxLength = 20
            Me.columnremark6.MaxLength = 50
            Me.columnpositions6.MaxLength = 50
            Me.columnSubjectName7.MaxLength = 50
            Me.columnTotalclassscorepercentage7.MaxLength = 50
            Me.columnendoftermscorepercentage7.MaxLength = 50
            Me.columnoveralltotalpercentage7.MaxLength = 50
            Me.columnGrade7.MaxLength = 20
            Me.columnremark7.MaxLength = 50
            Me.columnpositions7.MaxLength = 50
            Me.columnSubjectName8.MaxLength = 50
            Me.columnTotalclassscorepercentage8.MaxLength = 50
            Me.columnendoftermscorepercentage8.MaxLength = 50
            Me.columnoveralltotalpercentage8.MaxLength = 50
            Me.columnGrade8.MaxLength = 20
            Me.columnremark8.MaxLength = 50
            Me.columnpositions8.MaxLength = 50
            Me.columnSubjectName9.MaxLength = 50
            Me.columnTotalclassscorepercentage9.MaxLength = 50
            Me.columnendoftermscorepercentage9.MaxLength = 50
            Me.columnoveralltotalpercentage9.MaxLength = 50
            Me.columnGrade9.MaxLength = 20
            Me.columnremark9.MaxLength = 50
            Me.columnpositions9.MaxLength = 50
            Me.columncategory.MaxLength = 50
            Me.columnClassName.MaxLength = 50
            Me.columnTerm.MaxLength = 50
            Me.columnAcademicYear.MaxLength = 50
            Me.columnFirstName.MaxLength = 50
            Me.columnMiddleName.MaxLength = 50
            Me.columnLastName.MaxLength = 50
            Me.columnStudentID.MaxLength = 50
            Me.columnClassSize.MaxLength = 50
            Me.columnProgramme.MaxLength = 50
            Me.columnConduct.MaxLength = 4000
            Me.columnInterest.MaxLength = 4000
            Me.columnTeacherRemarks.MaxLength = 4000
            Me.columnHeadMasterRemarks.MaxLength = 4000
            Me.columnSubjectName10.MaxLength = 50
            Me.columnTotalclassscorepercentage10.MaxLength = 50
            Me.columnendoftermscorepercentage10.MaxLength = 50
            Me.columnoveralltotalpercentage10.MaxLength = 50
            Me.columnGrade10.MaxLength = 50
            Me.columnremark10.MaxLength = 50
            Me.columnpositions10.MaxLength = 50
            Me.columnSubjectName11.MaxLength = 50
            Me.columnTotalclassscorepercentage11.MaxLength = 50
            Me.columnendoftermscorepercentage11.MaxLength = 50
            Me.columnoveralltotalpercentage11.MaxLength = 50
            Me.columnGrade11.MaxLength = 50
            Me.columnremark11.MaxLength = 50
            Me.columnpositions11.MaxLength = 50
            Me.columnSubjectName12.MaxLength = 50
            Me.columnTotalclassscorepercentage12.MaxLength = 50
            Me.columnendoftermscorepercentage12.MaxLength = 50
            Me.columnoveralltotalpercentage12.MaxLength = 50
            Me.columnGrade12.MaxLength = 50
            Me.columnremark12.MaxLength = 50
            Me.columnpositions12.MaxLength = 50
            Me.columnSubjectName13.MaxLength = 50
            Me.columnTotalclassscorepercentage13.MaxLength = 50
            Me.columnendoftermscorepercentage13.MaxLength = 50
            Me.columnoveralltotalpercentage13.MaxLength = 50
            Me.columnGrade13.MaxLength = 50
            Me.columnremark13.MaxLength = 50
            Me.columnpositions13.MaxLength = 50
            Me.columnSubjectName14.MaxLength = 50
            Me.columnTotalclassscorepercentage14.MaxLength = 50
            Me.columnendoftermscorepercentage14.MaxLength = 50
            Me.columnoveralltotalpercentage14.MaxLength = 50
            Me.columnGrade14.MaxLength = 50
            Me.columnremark14.MaxLength = 50
            Me.columnpositions14.MaxLength = 50
            Me.columnSubjectName15.MaxLength = 50
            Me.columnTotalclassscorepercentage15.MaxLength = 50
            Me.columnendoftermscorepercentage15.MaxLength = 50
            Me.columnoveralltotalpercentage15.MaxLength = 50
            Me.columnGrade15.MaxLength = 50
            Me.columnremark15.MaxLength = 50
            Me.columnpositions15.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewtblReportMergeRow() As tblReportMergeRow
            Return CType(Me.NewRow,tblReportMergeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblReportMergeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblReportMergeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblReportMergeRowChanged(Me, New tblReportMergeRowChangeEvent(CType(e.Row,tblReportMergeRow), e.Action))
        End Sub
        
    End Class
    
End Class
