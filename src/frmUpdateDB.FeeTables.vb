Imports System.Data.SqlClient
Imports DGVPrinterHelper
Imports WebCam_Capture
Imports System.Deployment.Application
Imports GeneralFunctions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Reporting.WinForms
Imports System.Environment
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one row per student bill, with the summed charges as TotalBill and the summed credits
    ''' as totalbursary.
    ''' </summary>
    Sub vwTotalFeeAndBursary()
        ' Col1 to Col30 and Credit1Amount to Credit8Amount are the fixed set summed. A charge or
        ' credit column outside those ranges enters neither total until it is added to the SQL
        ' below.
        Dim Sqlstring As String
        ' OBJECT_ID with the [dbo] prefix looks only in the dbo schema, and sys.views limits the
        ' check to views. A table with this name is therefore never dropped here.
        Sqlstring = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalFeeAndBursary]')) " & _
                    "DROP VIEW [dbo].[vwTotalFeeAndBursary]"
        ' CREATE VIEW fails if the view already exists, so it is dropped first. The view is
        ' missing between the two calls, and stays missing if the CREATE fails.
        Call ExecuteSQLStmt(Sqlstring)


        ' Every CASE turns a NULL column into 0 before adding. In T-SQL, NULL plus a number is
        ' NULL, so without it one empty fee column would blank the whole total. Example: Col1 =
        ' 100, Col2 NULL, Col3 = 50 and the rest NULL gives TotalBill 150, not NULL.
        Sqlstring = "CREATE VIEW [dbo].[vwTotalFeeAndBursary] AS " & _
                    " SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + CASE WHEN Col2 IS NOT NULL " & _
                    " THEN Col2 ELSE 0 END + CASE WHEN Col3 IS NOT NULL THEN Col3 ELSE 0 END + CASE WHEN Col4 IS NOT NULL " & _
                    " THEN Col4 ELSE 0 END + CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + CASE WHEN Col6 IS NOT NULL " & _
                    " THEN Col6 ELSE 0 END + CASE WHEN Col7 IS NOT NULL THEN Col7 ELSE 0 END + CASE WHEN Col8 IS NOT NULL " & _
                    " THEN Col8 ELSE 0 END + CASE WHEN Col9 IS NOT NULL THEN Col9 ELSE 0 END + CASE WHEN Col10 IS NOT NULL " & _
                    " THEN Col10 ELSE 0 END + CASE WHEN Col11 IS NOT NULL THEN Col11 ELSE 0 END + CASE WHEN Col12 IS NOT NULL " & _
                    " THEN Col12 ELSE 0 END + CASE WHEN Col13 IS NOT NULL THEN Col13 ELSE 0 END + CASE WHEN Col14 IS NOT NULL " & _
                    " THEN Col14 ELSE 0 END + CASE WHEN Col15 IS NOT NULL THEN Col15 ELSE 0 END + CASE WHEN Col16 IS NOT NULL " & _
                    " THEN Col16 ELSE 0 END + CASE WHEN Col17 IS NOT NULL THEN Col17 ELSE 0 END + CASE WHEN Col18 IS NOT NULL " & _
                    " THEN Col18 ELSE 0 END + CASE WHEN Col19 IS NOT NULL THEN Col19 ELSE 0 END + CASE WHEN Col20 IS NOT NULL " & _
                    " THEN Col20 ELSE 0 END + CASE WHEN Col21 IS NOT NULL THEN Col21 ELSE 0 END + CASE WHEN Col22 IS NOT NULL " & _
                    " THEN Col22 ELSE 0 END + CASE WHEN Col23 IS NOT NULL THEN Col23 ELSE 0 END + CASE WHEN Col24 IS NOT NULL " & _
                    " THEN Col24 ELSE 0 END + CASE WHEN Col25 IS NOT NULL THEN Col25 ELSE 0 END + CASE WHEN Col26 IS NOT NULL " & _
                    " THEN Col26 ELSE 0 END + CASE WHEN Col27 IS NOT NULL THEN Col27 ELSE 0 END + CASE WHEN Col28 IS NOT NULL " & _
                    " THEN Col28 ELSE 0 END + CASE WHEN Col29 IS NOT NULL THEN Col29 ELSE 0 END + CASE WHEN Col30 IS NOT NULL " & _
                    " THEN Col30 ELSE 0 END AS TotalBill, CASE WHEN Credit1Amount IS NOT NULL THEN Credit1Amount ELSE 0 END " & _
                    " + CASE WHEN Credit2Amount IS NOT NULL " & _
                    " THEN Credit2Amount ELSE 0 END + CASE WHEN Credit3Amount IS NOT NULL THEN Credit3Amount ELSE 0 END " & _
                    " + CASE WHEN Credit4Amount IS NOT NULL " & _
                    " THEN Credit4Amount ELSE 0 END + CASE WHEN Credit5Amount IS NOT NULL THEN Credit5Amount ELSE 0 END " & _
                    " + CASE WHEN Credit6Amount IS NOT NULL " & _
                    " THEN Credit6Amount ELSE 0 END + CASE WHEN Credit7Amount IS NOT NULL THEN Credit7Amount ELSE 0 END " & _
                    " + CASE WHEN Credit8Amount IS NOT NULL " & _
                    " THEN Credit8Amount ELSE 0 END AS totalbursary, dbo.tblStudentBill.Term, dbo.tblStudentBill.AcademicYear," & _
                    " dbo.tblStudentBill.StudentID, dbo.Student.firstname, " & _
                    " dbo.Student.middlenames," & _
                    " dbo.Student.lastname, dbo.class.classname, dbo.tblStudentBill.ID, dbo.class.classID, dbo.year.enddate, dbo.year.startdate" & _
                    " FROM dbo.tblStudentBill INNER JOIN " & _
                    " dbo.Student ON dbo.tblStudentBill.StudentID = dbo.Student.student_ID INNER JOIN " & _
                    " dbo.class ON dbo.Student.class = dbo.class.classID INNER JOIN " & _
                    " dbo.year ON dbo.tblStudentBill.AcademicYear = dbo.year.academicyear AND dbo.tblStudentBill.Term = dbo.year.term "
        ' Inner joins drop any bill whose student, class or year row is missing, so such a bill
        ' disappears from the view instead of showing with zero. A year row must match both Term
        ' and AcademicYear, and two matching year rows would list the bill twice.
        Call ExecuteSQLStmt(Sqlstring)
    End Sub

    ''' <summary>
    ''' Rebuilds vwTotalArrears as a single-row total of unpaid balances.
    ''' </summary>
    Sub vwTotalArrears()
        ' Reads TotalBill and vwStudentClass, so both must exist when the CREATE below runs.
        Dim Sqlstring As String
        ' The DROP runs only when the view exists, so the first run on a new database passes this
        ' step.
        Sqlstring = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalArrears]')) " & _
                    "DROP VIEW [dbo].[vwTotalArrears]"
        ' The drop and the create are separate statements. If the CREATE below fails, the database
        ' is left without vwTotalArrears until this runs again.
        Call ExecuteSQLStmt(Sqlstring)
        ' Only rows where feedue is greater than the amount paid are summed, so an overpayment
        ' never offsets another student's debt. Example: 500 due with 200 paid adds 300, and 100
        ' due with 150 paid adds nothing. The total is 300, not 250.
        Sqlstring = "CREATE VIEW [dbo].[vwTotalArrears] AS " & _
            " SELECT SUM(dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END) AS " & _
            " Arrears FROM dbo.TotalBill INNER JOIN dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID " & _
            " WHERE (dbo.TotalBill.feedue > CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END)"
        ' With no unpaid rows, SUM over nothing returns NULL, not 0, so readers of Arrears must
        ' handle NULL. Only students present in vwStudentClass count, and a student listed there
        ' twice adds the balance twice.
        Call ExecuteSQLStmt(Sqlstring)
    End Sub

    ''' <summary>
    ''' Rebuilds vwtermpayment as the list of payments together with the student's name and class.
    ''' </summary>
    Sub vwtermpayment()
        Dim Sqlstring As String
        Sqlstring = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwtermpayment]')) " & _
                    "DROP VIEW [dbo].[vwtermpayment]"
        Call ExecuteSQLStmt(Sqlstring)
        ' Unlike the totals views, this one does not treat NULL as 0. A NULL unitprice is passed
        ' through unchanged.
        Sqlstring = "CREATE VIEW [dbo].[vwtermpayment] AS " & _
                    "SELECT dbo.feesPaid.itemname, dbo.feesPaid.unitprice, dbo.feesPaid.PaymentDate, dbo.feesPaid.StudentID, dbo.vwStudentClass.firstname, " & _
                    " dbo.vwStudentClass.middlenames,dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname FROM dbo.feesPaid INNER JOIN " & _
                    " dbo.vwStudentClass ON dbo.feesPaid.StudentID = dbo.vwStudentClass.student_ID"
        ' CREATE VIEW checks the objects it references, so feesPaid and vwStudentClass must
        ' already exist when this runs. Payments whose StudentID has no row in vwStudentClass are
        ' left out.
        Call ExecuteSQLStmt(Sqlstring)
    End Sub

    ''' <summary>
    ''' Rebuilds vwDailyCashRegisterOld, the payment register for students found in OldStudents.
    ''' </summary>
    Private Sub vwDailyCashRegisterOld()
        ' Unlike the three views above, this method is Private, so only code inside frmUpdateDB
        ' can rebuild this view.
        Dim Sqlstring As String


        Sqlstring = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwDailyCashRegisterOld]')) " & _
            "DROP VIEW [dbo].[vwDailyCashRegisterOld]"
        Call ExecuteSQLStmt(Sqlstring)

        ' Fourteen feesPaid columns appear twice, as Expr1 to Expr14 and again under their own
        ' names. The aliases are required because a view's column names must be unique, and both
        ' forms stay available to whatever reads the view.
        Sqlstring = "CREATE VIEW [dbo].[vwDailyCashRegisterOld] AS SELECT " & _
                    "dbo.feesPaid.StudentID AS Expr1, dbo.feesPaid.itemname AS Expr2, " & _
                    "dbo.feesPaid.totalprice AS Expr3, dbo.feesPaid.PaymentDate AS Expr4, dbo.class.classname, " & _
                    "dbo.feesPaid.chequepayment AS Expr5, dbo.feesPaid.cashpayment As Expr6, dbo.feesPaid.ReceiptNo As Expr7, " & _
                    "dbo.feesPaid.chequeamount As Expr8, dbo.feesPaid.unitprice As Expr9, " & _
                    "dbo.feesPaid.chequeno As Expr10, dbo.feesPaid.draftreceiptno As Expr11, " & _
                    "dbo.feesPaid.payinslipamount AS Expr12, dbo.feesPaid.bankdraftamount AS Expr13, dbo.feesPaid.ReceivedBy AS Expr14, dbo.feesPaid.itemname, dbo.feesPaid.unitprice, dbo.feesPaid.quantity," & _
                    " dbo.feesPaid.totalprice, dbo.feesPaid.PaymentDate, dbo.feesPaid.StudentID, dbo.feesPaid.ReceiptNo," & _
                    " dbo.feesPaid.itemcode, dbo.feesPaid.Firstterm, dbo.feesPaid.secondterm, dbo.feesPaid.thirdterm," & _
                    " dbo.feesPaid.paymenttype, dbo.feesPaid.receivedfrom, dbo.feesPaid.academicyear, dbo.feesPaid.cashpayment," & _
                    " dbo.feesPaid.chequepayment, dbo.feesPaid.bankdraft, dbo.feesPaid.payinslip, dbo.feesPaid.chequeamount," & _
                    " dbo.feesPaid.ReceivedBy, dbo.feesPaid.bankdraftamount, dbo.feesPaid.payinslipamount," & _
                    " dbo.feesPaid.draftreceiptno, dbo.feesPaid.chequeno, dbo.feesPaid.Bank, dbo.feesPaid.Branch," & _
                    " dbo.feesPaid.PayInSlipNo, dbo.feesPaid.ID, dbo.OldStudents.FirstName, dbo.OldStudents.Middlenames," & _
                    " dbo.OldStudents.LastName, dbo.OldStudents.Student_ID, dbo.class.classID" & _
                    " FROM dbo.feesPaid INNER JOIN dbo.OldStudents On dbo.feesPaid.StudentID = dbo.OldStudents.Student_ID" & _
                    " INNER JOIN dbo.Class On dbo.OldStudents.Class = dbo.Class.classID"
        ' Only payments whose StudentID is in OldStudents, and whose OldStudents.Class matches a
        ' class row, are returned.
        Call ExecuteSQLStmt(Sqlstring)
    End Sub

    ''' <summary>
    ''' This table also has no key. Balance is a stored column, not worked out from Debit and
    ''' Credit, so it is only as correct as the values written into it.
    ''' </summary>
    Private Sub tblPrintIncomeExpenditure()
        Dim Sqlstring As String
        ' The IF NOT EXISTS guard means an existing table is never touched. Column changes made
        ' here only reach databases where the table does not exist yet. Existing databases keep
        ' their old layout.
        Sqlstring = "If Not EXISTS (Select * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblPrintIncomeExpenditure]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblPrintIncomeExpenditure](" & _
                    "[TransDate] [datetime] NULL," & _
                    "[Particulars] [varchar](250) NULL," & _
                    "[Debit] [decimal](18, 2) NULL," & _
                    "[Credit] [decimal](18, 2) NULL," & _
                    "[Balance] [decimal](18, 2) NULL" & _
                    ") ON [PRIMARY]" & _
                    "End"
        ' Debit and Credit both allow NULL, so a reader summing them needs the same NULL-to-0
        ' handling as vwTotalFeeAndBursary, since 100 plus NULL is NULL.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' The type in (N'U') test, used by every table method here, looks only for a user table. A
    ''' view or other object with the same name passes the test and then makes CREATE TABLE fail.
    ''' </summary>
    Private Sub tblMonthlyFeeReceived()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblMonthlyFeeReceived]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblMonthlyFeeReceived] ( " & _
                    "[id] int IDENTITY(1, 1) NOT NULL, " & _
                    "[feename] varchar(100) NULL, " & _
                    "[feecurrency] varchar(50) NULL, " & _
                    "[AmtDue] decimal(18, 2) NULL, " & _
                    "[AmtPaid] decimal(18, 2) NULL, " & _
                    "[Balance] decimal(18, 2) NULL, " & _
                    "[StudentID] varchar(50) NULL, " & _
                    "[PaymentDate] datetime NULL, " & _
                    "[ReceiptNo] varchar(50) NULL, " & _
                    "[ReceivedBy] varchar(50) NULL, " & _
                    "[Term] varchar(15) NULL, " & _
                    "[BillMonth] varchar(15) NULL, " & _
                    "[AcademicYear] varchar(15) NULL, " & _
                    "[FeeID] int NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' AmtDue, AmtPaid and Balance are separate stored columns: for 200 due and 150 paid, the
        ' 50 balance has to be written by the caller. FeeID is an int with no reference declared
        ' to any fee table.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' Isshow gets 'Yes' when an insert leaves it out. ID is the value frmTransportFeeSetup stores
    ''' as LocationID, and AreaName is the text its area list shows.
    ''' </summary>
    Private Sub tblResidentialArea()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblResidentialArea]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblResidentialArea] (" & _
                    "[ID] int IDENTITY(1, 1) NOT NULL," & _
                    "[AreaName] varchar(150) NULL," & _
                    "[Isshow] varchar(3) NULL  DEFAULT 'Yes'" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' ID is IDENTITY but has no primary key or unique constraint. Duplicate FeeName rows are
    ''' accepted.
    ''' </summary>
    Private Sub tblFeeNames()
        ' Active has no default, so a row inserted without it holds NULL, unlike Isshow in
        ' tblResidentialArea.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblFeeNames]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblFeeNames] ( " & _
                    "[ID] int IDENTITY(1, 1) NOT NULL, " & _
                    "[FeeName] varchar(50) NULL, " & _
                    "[Active] varchar(3) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' This layout matches tblMonthlyFeeReceived but has no FeeID column. Moving rows between the
    ''' two tables must list the columns rather than use SELECT *.
    ''' </summary>
    Private Sub tblHistoryMonthlyFeeReceived()
        ' id is IDENTITY here as well, so rows copied from tblMonthlyFeeReceived get new id values
        ' unless IDENTITY_INSERT is switched on for this table.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblHistoryMonthlyFeeReceived]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblHistoryMonthlyFeeReceived] ( " & _
                    "[id] int IDENTITY(1, 1) NOT NULL, " & _
                    "[feename] varchar(100) NULL, " & _
                    "[feecurrency] varchar(50) NULL, " & _
                    "[AmtDue] decimal(18, 2) NULL, " & _
                    "[AmtPaid] decimal(18, 2) NULL, " & _
                    "[Balance] decimal(18, 2) NULL, " & _
                    "[StudentID] varchar(50) NULL, " & _
                    "[PaymentDate] datetime NULL, " & _
                    "[ReceiptNo] varchar(50) NULL, " & _
                    "[ReceivedBy] varchar(50) NULL, " & _
                    "[Term] varchar(15) NULL, " & _
                    "[BillMonth] varchar(15) NULL, " & _
                    "[AcademicYear] varchar(15) NULL" & _
                    ") ON [PRIMARY]" & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' This table has no ID or key, so the rows have no fixed order. Reads need an ORDER BY if the
    ''' order matters.
    ''' </summary>
    Private Sub tblPrintMonthlyBilPreview()
        ' The table name is spelled with one l in Bil, and queries must use that spelling. Balance
        ' is stored, not worked out from FeeAmount and AmtPaid.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblPrintMonthlyBilPreview]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblPrintMonthlyBilPreview] ( " & _
                    "[FeeName] varchar(50) NULL, " & _
                    "[Currency] varchar(50) NULL, " & _
                    "[FeeAmount] decimal(18, 2) NULL, " & _
                    "[AmtPaid] decimal(18, 2) NULL, " & _
                    "[Balance] decimal(18, 2) NULL, " & _
                    "[TotalPaid] decimal(18, 2) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' The table has no student, term or month column, so rows from different bills can only be
        ' told apart by their content.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' Mon to Fri hold one decimal(18,2) amount per weekday. TotalFee and Balance are stored
    ''' separately and are not recalculated from those amounts.
    ''' </summary>
    Private Sub tblTransportationFee()
        ' Date1 to Date5 are varchar(15) here but datetime in tblFeedingFee, so in this table they
        ' compare and sort as text, not as dates.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                   "FROM sys.objects " & _
                   "WHERE object_id = OBJECT_ID(N'[dbo].[tblTransportationFee]') AND type in (N'U')) " & _
                   "BEGIN " & _
                   "CREATE TABLE [dbo].[tblTransportationFee] (" & _
                   "[ID] int IDENTITY(1, 1) NOT NULL," & _
                   "[StudentID] varchar(50) NULL," & _
                   "[StudentName] varchar(100) NULL," & _
                   "[Term] varchar(50) NULL," & _
                   "[AcademicYear] varchar(15) NULL," & _
                   "[Mon] decimal(18, 2) NULL," & _
                   "[Tue] decimal(18, 2) NULL," & _
                   "[Wed] decimal(18, 2) NULL," & _
                   "[Thur] decimal(18, 2) NULL," & _
                   "[Fri] decimal(18, 2) NULL," & _
                   "[Date1] varchar(15) NULL," & _
                   "[Date2] varchar(15) NULL," & _
                   "[Date3] varchar(15) NULL," & _
                   "[Date4] varchar(15) NULL," & _
                   "[Date5] varchar(15) NULL," & _
                   "[TotalFee] decimal(18, 2) NULL," & _
                   "[AmtPaid] decimal(18, 2) NULL," & _
                   "[EnteredBy] varchar(50) NULL," & _
                   "[WeekName] varchar(50) NULL," & _
                   "[Balance] decimal(18, 2) NULL," & _
                   "[WeekID] int NULL" & _
                   ") ON [PRIMARY] " & _
                   "End"
        ' WeekID is int here, matching tblTransportationFeeSetupBK.WeekID, so joining the two on
        ' WeekID needs no conversion.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' This table has no ID column and no key, so nothing stops identical rows from being stored.
    ''' </summary>
    Private Sub tblTransportationFeeSetupBK()
        ' frmTransportFeeSetup keeps this table to one row per Term, AcademicYear, WeekID and
        ' LocationID by deleting before each insert. It never writes ClassID or ClassName, so rows
        ' saved there leave both NULL.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblTransportationFeeSetupBK]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblTransportationFeeSetupBK] (" & _
                    "[Term] varchar(15) NULL," & _
                    "[AcademicYear] varchar(15) NULL," & _
                    "[Amt] decimal(18, 2) NULL," & _
                    "[WeekName] varchar(600) NULL," & _
                    "[ClassID] int NULL," & _
                    "[ClassName] varchar(1000) NULL," & _
                    "[WeekID] int NULL," & _
                    "[LocationID] int NULL," & _
                    "[LocationName] varchar(1000) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' ClassID, WeekID and LocationID are varchar here but int in tblTransportationFeeSetupBK.
    ''' Copying rows from this table into BK fails for any value that does not convert to an
    ''' integer.
    ''' </summary>
    Private Sub tblTransportationFeeSetup()
        ' Unlike the BK table, this one has an IDENTITY ID. LocationName uses the text type, which
        ' SQL Server does not allow in = comparisons or ORDER BY without first converting it to
        ' varchar.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblTransportationFeeSetup]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblTransportationFeeSetup] (" & _
                    "[Term] varchar(15) NULL," & _
                    "[AcademicYear] varchar(15) NULL," & _
                    "[Amt] decimal(18, 2) NULL," & _
                    "[WeekName] varchar(600) NULL," & _
                    "[ClassID] varchar(200) NULL," & _
                    "[ClassName] varchar(1000) NULL," & _
                    "[ID] int IDENTITY(1, 1) NOT NULL," & _
                    "[WeekID] varchar(200) NULL," & _
                    "[LocationID] varchar(400) NULL," & _
                    "[LocationName] text NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' No ID or key. AcademicYear is varchar(9) and StudentID varchar(20), narrower than the
    ''' varchar(15) and varchar(50) in tblTransportationFee, so longer values that fit there fail
    ''' here.
    ''' </summary>
    Private Sub tblTransportationFeePaid()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblTransportationFeePaid]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblTransportationFeePaid] (" & _
                    "[FeeAmt] decimal(18, 2) NULL," & _
                    "[PaidDate] datetime NULL," & _
                    "[narration] varchar(400) NULL," & _
                    "[ReceivedBy] varchar(50) NULL," & _
                    "[Term] varchar(15) NULL," & _
                    "[AcademicYear] varchar(9) NULL," & _
                    "[StudentID] varchar(20) NULL," & _
                    "[ReceiptNo] varchar(50) NULL," & _
                    "[ClassName] varchar(50) NULL," & _
                    "[StudentName] varchar(150) NULL " & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)

    End Sub

    ''' <summary>
    ''' The layout is identical to tblTransportationFeePaid and tblFeedingFeePaid. A column change
    ''' made to one of them is not applied to the others.
    ''' </summary>
    Private Sub tblFeedingFeePaidTermly()
        ' No ID or key, so two identical payment rows cannot be told apart, and a DELETE matching
        ' one of them also removes the other.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingFeePaidTermly]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblFeedingFeePaidTermly] (" & _
                    "[FeeAmt] decimal(18, 2) NULL," & _
                    "[PaidDate] datetime NULL," & _
                    "[narration] varchar(400) NULL," & _
                    "[ReceivedBy] varchar(50) NULL," & _
                    "[Term] varchar(15) NULL," & _
                    "[AcademicYear] varchar(9) NULL," & _
                    "[StudentID] varchar(20) NULL," & _
                    "[ReceiptNo] varchar(50) NULL," & _
                    "[ClassName] varchar(50) NULL," & _
                    "[StudentName] varchar(150) NULL " & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)

    End Sub

    ''' <summary>
    ''' WeekName is varchar(10) here but varchar(600) in the transportation setup tables. Week names
    ''' longer than 10 characters fail to insert in this table.
    ''' </summary>
    Private Sub tblFeedingFeeSetup()
        ' WeekID and ClassID are varchar here while tblFeedingFee.WeekID is int. Comparing them
        ' makes SQL Server convert the varchar side to int, which fails on any non-numeric value.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingFeeSetup]') AND type in (N'U')) " & _
                    "BEGIN  " & _
                    "CREATE TABLE [dbo].[tblFeedingFeeSetup] ( " & _
                    " [Term] varchar(15) NULL," & _
                    " [AcademicYear] varchar(15) NULL," & _
                    " [Amt] decimal(18, 2) NULL," & _
                    " [WeekName] varchar(10) NULL," & _
                    " [ClassID] varchar(200) NULL," & _
                    " [ClassName] varchar(600) NULL," & _
                    " [ID] int IDENTITY(1, 1) NOT NULL," & _
                    " [WeekID] varchar(200) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' Same column names as tblTransportationFee, except that Date1 to Date5 are datetime and
    ''' WeekID and WeekName come last. TotalFee and Balance are stored, not derived from Mon to Fri.
    ''' </summary>
    Private Sub tblFeedingFee()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingFee]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblFeedingFee] ( " & _
                    "[ID] int IDENTITY(1, 1) NOT NULL, " & _
                    "[StudentID] varchar(50) NULL, " & _
                    "[StudentName] varchar(100) NULL, " & _
                    "[Term] varchar(50) NULL, " & _
                    "[AcademicYear] varchar(15) NULL, " & _
                    "[Mon] decimal(18, 2) NULL, " & _
                    "[Tue] decimal(18, 2) NULL, " & _
                    "[Wed] decimal(18, 2) NULL, " & _
                    "[Thur] decimal(18, 2) NULL, " & _
                    "[Fri] decimal(18, 2) NULL, " & _
                    "[Date1] datetime NULL, " & _
                    "[Date2] datetime NULL, " & _
                    "[Date3] datetime NULL, " & _
                    "[Date4] datetime NULL, " & _
                    "[Date5] datetime NULL, " & _
                    "[TotalFee] decimal(18, 2) NULL, " & _
                    "[AmtPaid] decimal(18, 2) NULL, " & _
                    "[EnteredBy] varchar(50) NULL, " & _
                    "[Balance] decimal(18, 2) NULL,[WeekID] Int,[WeekName] varchar(50) NULL " & _
                    ")ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' Same columns and types as tblFeedingFeePaidTermly, and likewise without any key.
    ''' </summary>
    Sub tblFeedingFeePaid()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingFeePaid]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblFeedingFeePaid] (" & _
                    "[FeeAmt] decimal(18, 2) NULL," & _
                    "[PaidDate] datetime NULL," & _
                    "[narration] varchar(400) NULL," & _
                    "[ReceivedBy] varchar(50) NULL," & _
                    "[Term] varchar(15) NULL," & _
                    "[AcademicYear] varchar(9) NULL," & _
                    "[StudentID] varchar(20) NULL," & _
                    "[ReceiptNo] varchar(50) NULL," & _
                    "[ClassName] varchar(50) NULL," & _
                    "[StudentName] varchar(150) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' tblConduct has no primary key. Nothing stops two rows for the same indexno, term and
    ''' academicyear.
    ''' </summary>
    Sub tblConduct()
        ' conduct, interest and both remarks take up to 4000 characters, so any 250-character
        ' entry from the value tables below fits.
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblConduct]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblConduct](" & _
                    "[att_ID] [int] IDENTITY(1,1) NOT NULL,[indexno] [varchar](50) NULL,[term] [varchar](15) NULL," & _
                    "[academicyear] [varchar](50) NULL,[conduct] [varchar](4000) NULL,[interest] [varchar](4000) NULL," & _
                    "[remarkteacher] [varchar](4000) NULL,[remarkheadmaster] [varchar](4000) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub
    ''' <summary>
    ''' The first 13 columns follow the output of vwTotalFeeAndBursary in order, with Feedue and
    ''' bursary in the places of TotalBill and totalbursary. A SELECT from that view therefore lines
    ''' up by position, and AmountPaid is the only extra column.
    ''' </summary>
    Sub tblTempTermPayment()
        Dim Sqlstring As String
        ' Feedue is decimal(38,2) and bursary is decimal(25,2), wider than the decimal(18,2)
        ' columns elsewhere. AmountPaid is decimal(18,2) and cannot hold values that large.
        Sqlstring = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTempTermPayment]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblTempTermPayment](" & _
                    "[Feedue] [decimal](38, 2) NULL,[bursary] [decimal](25, 2) NULL,[Term] [varchar](50) NULL," & _
                    "[AcademicYear] [varchar](50) NULL,[StudentID] [varchar](50) NULL,[firstname] [varchar](50) NULL," & _
                    "[middlenames] [varchar](50) NULL,[lastname] [varchar](50) NULL,[classname] [varchar](50) NULL," & _
                    "[ID] [bigint] NULL,[classID] [int] NULL,[enddate] [datetime] NULL,[startdate] [datetime] NULL," & _
                    "[AmountPaid] [decimal](18, 2) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub


    Sub tblSignature()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblSignature]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblSignature](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[StaffID] [varchar](50) NULL,[StaffSignature] [varbinary](max) NULL," & _
                    "[Sig_voucher] [int] NULL,[Sig_Terminal] [int] NULL,[Sig_Bill] [int] NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' StaffSignature is varbinary(max), so the stored bytes have no size limit below the 2 GB
        ' cap. No key ties StaffID to one row, so a StaffID can have several rows.
        Call CreateTable(Sqlstring)
    End Sub

    Sub medicalinfo()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[medicalinfo]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[medicalinfo](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[otherinfo] [varchar](4000) NULL " & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' Holds only an ID and one 4000-character text. There is no student column, so rows here
        ' cannot be linked to a student the way medinfo rows can.
        Call CreateTable(Sqlstring)
    End Sub
    Sub medinfo()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[medinfo]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[medinfo](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[med1] [int] NULL,[med2] [int] NULL," & _
                    "[med3] [int] NULL,[med4] [int] NULL,[med5] [int] NULL,[info1] [varchar](50) NULL,[info2] [varchar](50) NULL," & _
                    "[info3] [varchar](50) NULL,[info4] [varchar](50) NULL,[info5] [varchar](50) NULL,[Student_ID] [varchar](50) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' Five int columns and five varchar(50) columns numbered 1 to 5, plus Student_ID. With no
        ' key, one Student_ID can have several rows.
        Call CreateTable(Sqlstring)
    End Sub
    ''' <summary>
    ''' The value tables here each hold an ID and a varchar(250) text column. Entries longer than
    ''' 250 characters are rejected.
    ''' </summary>
    Sub tblAttitudeValues()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblAttitudeValues]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblAttitudeValues](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[Attitude_Data] [varchar](250) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' ID is IDENTITY with no key, so the same attitude text can be stored more than once.
        Call CreateTable(Sqlstring)
    End Sub
    ''' <summary>
    ''' tblTotalAttendance stores only an ID and an int. It has no term, year or student column.
    ''' </summary>
    Sub tblTotalAttendance()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblTotalAttendance]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblTotalAttendance](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[Attendance] INT NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        Call CreateTable(Sqlstring)
    End Sub
    Sub tblConductValues()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblConductValues]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblConductValues](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[Conduct_Data] [varchar](250) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' Same ID and varchar(250) layout as tblAttitudeValues; only the column name Conduct_Data
        ' differs.
        Call CreateTable(Sqlstring)
    End Sub
    Sub tblRemarkValues()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblRemarkValues]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblRemarkValues](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[Remark_Data] [varchar](250) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' Same layout again, with the text column named Remark_Data.
        Call CreateTable(Sqlstring)
    End Sub
    Sub tblInterestValues()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblInterestValues]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblInterestValues](" & _
                    "[ID] [int] IDENTITY(1,1) NOT NULL,[Interest_Data] [varchar](250) NULL" & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' Same layout again, with the text column named Interest_Data.
        Call CreateTable(Sqlstring)
    End Sub
    ''' <summary>
    ''' cae1 to cae4, classtest1 to classtest3 and project_homework1 to project_homework4 each have
    ''' a subtotal column beside them. Those subtotals, the totals and the percentages are stored as
    ''' written, and nothing in the table computes them.
    ''' </summary>
    Sub tempContinousAssessment()
        ' ID is NOT NULL with no IDENTITY, unlike most tables here. Every insert must supply an ID
        ' value, or it fails.
        Dim Sqlstring As String
        ' The table name is tempcontinuousassessment, which is spelled differently from this
        ' method's name. Searches and checks must use the table name as written in the SQL.
        Sqlstring = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tempcontinuousassessment]') AND type in (N'U')) " & _
            "BEGIN " & _
            "CREATE TABLE [dbo].[tempcontinuousassessment](" & _
            "[ID] [int] NOT NULL," & _
            "[cae1] [decimal](18, 2) NULL," & _
            "[cae2] [decimal](18, 2) NULL," & _
            "[cae3] [decimal](18, 2) NULL," & _
            "[cae4] [decimal](18, 2) NULL," & _
            "[cae_subtotal] [decimal](18, 2) NULL," & _
            "[classtest1] [decimal](18, 2) NULL," & _
            "[classtest2] [decimal](18, 2) NULL," & _
            "[classtest3] [decimal](18, 2) NULL," & _
            "[classtest_subtotal] [decimal](18, 2) NULL," & _
            "[project_homework1] [decimal](18, 2) NULL," & _
            "[project_homework2] [decimal](18, 2) NULL," & _
            "[project_homework3] [decimal](18, 2) NULL," & _
            "[project_homework4] [decimal](18, 2) NULL," & _
            "[pro_home_subtotal] [decimal](18, 2) NULL," & _
            "[Totalclassscore] [decimal](18, 2) NULL," & _
            "[TotalClassScorePercentage] [decimal](18, 2) NULL," & _
            "[endoftermscore] [decimal](18, 2) NULL," & _
            "[endoftermscorepercentage] [decimal](18, 2) NULL," & _
            "[overalltotalpercentage] [decimal](18, 2) NULL," & _
            "[Remark] [varchar](50) NULL," & _
            "[Class] [int] NULL, " & _
            "[Subject] [int] NULL, " & _
            "[positions] [int] NULL," & _
            "[Term] [varchar](50) NULL," & _
            "[AcademicYear] [varchar](50) NULL," & _
            "[Student_ID] [varchar](50) NULL," & _
            "[Program] [int] NULL," & _
            "[fullname] [varchar](50) NULL," & _
            "[EnteredBy] [varchar](150) NULL " & _
            ")ON [PRIMARY] " & _
            "End"
        ' Scores are decimal(18,2), so a value with more decimals is rounded when stored, 12.345
        ' becoming 12.35. Class, Subject and Program are int, while Student_ID, Term and
        ' AcademicYear are text.
        Call CreateTable(Sqlstring)
    End Sub

    Sub tblSas()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblSas]') AND type in (N'U')) " & _
                    "BEGIN  " & _
                    "CREATE TABLE [dbo].[tblSas](" & _
                    " [ID] [int] IDENTITY(1,1) NOT NULL, [DataValue] [varchar](50) NULL, CONSTRAINT [PK_tblSas] PRIMARY KEY CLUSTERED (" & _
                    "  [ID] Asc " & _
                    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' tblSas has a clustered primary key on ID. With IGNORE_DUP_KEY = OFF, an insert that
        ' repeats an ID fails as a whole, which can only happen with IDENTITY_INSERT on.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' ID is varchar(10), not a number. Sorting by it orders the values as text, so '10' comes
    ''' before '9'.
    ''' </summary>
    Sub tblPrintFeeSummary()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblPrintFeeSummary]') AND type in (N'U')) " & _
                    "BEGIN  " & _
                    "CREATE TABLE [dbo].[tblPrintFeeSummary](" & _
                    " [FeeName] [varchar](70) NULL," & _
                    " [Amount] [decimal](18, 2) NULL," & _
                    " [ID] [varchar](10) NULL " & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' No key and no IDENTITY, so ID holds whatever text the writer supplies and may repeat.
        Call CreateTable(Sqlstring)
    End Sub

    Sub tblCreditType()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblCreditType]') AND type in (N'U')) " & _
                    "BEGIN  " & _
                    "CREATE TABLE [dbo].[tblCreditType](" & _
                    " [ID] [int] IDENTITY(1,1) NOT NULL, [CreditName] [varchar](150) NULL, [Isshow] [varchar](3) NULL, " & _
                    "CONSTRAINT [PK_tblCreditType] PRIMARY KEY CLUSTERED  (" & _
                    " [ID] Asc  " & _
                    ")WITH (PAD_INDEX  = OFF,  STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF,  ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " & _
                    ") ON [PRIMARY] " & _
                    "End "
        ' Isshow has no default here, unlike tblResidentialArea, so a credit type inserted without
        ' it holds NULL. CreditName allows 150 characters but tblStudentCredit.CreditType only
        ' 100, so a longer name fails when copied there.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' Unlike tblConduct, this table has an attendance column and a primary key on att_ID.
    ''' </summary>
    Sub tblOldStudentConduct()

        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblOldStudentConduct]') AND type in (N'U')) " & _
                    "BEGIN  " & _
                    "CREATE TABLE [dbo].[tblOldStudentConduct]( " & _
                    "[att_ID] [int] IDENTITY(1,1) NOT NULL, " & _
                    "[indexno] [varchar](50) NULL, " & _
                    "[attendance] [int] NULL, " & _
                    "[term] [varchar](15) NULL, " & _
                    "[academicyear] [varchar](50) NULL, " & _
                    "[conduct] [varchar](4000) NULL, " & _
                    "[interest] [varchar](4000) NULL, " & _
                    "[remarkteacher] [varchar](4000) NULL, " & _
                    "[remarkheadmaster] [varchar](4000) NULL, " & _
                    "CONSTRAINT [PK_tblOldStudentConduct] PRIMARY KEY CLUSTERED  ( " & _
                    "[att_ID] Asc " & _
                    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' Apart from attendance and the key, the columns match tblConduct. Rows copied from there
        ' fit with attendance left NULL and att_ID regenerated.
        Call CreateTable(Sqlstring)
    End Sub

    ''' <summary>
    ''' The primary key covers ID only. The same StudentID, CreditType, AcademicYear and Term can be
    ''' inserted repeatedly, and each row is stored.
    ''' </summary>
    Sub tblStudentCredit()
        Dim Sqlstring As String
        Sqlstring = "IF NOT EXISTS (SELECT * " & _
                    "FROM sys.objects " & _
                    "WHERE object_id = OBJECT_ID(N'[dbo].[tblStudentCredit]') AND type in (N'U')) " & _
                    "BEGIN " & _
                    "CREATE TABLE [dbo].[tblStudentCredit](" & _
                    " [ID] [int] IDENTITY(1,1) NOT NULL, " & _
                    "[StudentID] [varchar](50) NULL, " & _
                    "[CreditType] [varchar](100) NULL, " & _
                    "[Amount] [decimal](18, 2) NULL, " & _
                    "[AcademicYear] [varchar](10) NULL, " & _
                    "[Term] [varchar](12) NULL, " & _
                    "CONSTRAINT [PK_tblStudentCredit] PRIMARY KEY CLUSTERED  (  " & _
                    "[ID] Asc  " & _
                    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " & _
                    ") ON [PRIMARY] " & _
                    "End"
        ' CreditType is stored as text, not as an ID of tblCreditType, and nothing enforces a
        ' match. AcademicYear is varchar(10) and Term varchar(12), narrower than in the other
        ' tables here.
        Call CreateTable(Sqlstring)
    End Sub

End Class
