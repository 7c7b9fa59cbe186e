Partial Public Class GarreraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwMultiPrintStudentBillMergeDataTable
        Inherits Global.System.Data.TypedTableBase(Of vwMultiPrintStudentBillMergeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnID = MyBase.Columns("ID")
            Me.columnColName1 = MyBase.Columns("ColName1")
            Me.columnCol1 = MyBase.Columns("Col1")
            Me.columnColName2 = MyBase.Columns("ColName2")
            Me.columnCol2 = MyBase.Columns("Col2")
            Me.columnColName3 = MyBase.Columns("ColName3")
            Me.columnCol3 = MyBase.Columns("Col3")
            Me.columnColName4 = MyBase.Columns("ColName4")
            Me.columnCol4 = MyBase.Columns("Col4")
            Me.columnColName5 = MyBase.Columns("ColName5")
            Me.columnCol5 = MyBase.Columns("Col5")
            Me.columnColName6 = MyBase.Columns("ColName6")
            Me.columnCol6 = MyBase.Columns("Col6")
            Me.columnColName7 = MyBase.Columns("ColName7")
            Me.columnCol7 = MyBase.Columns("Col7")
            Me.columnColName8 = MyBase.Columns("ColName8")
            Me.columnCol8 = MyBase.Columns("Col8")
            Me.columnColName9 = MyBase.Columns("ColName9")
            Me.columnCol9 = MyBase.Columns("Col9")
            Me.columnColName10 = MyBase.Columns("ColName10")
            Me.columnCol10 = MyBase.Columns("Col10")
            Me.columnColName11 = MyBase.Columns("ColName11")
            Me.columnCol11 = MyBase.Columns("Col11")
            Me.columnColName12 = MyBase.Columns("ColName12")
            Me.columnCol12 = MyBase.Columns("Col12")
            Me.columnColName13 = MyBase.Columns("ColName13")
            Me.columnCol13 = MyBase.Columns("Col13")
            Me.columnColName14 = MyBase.Columns("ColName14")
            Me.columnCol14 = MyBase.Columns("Col14")
            Me.columnColName15 = MyBase.Columns("ColName15")
            Me.columnCol15 = MyBase.Columns("Col15")
            Me.columnColName16 = MyBase.Columns("ColName16")
            Me.columnCol16 = MyBase.Columns("Col16")
            Me.columnColName17 = MyBase.Columns("ColName17")
            Me.columnCol17 = MyBase.Columns("Col17")
            Me.columnColName18 = MyBase.Columns("ColName18")
            Me.columnCol18 = MyBase.Columns("Col18")
            Me.columnColName19 = MyBase.Columns("ColName19")
            Me.columnCol19 = MyBase.Columns("Col19")
            Me.columnColName20 = MyBase.Columns("ColName20")
            Me.columnCol20 = MyBase.Columns("Col20")
            Me.columnColName21 = MyBase.Columns("ColName21")
            Me.columnCol21 = MyBase.Columns("Col21")
            Me.columnColName22 = MyBase.Columns("ColName22")
            Me.columnCol22 = MyBase.Columns("Col22")
            Me.columnColName23 = MyBase.Columns("ColName23")
            Me.columnCol23 = MyBase.Columns("Col23")
            Me.columnColName24 = MyBase.Columns("ColName24")
            Me.columnCol24 = MyBase.Columns("Col24")
            Me.columnColName25 = MyBase.Columns("ColName25")
            Me.columnCol25 = MyBase.Columns("Col25")
            Me.columnColName26 = MyBase.Columns("ColName26")
            Me.columnCol26 = MyBase.Columns("Col26")
            Me.columnColName27 = MyBase.Columns("ColName27")
            Me.columnCol27 = MyBase.Columns("Col27")
            Me.columnColName28 = MyBase.Columns("ColName28")
            Me.columnCol28 = MyBase.Columns("Col28")
            Me.columnColName29 = MyBase.Columns("ColName29")
            Me.columnCol29 = MyBase.Columns("Col29")
            Me.columnColName30 = MyBase.Columns("ColName30")
            Me.columnCol30 = MyBase.Columns("Col30")
            Me.columnStudentID = MyBase.Columns("StudentID")
            Me.columnTerm = MyBase.Columns("Term")
            Me.columnAcademicYear = MyBase.Columns("AcademicYear")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnMiddleNames = MyBase.Columns("MiddleNames")
            Me.columnLastName = MyBase.Columns("LastName")
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnTotalBill = MyBase.Columns("TotalBill")
            Me.columnAmtDue = MyBase.Columns("AmtDue")
            Me.columnCredit1 = MyBase.Columns("Credit1")
            Me.columnCredit1Amount = MyBase.Columns("Credit1Amount")
            Me.columnCredit2 = MyBase.Columns("Credit2")
            Me.columnCredit2Amount = MyBase.Columns("Credit2Amount")
            Me.columnCredit3 = MyBase.Columns("Credit3")
            Me.columnCredit3Amount = MyBase.Columns("Credit3Amount")
            Me.columnCredit4 = MyBase.Columns("Credit4")
            Me.columnCredit4Amount = MyBase.Columns("Credit4Amount")
            Me.columnCredit5 = MyBase.Columns("Credit5")
            Me.columnCredit5Amount = MyBase.Columns("Credit5Amount")
            Me.columnCredit6 = MyBase.Columns("Credit6")
            Me.columnCredit6Amount = MyBase.Columns("Credit6Amount")
            Me.columnCredit7 = MyBase.Columns("Credit7")
            Me.columnCredit7Amount = MyBase.Columns("Credit7Amount")
            Me.columnCredit8 = MyBase.Columns("Credit8")
            Me.columnCredit8Amount = MyBase.Columns("Credit8Amount")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnColName1 = New Global.System.Data.DataColumn("ColName1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName1)
            Me.columnCol1 = New Global.System.Data.DataColumn("Col1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol1)
            Me.columnColName2 = New Global.System.Data.DataColumn("ColName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName2)
            Me.columnCol2 = New Global.System.Data.DataColumn("Col2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol2)
            Me.columnColName3 = New Global.System.Data.DataColumn("ColName3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName3)
            Me.columnCol3 = New Global.System.Data.DataColumn("Col3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol3)
            Me.columnColName4 = New Global.System.Data.DataColumn("ColName4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName4)
            Me.columnCol4 = New Global.System.Data.DataColumn("Col4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4)
            Me.columnColName5 = New Global.System.Data.DataColumn("ColName5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName5)
            Me.columnCol5 = New Global.System.Data.DataColumn("Col5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol5)
            Me.columnColName6 = New Global.System.Data.DataColumn("ColName6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName6)
            Me.columnCol6 = New Global.System.Data.DataColumn("Col6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6)
            Me.columnColName7 = New Global.System.Data.DataColumn("ColName7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName7)
            Me.columnCol7 = New Global.System.Data.DataColumn("Col7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol7)
            Me.columnColName8 = New Global.System.Data.DataColumn("ColName8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName8)
            Me.columnCol8 = New Global.System.Data.DataColumn("Col8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol8)
            Me.columnColName9 = New Global.System.Data.DataColumn("ColName9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName9)
            Me.columnCol9 = New Global.System.Data.DataColumn("Col9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol9)
            Me.columnColName10 = New Global.System.Data.DataColumn("ColName10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName10)
            Me.columnCol10 = New Global.System.Data.DataColumn("Col10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol10)
            Me.columnColName11 = New Global.System.Data.DataColumn("ColName11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName11)
            Me.columnCol11 = New Global.System.Data.DataColumn("Col11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol11)
            Me.columnColName12 = New Global.System.Data.DataColumn("ColName12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName12)
            Me.columnCol12 = New Global.System.Data.DataColumn("Col12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12)
            Me.columnColName13 = New Global.System.Data.DataColumn("ColName13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName13)
            Me.columnCol13 = New Global.System.Data.DataColumn("Col13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol13)
            Me.columnColName14 = New Global.System.Data.DataColumn("ColName14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName14)
            Me.columnCol14 = New Global.System.Data.DataColumn("Col14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol14)
            Me.columnColName15 = New Global.System.Data.DataColumn("ColName15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName15)
            Me.columnCol15 = New Global.System.Data.DataColumn("Col15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol15)
            Me.columnColName16 = New Global.System.Data.DataColumn("ColName16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName16)
            Me.columnCol16 = New Global.System.Data.DataColumn("Col16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16)
            Me.columnColName17 = New Global.System.Data.DataColumn("ColName17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName17)
            Me.columnCol17 = New Global.System.Data.DataColumn("Col17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol17)
            Me.columnColName18 = New Global.System.Data.DataColumn("ColName18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName18)
            Me.columnCol18 = New Global.System.Data.DataColumn("Col18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol18)
            Me.columnColName19 = New Global.System.Data.DataColumn("ColName19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName19)
            Me.columnCol19 = New Global.System.Data.DataColumn("Col19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol19)
            Me.columnColName20 = New Global.System.Data.DataColumn("ColName20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName20)
            Me.columnCol20 = New Global.System.Data.DataColumn("Col20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol20)
            Me.columnColName21 = New Global.System.Data.DataColumn("ColName21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName21)
            Me.columnCol21 = New Global.System.Data.DataColumn("Col21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol21)
            Me.columnColName22 = New Global.System.Data.DataColumn("ColName22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName22)
            Me.columnCol22 = New Global.System.Data.DataColumn("Col22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol22)
            Me.columnColName23 = New Global.System.Data.DataColumn("ColName23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName23)
            Me.columnCol23 = New Global.System.Data.DataColumn("Col23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol23)
            Me.columnColName24 = New Global.System.Data.DataColumn("ColName24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName24)
            Me.columnCol24 = New Global.System.Data.DataColumn("Col24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol24)
            Me.columnColName25 = New Global.System.Data.DataColumn("ColName25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName25)
            Me.columnCol25 = New Global.System.Data.DataColumn("Col25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol25)
            Me.columnColName26 = New Global.System.Data.DataColumn("ColName26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName26)
            Me.columnCol26 = New Global.System.Data.DataColumn("Col26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol26)
            Me.columnColName27 = New Global.System.Data.DataColumn("ColName27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName27)
            Me.columnCol27 = New Global.System.Data.DataColumn("Col27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol27)
            Me.columnColName28 = New Global.System.Data.DataColumn("ColName28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName28)
            Me.columnCol28 = New Global.System.Data.DataColumn("Col28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol28)
            Me.columnColName29 = New Global.System.Data.DataColumn("ColName29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName29)
            Me.columnCol29 = New Global.System.Data.DataColumn("Col29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol29)
            Me.columnColName30 = New Global.System.Data.DataColumn("ColName30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColName30)
            Me.columnCol30 = New Global.System.Data.DataColumn("Col30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol30)
            Me.columnStudentID = New Global.System.Data.DataColumn("StudentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStudentID)
            Me.columnTerm = New Global.System.Data.DataColumn("Term", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerm)
            Me.columnAcademicYear = New Global.System.Data.DataColumn("AcademicYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAcademicYear)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnMiddleNames = New Global.System.Data.DataColumn("MiddleNames", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiddleNames)
            Me.columnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnTotalBill = New Global.System.Data.DataColumn("TotalBill", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalBill)
            Me.columnAmtDue = New Global.System.Data.DataColumn("AmtDue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtDue)
            Me.columnCredit1 = New Global.System.Data.DataColumn("Credit1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit1)
            Me.columnCredit1Amount = New Global.System.Data.DataColumn("Credit1Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit1Amount)
            Me.columnCredit2 = New Global.System.Data.DataColumn("Credit2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit2)
            Me.columnCredit2Amount = New Global.System.Data.DataColumn("Credit2Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit2Amount)
            Me.columnCredit3 = New Global.System.Data.DataColumn("Credit3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit3)
            Me.columnCredit3Amount = New Global.System.Data.DataColumn("Credit3Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit3Amount)
            Me.columnCredit4 = New Global.System.Data.DataColumn("Credit4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit4)
            Me.columnCredit4Amount = New Global.System.Data.DataColumn("Credit4Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit4Amount)
            Me.columnCredit5 = New Global.System.Data.DataColumn("Credit5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit5)
            Me.columnCredit5Amount = New Global.System.Data.DataColumn("Credit5Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit5Amount)
            Me.columnCredit6 = New Global.System.Data.DataColumn("Credit6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit6)
            Me.columnCredit6Amount = New Global.System.Data.DataColumn("Credit6Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit6Amount)
            Me.columnCredit7 = New Global.System.Data.DataColumn("Credit7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit7)
            Me.columnCredit7Amount = New Global.System.Data.DataColumn("Credit7Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit7Amount)
            Me.columnCredit8 = New Global.System.Data.DataColumn("Credit8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit8)
            Me.columnCredit8Amount = New Global.System.Data.DataColumn("Credit8Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit8Amount)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnColName1.MaxLength = 255
            Me.columnCol1.MaxLength = 255
            Me.columnColName2.MaxLength = 255
            Me.columnCol2.MaxLength = 255
            Me.columnColName3.MaxLength = 255
            Me.columnCol3.MaxLength = 255
            Me.columnColName4.MaxLength = 255
            Me.columnCol4.MaxLength = 255
            Me.columnColName5.MaxLength = 255
            Me.columnCol5.MaxLength = 255
            Me.columnColName6.MaxLength = 255
            Me.columnCol6.MaxLength = 255
            Me.columnColName7.MaxLength = 255
            Me.columnCol7.MaxLength = 255
            Me.columnColName8.MaxLength = 255
            Me.columnCol8.MaxLength = 255
            Me.columnColName9.MaxLength = 255
            Me.columnCol9.MaxLength = 255
            Me.columnColName10.MaxLength = 255
            Me.columnCol10.MaxLength = 255
            Me.columnColName11.MaxLength = 255
            Me.columnCol11.MaxLength = 255
            Me.columnColName12.MaxLength = 255
            Me.columnCol12.MaxLength = 255
            Me.columnColName13.MaxLength = 255
            Me.columnCol13.MaxLength = 255
            Me.columnColName14.MaxLength = 255
            Me.columnCol14.MaxLength = 255
            Me.columnColName15.MaxLength = 255
            Me.columnCol15.MaxLength = 255
            Me.columnColName16.MaxLength = 255
            Me.columnCol16.MaxLength = 255
            Me.columnColName17.MaxLength = 255
            Me.columnCol17.MaxLength = 255
            Me.columnColName18.MaxLength = 255
            Me.columnCol18.MaxLength = 255
            Me.columnColName19.MaxLength = 255
            Me.columnCol19.MaxLength = 255
            Me.columnColName20.MaxLength = 255
            Me.columnCol20.MaxLength = 255
            Me.columnColName21.MaxLength = 255
            Me.columnCol21.MaxLength = 255
            Me.columnColName22.MaxLength = 255
            Me.columnCol22.MaxLength = 255
            Me.columnColName23.MaxLength = 255
            Me.columnCol23.MaxLength = 255
            Me.columnColName24.MaxLength = 255
            Me.columnCol24.MaxLength = 255
            Me.columnColName25.MaxLength = 255
            Me.columnCol25.MaxLength = 255
            Me.columnColName26.MaxLength = 255
            Me.columnCol26.MaxLength = 255
            Me.columnColName27.MaxLength = 255
            Me.columnCol27.MaxLength = 255
            Me.columnColName28.MaxLength = 255
            Me.columnCol28.MaxLength = 255
            Me.columnColName29.MaxLength = 255
            Me.columnCol29.MaxLength = 255
            Me.columnColName30.MaxLength = 255
            Me.columnCol30.MaxLength = 255
            Me.columnStudentID.MaxLength = 255
            Me.columnTerm.MaxLength = 255
            Me.columnAcademicYear.MaxLength = 255
            Me.columnFirstName.MaxLength = 255
            Me.columnMiddleNames.MaxLength = 255
            Me.columnLastName.MaxLength = 255
            Me.columnClassName.MaxLength = 50
            Me.columnAmtDue.ReadOnly = true
            Me.columnCredit1.MaxLength = 225
            Me.columnCredit2.MaxLength = 225
            Me.columnCredit3.MaxLength = 225
            Me.columnCredit4.MaxLength = 225
            Me.columnCredit5.MaxLength = 225
            Me.columnCredit6.MaxLength = 225
            Me.columnCredit7.MaxLength = 225
            Me.columnCredit8.MaxLength = 225
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewvwMultiPrintStudentBillMergeRow() As vwMultiPrintStudentBillMergeRow
            Return CType(Me.NewRow,vwMultiPrintStudentBillMergeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwMultiPrintStudentBillMergeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwMultiPrintStudentBillMergeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent vwMultiPrintStudentBillMergeRowChanged(Me, New vwMultiPrintStudentBillMergeRowChangeEvent(CType(e.Row,vwMultiPrintStudentBillMergeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent vwMultiPrintStudentBillMergeRowChanging(Me, New vwMultiPrintStudentBillMergeRowChangeEvent(CType(e.Row,vwMultiPrintStudentBillMergeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent vwMultiPrintStudentBillMergeRowDeleted(Me, New vwMultiPrintStudentBillMergeRowChangeEvent(CType(e.Row,vwMultiPrintStudentBillMergeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent vwMultiPrintStudentBillMergeRowDeleting(Me, New vwMultiPrintStudentBillMergeRowChangeEvent(CType(e.Row,vwMultiPrintStudentBillMergeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovevwMultiPrintStudentBillMergeRow(ByVal row As vwMultiPrintStudentBillMergeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As GarreraDataSet = New GarreraDataSet()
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
            attribute2.FixedValue = "vwMultiPrintStudentBillMergeDataTable"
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
    Partial Public Class vwMultiPrintStudentBillMergeRow
        Inherits Global.System.Data.DataRow
        
    End Class
    
End Class
