' Builds and sends the SQL Server schema statements that bring a school database up to date: three
' fee-bill views, a continuous-assessment view, several finance and vehicle tables, and column
' changes on the student tables. Each method assembles one T-SQL string at a time and passes it to
' ExecuteSQLStmt, so each call is its own batch. Views are rebuilt by dropping any existing copy
' and then creating a fresh one. Tables are created only when absent and are not altered here.
' Each step checks the catalog first, so running the set again against an updated database leaves
' its schema as it was.
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the view whose TotalBill is the fee total net of credits: Col1 through Col30
    ''' summed, minus Credit1Amount through Credit8Amount, with each NULL counted as zero. Worked
    ''' example: Col1 = 500, Col3 = 200, all other fee columns NULL, Credit1Amount = 100 and the
    ''' other credits NULL gives 500 + 0 + 200 + ... - 100 = 600. ArrearCreditAmt is returned as a
    ''' column but does not enter the total.
    ''' </summary>
    Private Sub vwTotalStudentBillPlusScholarship()
        Dim sql As String
        ' The drop is sent as a separate statement because SQL Server requires CREATE VIEW to be
        ' the first statement in its batch, so folding the drop and the create into one string
        ' would fail.
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalStudentBillPlusScholarship]')) DROP VIEW [dbo].[vwTotalStudentBillPlusScholarship]"
        ' Must run before the create; otherwise the create fails with an object-already-exists
        ' error once the view has been built on an earlier run.
        ExecuteSQLStmt(sql)
        ' Each CASE turns a NULL fee into 0 before adding, because in SQL arithmetic a single NULL
        ' operand would make the whole sum NULL. The pieces rely on a space at the end or start of
        ' each fragment so that keywords such as NULL and THEN do not run together when the
        ' strings are joined.
        sql = "CREATE VIEW [dbo].[vwTotalStudentBillPlusScholarship] AS " &
"SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + CASE WHEN Col3 IS NOT NULL " &
            "THEN Col3 ELSE 0 END + CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + CASE " &
            "WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END + CASE WHEN Col7 IS NOT NULL THEN Col7 ELSE 0 END + CASE WHEN Col8 IS NOT NULL THEN Col8 " &
            "ELSE 0 END + CASE WHEN Col9 IS NOT NULL THEN Col9 ELSE 0 END + CASE WHEN Col10 IS NOT NULL THEN Col10 ELSE 0 END + CASE WHEN Col11 " &
            "IS NOT NULL THEN Col11 ELSE 0 END + CASE WHEN Col12 IS NOT NULL THEN Col12 ELSE 0 END + CASE WHEN Col13 IS NOT NULL THEN Col13 ELSE " &
            "0 END + CASE WHEN Col14 IS NOT NULL THEN Col14 ELSE 0 END + CASE WHEN Col15 IS NOT NULL THEN Col15 ELSE 0 END + CASE WHEN Col16 IS " &
            "NOT NULL THEN Col16 ELSE 0 END + CASE WHEN Col17 IS NOT NULL THEN Col17 ELSE 0 END + CASE WHEN Col18 IS NOT NULL THEN Col18 ELSE 0 END " &
            "+ CASE WHEN Col19 IS NOT NULL THEN Col19 ELSE 0 END + CASE WHEN Col20 IS NOT NULL THEN Col20 ELSE 0 END + CASE WHEN Col21 IS NOT NULL " &
            "THEN Col21 ELSE 0 END + CASE WHEN Col22 IS NOT NULL THEN Col22 ELSE 0 END + CASE WHEN Col23 IS NOT NULL THEN Col23 ELSE 0 END + CASE " &
            "WHEN Col24 IS NOT NULL THEN Col24 ELSE 0 END + CASE WHEN Col25 IS NOT NULL THEN Col25 ELSE 0 END + CASE WHEN Col26 IS NOT NULL THEN Col26 ELSE 0 END + CASE WHEN Col27 IS NOT NULL " &
            "THEN Col27 ELSE 0 END + CASE WHEN Col28 IS NOT NULL THEN Col28 ELSE 0 END + CASE WHEN Col29 IS NOT NULL " &
            "THEN Col29 ELSE 0 END + CASE WHEN Col30 IS NOT NULL THEN Col30 ELSE 0 END - CASE WHEN Credit1Amount IS NOT NULL "
        ' Continues the same statement: the previous string ends mid-expression on "Credit1Amount
        ' IS NOT NULL" and this piece supplies its THEN, then subtracts the remaining credit
        ' amounts. The inner joins drop any bill whose StudentID has no matching Student row, or
        ' whose student's class has no class row, so such bills never appear in the view.
        sql = sql & " THEN Credit1Amount ELSE 0 END - CASE WHEN Credit2Amount IS NOT NULL THEN Credit2Amount ELSE 0 END - CASE WHEN Credit3Amount IS NOT NULL " &
            " THEN Credit3Amount ELSE 0 END - CASE WHEN Credit4Amount IS NOT NULL THEN Credit4Amount ELSE 0 END - CASE WHEN Credit5Amount IS NOT NULL " &
            " THEN Credit5Amount ELSE 0 END - CASE WHEN Credit6Amount IS NOT NULL THEN Credit6Amount ELSE 0 END - CASE WHEN Credit7Amount IS NOT NULL " &
            " THEN Credit7Amount ELSE 0 END - CASE WHEN Credit8Amount IS NOT NULL THEN Credit8Amount ELSE 0 END AS TotalBill, dbo.tblStudentBill.Term, dbo.tblStudentBill.AcademicYear, dbo.tblStudentBill.StudentID, " &
        "dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname, dbo.class.classname, dbo.tblStudentBill.ID, dbo.class.classID, dbo.tblStudentBill.ColName1, dbo.tblStudentBill.Col1, " &
        "dbo.tblStudentBill.ColName2, dbo.tblStudentBill.Col2, dbo.tblStudentBill.ColName3, dbo.tblStudentBill.Col3, dbo.tblStudentBill.ColName4, " &
        "dbo.tblStudentBill.Col4, dbo.tblStudentBill.ColName5, dbo.tblStudentBill.Col5, dbo.tblStudentBill.ColName6, dbo.tblStudentBill.Col6, " &
        "dbo.tblStudentBill.ColName7, dbo.tblStudentBill.Col7, dbo.tblStudentBill.ColName8, dbo.tblStudentBill.Col8, dbo.tblStudentBill.ColName9, " &
        "dbo.tblStudentBill.Col9, dbo.tblStudentBill.ColName10, dbo.tblStudentBill.Col10, dbo.tblStudentBill.ColName11, dbo.tblStudentBill.Col11, " &
        "dbo.tblStudentBill.ColName12, dbo.tblStudentBill.Col12, dbo.tblStudentBill.ColName13, dbo.tblStudentBill.Col13, dbo.tblStudentBill.ColName14, " &
        "dbo.tblStudentBill.Col14, dbo.tblStudentBill.ColName15, dbo.tblStudentBill.Col15, dbo.tblStudentBill.ColName16, dbo.tblStudentBill.Col16, " &
        "dbo.tblStudentBill.ColName17, dbo.tblStudentBill.Col17, dbo.tblStudentBill.ColName18, dbo.tblStudentBill.Col18, dbo.tblStudentBill.ColName19, " &
        "dbo.tblStudentBill.Col19, dbo.tblStudentBill.ColName20, dbo.tblStudentBill.Col20, dbo.tblStudentBill.ColName21, dbo.tblStudentBill.Col21, " &
        "dbo.tblStudentBill.ColName22, dbo.tblStudentBill.Col22, dbo.tblStudentBill.ColName23, dbo.tblStudentBill.Col23, dbo.tblStudentBill.ColName24, " &
        "dbo.tblStudentBill.Col24, dbo.tblStudentBill.ColName25, dbo.tblStudentBill.Col25, dbo.tblStudentBill.ColName26, dbo.tblStudentBill.Col26, " &
        "dbo.tblStudentBill.ColName27, dbo.tblStudentBill.Col27, dbo.tblStudentBill.ColName28, dbo.tblStudentBill.Col28, dbo.tblStudentBill.ColName29, " &
        "dbo.tblStudentBill.Col29, dbo.tblStudentBill.ColName30, dbo.tblStudentBill.Col30, dbo.tblStudentBill.BillDate, " &
        "dbo.tblStudentBill.AmountPaid, dbo.tblStudentBill.EnteredBy, dbo.tblStudentBill.Credit1, dbo.tblStudentBill.Credit2, dbo.tblStudentBill.Credit3, " &
            "dbo.tblStudentBill.Credit4, dbo.tblStudentBill.Credit5, dbo.tblStudentBill.Credit6, dbo.tblStudentBill.Credit7, dbo.tblStudentBill.Credit8, " &
"dbo.tblStudentBill.Credit1Amount, dbo.tblStudentBill.Credit2Amount, dbo.tblStudentBill.Credit3Amount, dbo.tblStudentBill.Credit4Amount, " &
"dbo.tblStudentBill.Credit5Amount, dbo.tblStudentBill.Credit6Amount, dbo.tblStudentBill.Credit7Amount, dbo.tblStudentBill.Credit8Amount," &
"dbo.tblStudentBill.ArrearCredit,dbo.tblStudentBill.ArrearCreditAmt, dbo.tblStudentBill.BillMonth FROM " &
        "dbo.tblStudentBill INNER JOIN dbo.Student ON dbo.tblStudentBill.StudentID = dbo.Student.student_ID INNER JOIN " &
        " dbo.class ON dbo.Student.class = dbo.class.classID"
        ' Creates the view in its own batch; it succeeds only because the drop above removed any
        ' previous version.
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Same shape as the scholarship view, but TotalBill is the gross fee sum of Col1 through Col30
    ''' with NULLs as zero, and the credits are returned as columns without being subtracted. With
    ''' Col1 = 500, Col3 = 200 and Credit1Amount = 100, TotalBill here is 700 rather than 600. Both
    ''' views select the same other columns, so a caller can switch between them without changing
    ''' column names.
    ''' </summary>
    Private Sub vwTotalStudentBill()
        Dim sql As String
        ' Dropped in its own call for the same batch rule that applies to CREATE VIEW.
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalStudentBill]')) DROP VIEW [dbo].[vwTotalStudentBill]"
        ExecuteSQLStmt(sql)
        ' Uses the same inner joins as the scholarship view, so a bill whose student or class
        ' finds no match is again left out.
        sql = "CREATE VIEW [dbo].[vwTotalStudentBill] AS " &
"SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + CASE WHEN Col3 IS NOT NULL " &
        "THEN Col3 ELSE 0 END + CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + CASE " &
        "WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END + CASE WHEN Col7 IS NOT NULL THEN Col7 ELSE 0 END + CASE WHEN Col8 IS NOT NULL THEN Col8 " &
        "ELSE 0 END + CASE WHEN Col9 IS NOT NULL THEN Col9 ELSE 0 END + CASE WHEN Col10 IS NOT NULL THEN Col10 ELSE 0 END + CASE WHEN Col11 " &
        "IS NOT NULL THEN Col11 ELSE 0 END + CASE WHEN Col12 IS NOT NULL THEN Col12 ELSE 0 END + CASE WHEN Col13 IS NOT NULL THEN Col13 ELSE " &
        "0 END + CASE WHEN Col14 IS NOT NULL THEN Col14 ELSE 0 END + CASE WHEN Col15 IS NOT NULL THEN Col15 ELSE 0 END + CASE WHEN Col16 IS " &
        "NOT NULL THEN Col16 ELSE 0 END + CASE WHEN Col17 IS NOT NULL THEN Col17 ELSE 0 END + CASE WHEN Col18 IS NOT NULL THEN Col18 ELSE 0 END " &
        "+ CASE WHEN Col19 IS NOT NULL THEN Col19 ELSE 0 END + CASE WHEN Col20 IS NOT NULL THEN Col20 ELSE 0 END + CASE WHEN Col21 IS NOT NULL " &
        "THEN Col21 ELSE 0 END + CASE WHEN Col22 IS NOT NULL THEN Col22 ELSE 0 END + CASE WHEN Col23 IS NOT NULL THEN Col23 ELSE 0 END + CASE " &
        "WHEN Col24 IS NOT NULL THEN Col24 ELSE 0 END + CASE WHEN Col25 IS NOT NULL THEN Col25 ELSE 0 END + CASE WHEN Col26 IS NOT NULL THEN Col26 ELSE 0 END + CASE WHEN Col27 IS NOT NULL " &
        "THEN Col27 ELSE 0 END + CASE WHEN Col28 IS NOT NULL THEN Col28 ELSE 0 END + CASE WHEN Col29 IS NOT NULL " &
        "THEN Col29 ELSE 0 END + CASE WHEN Col30 IS NOT NULL THEN Col30 ELSE 0 END AS TotalBill, dbo.tblStudentBill.Term, dbo.tblStudentBill.AcademicYear, dbo.tblStudentBill.StudentID, " &
        "dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname, dbo.class.classname, dbo.tblStudentBill.ID, dbo.class.classID, dbo.tblStudentBill.ColName1, dbo.tblStudentBill.Col1, " &
        "dbo.tblStudentBill.ColName2, dbo.tblStudentBill.Col2, dbo.tblStudentBill.ColName3, dbo.tblStudentBill.Col3, dbo.tblStudentBill.ColName4, " &
        "dbo.tblStudentBill.Col4, dbo.tblStudentBill.ColName5, dbo.tblStudentBill.Col5, dbo.tblStudentBill.ColName6, dbo.tblStudentBill.Col6, " &
        "dbo.tblStudentBill.ColName7, dbo.tblStudentBill.Col7, dbo.tblStudentBill.ColName8, dbo.tblStudentBill.Col8, dbo.tblStudentBill.ColName9, " &
        "dbo.tblStudentBill.Col9, dbo.tblStudentBill.ColName10, dbo.tblStudentBill.Col10, dbo.tblStudentBill.ColName11, dbo.tblStudentBill.Col11, " &
        "dbo.tblStudentBill.ColName12, dbo.tblStudentBill.Col12, dbo.tblStudentBill.ColName13, dbo.tblStudentBill.Col13, dbo.tblStudentBill.ColName14, " &
        "dbo.tblStudentBill.Col14, dbo.tblStudentBill.ColName15, dbo.tblStudentBill.Col15, dbo.tblStudentBill.ColName16, dbo.tblStudentBill.Col16, " &
        "dbo.tblStudentBill.ColName17, dbo.tblStudentBill.Col17, dbo.tblStudentBill.ColName18, dbo.tblStudentBill.Col18, dbo.tblStudentBill.ColName19, " &
        "dbo.tblStudentBill.Col19, dbo.tblStudentBill.ColName20, dbo.tblStudentBill.Col20, dbo.tblStudentBill.ColName21, dbo.tblStudentBill.Col21, " &
        "dbo.tblStudentBill.ColName22, dbo.tblStudentBill.Col22, dbo.tblStudentBill.ColName23, dbo.tblStudentBill.Col23, dbo.tblStudentBill.ColName24, " &
        "dbo.tblStudentBill.Col24, dbo.tblStudentBill.ColName25, dbo.tblStudentBill.Col25, dbo.tblStudentBill.ColName26, dbo.tblStudentBill.Col26, " &
        "dbo.tblStudentBill.ColName27, dbo.tblStudentBill.Col27, dbo.tblStudentBill.ColName28, dbo.tblStudentBill.Col28, dbo.tblStudentBill.ColName29, " &
        "dbo.tblStudentBill.Col29, dbo.tblStudentBill.ColName30, dbo.tblStudentBill.Col30, dbo.tblStudentBill.BillDate, " &
        "dbo.tblStudentBill.AmountPaid, dbo.tblStudentBill.EnteredBy, dbo.tblStudentBill.Credit1, dbo.tblStudentBill.Credit2, dbo.tblStudentBill.Credit3, " &
            "dbo.tblStudentBill.Credit4, dbo.tblStudentBill.Credit5, dbo.tblStudentBill.Credit6, dbo.tblStudentBill.Credit7, dbo.tblStudentBill.Credit8, " &
"dbo.tblStudentBill.Credit1Amount, dbo.tblStudentBill.Credit2Amount, dbo.tblStudentBill.Credit3Amount, dbo.tblStudentBill.Credit4Amount, " &
"dbo.tblStudentBill.Credit5Amount, dbo.tblStudentBill.Credit6Amount, dbo.tblStudentBill.Credit7Amount, dbo.tblStudentBill.Credit8Amount," &
"dbo.tblStudentBill.ArrearCredit,dbo.tblStudentBill.ArrearCreditAmt, dbo.tblStudentBill.BillMonth FROM " &
        "dbo.tblStudentBill INNER JOIN dbo.Student ON dbo.tblStudentBill.StudentID = dbo.Student.student_ID INNER JOIN " &
        " dbo.class ON dbo.Student.class = dbo.class.classID"
        ' Sent after the drop so the name is free when the view is created.
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Rebuilds a third bill view with the gross TotalBill formula of vwTotalStudentBill. It also
    ''' returns the FeeCode columns numbered 1 through 29 alongside the fee names and amounts, and
    ''' leaves out ArrearCredit and ArrearCreditAmt. Col30 still counts toward TotalBill, and
    ''' ColName30 and Col30 are returned after the fee codes.
    ''' </summary>
    Private Sub vwTotalStudentMonthlyBill()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalStudentMonthlyBill]')) DROP VIEW [dbo].[vwTotalStudentMonthlyBill]"
        ExecuteSQLStmt(sql)
        ' Column names in a view's select list must be unique, so a column added here that repeats
        ' an existing name would need an alias, as vwStudentCA does with Expr1.
        sql = "CREATE VIEW [dbo].[vwTotalStudentMonthlyBill] AS " &
    "SELECT     CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + CASE WHEN Col3 IS NOT NULL " &
    " THEN Col3 ELSE 0 END + CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + CASE " &
    "WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END + CASE WHEN Col7 IS NOT NULL THEN Col7 ELSE 0 END + CASE WHEN Col8 IS NOT NULL THEN Col8 " &
    "ELSE 0 END + CASE WHEN Col9 IS NOT NULL THEN Col9 ELSE 0 END + CASE WHEN Col10 IS NOT NULL THEN Col10 ELSE 0 END + CASE WHEN Col11 " &
    "IS NOT NULL THEN Col11 ELSE 0 END + CASE WHEN Col12 IS NOT NULL THEN Col12 ELSE 0 END + CASE WHEN Col13 IS NOT NULL THEN Col13 ELSE " &
    "0 END + CASE WHEN Col14 IS NOT NULL THEN Col14 ELSE 0 END + CASE WHEN Col15 IS NOT NULL THEN Col15 ELSE 0 END + CASE WHEN Col16 IS " &
    "NOT NULL THEN Col16 ELSE 0 END + CASE WHEN Col17 IS NOT NULL THEN Col17 ELSE 0 END + CASE WHEN Col18 IS NOT NULL THEN Col18 ELSE 0 END " &
    "+ CASE WHEN Col19 IS NOT NULL THEN Col19 ELSE 0 END + CASE WHEN Col20 IS NOT NULL THEN Col20 ELSE 0 END + CASE WHEN Col21 IS NOT NULL " &
    "THEN Col21 ELSE 0 END + CASE WHEN Col22 IS NOT NULL THEN Col22 ELSE 0 END + CASE WHEN Col23 IS NOT NULL THEN Col23 ELSE 0 END + CASE " &
    "WHEN Col24 IS NOT NULL THEN Col24 ELSE 0 END + CASE WHEN Col25 IS NOT NULL THEN Col25 ELSE 0 END + CASE WHEN Col26 IS NOT NULL THEN Col26 ELSE 0 END + CASE WHEN Col27 IS NOT NULL " &
    "THEN Col27 ELSE 0 END + CASE WHEN Col28 IS NOT NULL THEN Col28 ELSE 0 END + CASE WHEN Col29 IS NOT NULL " &
    "THEN Col29 ELSE 0 END + CASE WHEN Col30 IS NOT NULL THEN Col30 ELSE 0 END AS TotalBill, dbo.tblStudentBill.Term, dbo.tblStudentBill.AcademicYear, dbo.tblStudentBill.StudentID, " &
    "dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname, dbo.class.classname, dbo.tblStudentBill.ID, dbo.class.classID, dbo.tblStudentBill.ColName1, dbo.tblStudentBill.Col1, " &
    "dbo.tblStudentBill.ColName2, dbo.tblStudentBill.Col2, dbo.tblStudentBill.ColName3, dbo.tblStudentBill.Col3, dbo.tblStudentBill.ColName4, " &
    "dbo.tblStudentBill.Col4, dbo.tblStudentBill.ColName5, dbo.tblStudentBill.Col5, dbo.tblStudentBill.ColName6, dbo.tblStudentBill.Col6, " &
    "dbo.tblStudentBill.ColName7, dbo.tblStudentBill.Col7, dbo.tblStudentBill.ColName8, dbo.tblStudentBill.Col8, dbo.tblStudentBill.ColName9, " &
    "dbo.tblStudentBill.Col9, dbo.tblStudentBill.ColName10, dbo.tblStudentBill.Col10, dbo.tblStudentBill.ColName11, dbo.tblStudentBill.Col11, " &
    "dbo.tblStudentBill.ColName12, dbo.tblStudentBill.Col12, dbo.tblStudentBill.ColName13, dbo.tblStudentBill.Col13, dbo.tblStudentBill.ColName14, " &
    "dbo.tblStudentBill.Col14, dbo.tblStudentBill.ColName15, dbo.tblStudentBill.Col15, dbo.tblStudentBill.ColName16, dbo.tblStudentBill.Col16, " &
    "dbo.tblStudentBill.ColName17, dbo.tblStudentBill.Col17, dbo.tblStudentBill.ColName18, dbo.tblStudentBill.Col18, dbo.tblStudentBill.ColName19, " &
    "dbo.tblStudentBill.Col19, dbo.tblStudentBill.ColName20, dbo.tblStudentBill.Col20, dbo.tblStudentBill.ColName21, dbo.tblStudentBill.Col21, " &
    "dbo.tblStudentBill.ColName22, dbo.tblStudentBill.Col22, dbo.tblStudentBill.ColName23, dbo.tblStudentBill.Col23, dbo.tblStudentBill.ColName24, " &
    "dbo.tblStudentBill.Col24, dbo.tblStudentBill.ColName25, dbo.tblStudentBill.Col25, dbo.tblStudentBill.ColName26, dbo.tblStudentBill.Col26, " &
    "dbo.tblStudentBill.ColName27, dbo.tblStudentBill.Col27, dbo.tblStudentBill.ColName28, dbo.tblStudentBill.Col28, dbo.tblStudentBill.ColName29, " &
    "dbo.tblStudentBill.Col29, dbo.tblStudentBill.FeeCode1, dbo.tblStudentBill.FeeCode2, dbo.tblStudentBill.FeeCode3, " &
"dbo.tblStudentBill.FeeCode4, dbo.tblStudentBill.FeeCode5, dbo.tblStudentBill.FeeCode6, dbo.tblStudentBill.FeeCode7, dbo.tblStudentBill.FeeCode8, " &
"dbo.tblStudentBill.FeeCode9, dbo.tblStudentBill.FeeCode10, dbo.tblStudentBill.FeeCode11, " &
"dbo.tblStudentBill.FeeCode12, dbo.tblStudentBill.FeeCode13, dbo.tblStudentBill.FeeCode14, dbo.tblStudentBill.FeeCode15, dbo.tblStudentBill.FeeCode16, " &
"dbo.tblStudentBill.FeeCode17, dbo.tblStudentBill.FeeCode18, dbo.tblStudentBill.FeeCode19, " &
"dbo.tblStudentBill.FeeCode20, dbo.tblStudentBill.FeeCode21, dbo.tblStudentBill.FeeCode22, dbo.tblStudentBill.FeeCode23, " &
"dbo.tblStudentBill.FeeCode24, dbo.tblStudentBill.FeeCode25, dbo.tblStudentBill.FeeCode26, " &
"dbo.tblStudentBill.FeeCode27, dbo.tblStudentBill.FeeCode28,dbo.tblStudentBill.FeeCode29, dbo.tblStudentBill.ColName30, " &
"dbo.tblStudentBill.Col30, dbo.tblStudentBill.BillDate, " &
"dbo.tblStudentBill.AmountPaid, dbo.tblStudentBill.EnteredBy, dbo.tblStudentBill.Credit1, dbo.tblStudentBill.Credit2, dbo.tblStudentBill.Credit3, " &
            "dbo.tblStudentBill.Credit4, dbo.tblStudentBill.Credit5, dbo.tblStudentBill.Credit6, dbo.tblStudentBill.Credit7, dbo.tblStudentBill.Credit8, " &
"dbo.tblStudentBill.Credit1Amount, dbo.tblStudentBill.Credit2Amount, dbo.tblStudentBill.Credit3Amount, dbo.tblStudentBill.Credit4Amount, " &
"dbo.tblStudentBill.Credit5Amount, dbo.tblStudentBill.Credit6Amount, dbo.tblStudentBill.Credit7Amount, dbo.tblStudentBill.Credit8Amount, dbo.tblStudentBill.BillMonth FROM " &
        "dbo.tblStudentBill INNER JOIN dbo.Student ON dbo.tblStudentBill.StudentID = dbo.Student.student_ID INNER JOIN " &
    "dbo.class ON dbo.Student.class = dbo.class.classID"

        ' Runs as its own batch, following the drop sent above.
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Creates the other-income table only when no user table (type U) of that name exists. An
    ''' existing table keeps its old columns, so changing the column list here does not alter
    ''' databases that already have the table.
    ''' </summary>
    Private Sub tblOtherIncome()
        Dim sql As String

        ' FeeAmt is decimal(18, 2), so amounts keep two decimal places; 12.345 is stored as 12.35.
        ' The table has no key or identity column, so identical rows can be inserted more than
        ' once. AcademicYear is at most nine characters wide.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblOtherIncome]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblOtherIncome](" &
         "[FeeAmt] [decimal](18, 2) NULL," &
         "[PaidDate] [datetime] NULL," &
         "[narration] [varchar](400) NULL," &
         "[PostedBy] [varchar](50) NULL," &
        "[Term] [varchar](15) NULL," &
        "[incomecategory] [int] NULL," &
         "[AcademicYear] [varchar](9) NULL) ON [PRIMARY]" &
         "End"
        ' The whole CREATE sits inside the IF block, so when the table is already there this call
        ' changes nothing.
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Creates the income-category lookup table once. Its ID is an identity that starts at 1 and
    ''' rises by 1 with each insert, so the database assigns the value rather than the caller.
    ''' </summary>
    Private Sub tblIncomeType()
        Dim sql As String
        ' Active is a three-character text field rather than a bit, so the table accepts any
        ' string up to three characters there.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblIncomeType]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblIncomeType] (" &
         "[ID] int IDENTITY(1, 1) NOT NULL," &
        "[CategoryName] varchar(50) NULL," &
        "[Active] varchar(3) NULL" &
        ")ON [PRIMARY] " &
        "End"
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Creates the expenditure print table once, only when it is missing.
    ''' </summary>
    Private Sub tblPrintExpenditure()
        Dim sql As String
        ' Every column, including Expenditure_Date, Amount and Chequeamt, is varchar, so values
        ' are stored as text. Sorting compares characters, which puts "100" before "20", and sums
        ' or date ranges need a CAST or CONVERT in the query.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblPrintExpenditure]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblPrintExpenditure](" &
        "[Expenditure_Date] [varchar](50) NULL," &
        "[Amount] [varchar](50) NULL," &
        "[Narration] [varchar](200) NULL," &
        "[Voucher] [varchar](50) NULL," &
        "[paymentmode] [varchar](50) NULL," &
        "[Chequeno] [varchar](50) NULL," &
        "[Chequeamt] [varchar](50) NULL" &
        ") ON [PRIMARY] " &
        "End"
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Has no access modifier, so as a Sub in a class it is Public, unlike the other view builders
    ''' here. It rebuilds vwStudentCA with the same drop-then-create pair of batches.
    ''' </summary>
    Sub vwStudentCA()
        Dim sql As String

        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwStudentCA]')) DROP VIEW [dbo].[vwStudentCA]"
        ExecuteSQLStmt(sql)
        ' Joins each assessment row to its student, subject and class with inner joins, so a row
        ' whose Student_ID, Subject or Class finds no match is left out of the view. Both
        ' Student.student_ID and continuousassessment.Student_ID are selected, so the second one
        ' carries the alias Expr1, because a view cannot have two columns with the same name.
        sql = "CREATE VIEW [dbo].[vwStudentCA] AS " &
            "SELECT dbo.continuousassessment.house," &
            "dbo.continuousassessment.programme," &
            "dbo.continuousassessment.subjecttype," &
            "dbo.continuousassessment.averagescore," &
            "dbo.continuousassessment.FullName," &
            "dbo.continuousassessment.AcademicYear, " &
            "dbo.continuousassessment.Term, " &
            "dbo.continuousassessment.Class, " &
            "dbo.continuousassessment.Remark, " &
            "dbo.continuousassessment.Totalclassscore," &
            "dbo.continuousassessment.pro_home_subtotal, " &
            "dbo.continuousassessment.project_homework4, " &
            "dbo.continuousassessment.project_homework3, " &
            "dbo.continuousassessment.project_homework2, " &
            "dbo.continuousassessment.classtest_subtotal, " &
            "dbo.continuousassessment.project_homework1, " &
            "dbo.continuousassessment.classtest3, " &
            "dbo.continuousassessment.classtest2, " &
            "dbo.continuousassessment.classtest1, " &
            "dbo.continuousassessment.cae_subtotal, " &
            "dbo.continuousassessment.cae4, " &
            "dbo.continuousassessment.cae3, " &
            "dbo.continuousassessment.cae2, " &
            "dbo.continuousassessment.cae1, " &
            "dbo.continuousassessment.ID, " &
            "dbo.continuousassessment.endoftermscore, " &
            "dbo.Student.firstname, " &
            "dbo.Student.middlenames, " &
            "dbo.Student.lastname, " &
            "dbo.continuousassessment.overalltotalpercentage, " &
            "dbo.continuousassessment.endoftermscorepercentage, " &
            "dbo.continuousassessment.TotalClassScorePercentage, " &
            "dbo.continuousassessment.positions, " &
            "dbo.Student.educationlevel, " &
            "dbo.subject.subjectname, " &
            "dbo.subject.category, " &
            "dbo.continuousassessment.Subject, " &
            "dbo.Student.student_ID, " &
            "dbo.subject.subjectID, " &
            "dbo.class.classname, " &
            "dbo.continuousassessment.Program, " &
            "dbo.continuousassessment.classposition," &
            "dbo.continuousassessment.Student_ID AS Expr1 " &
            "FROM dbo.continuousassessment " &
            "INNER JOIN dbo.Student ON dbo.continuousassessment.Student_ID = dbo.Student.student_ID " &
            "INNER JOIN dbo.subject ON dbo.continuousassessment.Subject = dbo.subject.subjectID " &
            "INNER JOIN dbo.class ON dbo.continuousassessment.Class = dbo.class.classID"
        ' Sent as a separate batch so that CREATE VIEW comes first, after the drop above has
        ' cleared the name.
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Creates the student ledger table once. TransDate is varchar(50), so dates are stored as text
    ''' and compare as characters. Debit, Credit and Balance are decimal(18, 2). Balance is a stored
    ''' column rather than a computed one, so whatever writes a row must supply it.
    ''' </summary>
    Private Sub tblStudentLedger()
        Dim sql As String
        ' ReceiptNo holds at most ten characters; under SQL Server's default settings a longer
        ' value makes the insert fail with a truncation error rather than being cut short.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblstudentledger]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblStudentLedger](" &
        "[StudentID] [varchar](20) NULL," &
         "[StudentName] [varchar](100) NULL," &
        "[TransDate] [varchar](50) NULL," &
        "[ReceiptNo] [varchar](10) NULL," &
        "[Particulars] [varchar](150) NULL," &
        "[Debit] [decimal](18, 2) NULL," &
        "[Credit] [decimal](18, 2) NULL," &
        "[Balance] [decimal](18, 2) NULL) ON [PRIMARY] " &
        "End"
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Runs when the form first loads and only sets the form's appearance; it does not start any
    ''' schema update.
    ''' </summary>
    Private Sub frmUpdateDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The icon comes from the project's embedded resources, so no icon file is needed on disk.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub
    ''' <summary>
    ''' Public, unlike most builders here. Sets AdmissionYear to varchar(10) on Student and
    ''' oldStudents, then adds YearGroup to Student if it is missing. Each statement checks
    ''' sys.columns first, and OBJECT_ID returns NULL for a table that does not exist, so a missing
    ''' table or column is skipped instead of raising an error.
    ''' </summary>
    Public Sub AlterStudent()
        Dim sql As String
        ' Alter Student Table length of AdmissionYear  
        sql = "IF EXISTS(select * from sys.columns  WHERE(Name = N'AdmissionYear') and Object_ID = Object_ID(N'Student')) " &
                "BEGIN " &
                " ALTER TABLE Student ALTER COLUMN AdmissionYear Varchar(10) NULL " &
                " End"
        ' ALTER COLUMN restates the column as NULL, so it becomes nullable even if it was NOT NULL
        ' before. If a stored value is longer than ten characters, the change fails rather than
        ' truncating data.
        ExecuteSQLStmt(sql)
        ' oldStudents gets the same change, so both tables keep the same AdmissionYear definition.
        sql = "IF EXISTS(select * from sys.columns  WHERE(Name = N'AdmissionYear') and Object_ID = Object_ID(N'oldStudents')) " &
                "BEGIN " &
                " ALTER TABLE oldStudents ALTER COLUMN AdmissionYear Varchar(10) NULL " &
                " End"
        ExecuteSQLStmt(sql)
        ' The NOT EXISTS test makes this step repeatable, because ALTER TABLE ADD on a column that
        ' already exists raises an error. The new column is nullable, so existing rows get NULL in
        ' YearGroup.
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'YearGroup') and Object_ID = Object_ID(N'Student')) " &
                "BEGIN " &
                " ALTER TABLE Student ADD YearGroup varchar(10) " &
                " End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Creates the vehicles table once. make is an int with no foreign key declared, so nothing in
    ''' the schema ties it to tblvehiclemake.id. active is three characters of text, and regno holds
    ''' at most fifteen.
    ''' </summary>
    Private Sub tblVehicles()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblVehicles]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblVehicles](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[make] [int] NULL," &
            "[model] [varchar](50) NULL," &
            "[busname] [varchar](150) NULL," &
            "[active] [varchar](3) NULL," &
            "[vin] [varchar](50) NULL," &
            "[capacity] [int] NULL," &
            "[regno] [varchar](15) NULL" &
        ") ON [PRIMARY]" &
        "End"

        ' Skipped by the IF guard when the table already exists, so existing vehicle data is left
        ' untouched.
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Creates the vehicle make lookup table once. id is an identity starting at 1, and make holds
    ''' the name in up to 50 characters.
    ''' </summary>
    Private Sub tblvehiclemake()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblvehiclemake]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblvehiclemake](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[make] [varchar](50) NULL" &
        ") ON [PRIMARY]" &
        "End"

        ' Like the other table builders, this does nothing to an existing table.
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Creates the mileage log once. mileage is an int, and dateentered is a date with no time
    ''' part.
    ''' </summary>
    Private Sub tblMileage()
        Dim sql As String

        ' TEXTIMAGE_ON [PRIMARY] places the text column comments in the primary filegroup. SQL
        ' Server accepts that clause only when the table has a large-value column such as text, so
        ' removing comments would require removing the clause as well.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblMileage]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblMileage](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[make] [int] NULL," &
            "[comments] [text] NULL," &
            "[dateentered] [date] NULL," &
            "[regno] [varchar](15) NULL," &
            "[model] [varchar](30) NULL," &
            "[mileage] [int] NULL" &
    ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]" &
        "End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Creates the maintenance record table once, with cost as decimal(18, 2) and repair details in
    ''' a text column.
    ''' </summary>
    Private Sub tblMaintenance()
        Dim sql As String
        ' The vbTab characters only add whitespace, which SQL Server ignores, so they have no
        ' effect on the table. The TEXTIMAGE_ON clause goes with the text column repdetails, as in
        ' tblMileage.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblMaintenance]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblMaintenance](" &
       vbTab & "[id] [int] IDENTITY(1,1) NOT NULL," &
       vbTab & "[bodytype] [int] NULL," &
       vbTab & "[make] [int] NULL," &
       vbTab & "[repdetails] [text] NULL," &
       vbTab & "[maintdate] [date] NULL," &
       vbTab & "[regno] [varchar](15) NULL," &
       vbTab & "[model] [varchar](30) NULL," &
       vbTab & "[cost] [decimal](18, 2) NULL" &
   ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]" &
        "End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Creates the fuel table once. gallons and cost are both decimal(18, 2), so 12.5 gallons is
    ''' stored as 12.50. comments is a text column, which is why TEXTIMAGE_ON appears in the
    ''' statement.
    ''' </summary>
    Private Sub tblFuelAllocation()
        Dim sql As String
        ' Like the other vehicle tables, it has make, regno and model but declares no primary key
        ' or foreign keys. id is an identity column, so the database assigns rising values on
        ' insert, but it is not declared as a key.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblFuelAllocation]') AND type in (N'U')) " &
         "BEGIN CREATE TABLE [dbo].[tblFuelAllocation](" &
       "[id] [int] IDENTITY(1,1) NOT NULL," &
       "[make] [int] NULL," &
       "[comments] [text] NULL," &
       "[datereceived] [date] NULL," &
       "[regno] [varchar](15) NULL," &
       "[model] [varchar](30) NULL," &
       "[gallons] [decimal](18, 2) NULL," &
       "[cost] [decimal](18, 2) NULL" &
         ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]" &
        "End"

        ExecuteSQLStmt(sql)
    End Sub

End Class
