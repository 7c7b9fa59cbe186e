Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the IsShow flag that the expense-type screens write (INSERT INTO ExpenseType (CategoryName, IsShow)).
    ''' </summary>
    Private Sub UpdateExpenseType()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'IsShow') and Object_ID = Object_ID(N'ExpenseType')) BEGIN  ALTER TABLE ExpenseType ADD IsShow Varchar(3) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Rebuilds vwTotalCollection as a single-row total of the fees received from current students, the
    ''' counterpart of vwTotalArrears. feesPaid.unitprice holds the amount paid on each receipt line.
    ''' </summary>
    Private Sub vwTotalCollection()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalCollection]')) DROP VIEW [dbo].[vwTotalCollection]"
        ExecuteSQLStmt(sql)

        sql = "CREATE VIEW [dbo].[vwTotalCollection] AS " & _
              "SELECT SUM(dbo.feesPaid.unitprice) AS TotalCollection FROM dbo.feesPaid " & _
              "INNER JOIN dbo.vwStudentClass ON dbo.feesPaid.StudentID = dbo.vwStudentClass.student_ID"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Nothing in the program names the primary key this step removed, and the base schema
    ''' (Database/elneTec.sql) declares none that the program's writes could violate, so there is no
    ''' statement to run here.
    ''' </summary>
    Private Sub DropPK()
    End Sub

    ''' <summary>
    ''' Makes sure the Activity table exists before Activity() empties and refills it with the 76 rights.
    ''' ID is written explicitly ('1' to '76'), so it is not an IDENTITY column.
    ''' </summary>
    Private Sub UpdateActivity()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[Activity]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[Activity](" &
        "[ID] [int] NOT NULL," &
        "[FullName] [varchar](100) NULL) ON [PRIMARY] End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Book shop issues and sales (frmIssue, frmSale); read by the daily cash book and the issue reports.
    ''' </summary>
    Private Sub tblIssues()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblIssues]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblIssues](" &
        "[ID] [int] IDENTITY(1,1) NOT NULL," &
        "[ReceiptNo] [varchar](50) NULL," &
        "[DateIssued] [datetime] NULL," &
        "[ItemCode] [varchar](50) NULL," &
        "[Article] [varchar](100) NULL," &
        "[Qty] [decimal](18, 2) NULL," &
        "[Unit] [varchar](50) NULL," &
        "[UnitPrice] [decimal](18, 2) NULL," &
        "[Discount] [decimal](18, 2) NULL," &
        "[TotalPrice] [decimal](18, 2) NULL," &
        "[Class] [int] NULL," &
        "[IssueTo] [varchar](100) NULL," &
        "[SaleType] [varchar](50) NULL," &
        "[EnteredBy] [varchar](100) NULL) ON [PRIMARY] End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Current students with class name, class size and programme. student_ID is also given as studentid, the name frmFindPastStudentReport reads.
    ''' </summary>
    Private Sub vwStudentClass()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwStudentClass]')) DROP VIEW [dbo].[vwStudentClass]"
        ExecuteSQLStmt(sql)

        sql = "CREATE VIEW [dbo].[vwStudentClass] AS SELECT dbo.Student.student_ID, dbo.Student.student_ID AS studentid, " & _
              "dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname, dbo.Student.parentid, dbo.Student.PhoneSMS, " & _
              "dbo.Student.class, dbo.class.classname, dbo.class.no_on_roll, dbo.programs.program_name FROM dbo.Student " & _
              "INNER JOIN dbo.class ON dbo.Student.class = dbo.class.classID " & _
              "LEFT OUTER JOIN dbo.programs ON dbo.Student.program = dbo.programs.id"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Print table that frmDailyCashBook fills for the daily cash report.
    ''' </summary>
    Private Sub tblPrintDailyCash()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblPrintDailyCash]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblPrintDailyCash](" &
        "[PaymentDate] [datetime] NULL," &
        "[ReceiptNo] [varchar](50) NULL," &
        "[StudentID] [varchar](50) NULL," &
        "[StudentName] [varchar](250) NULL," &
        "[ClassName] [varchar](50) NULL," &
        "[ItemName] [varchar](150) NULL," &
        "[UnitPrice] [decimal](18, 2) NULL," &
        "[ChequeAmount] [decimal](18, 2) NULL," &
        "[chequeno] [varchar](50) NULL," &
        "[PayInSlipAmount] [varchar](50) NULL," &
        "[PayInSlipNo] [varchar](50) NULL," &
        "[draftreceiptno] [decimal](18, 2) NULL," &
        "[bankdraftamount] [varchar](50) NULL," &
        "[Bank] [varchar](100) NULL," &
        "[Branch] [varchar](100) NULL," &
        "[ReceivedBy] [varchar](100) NULL) ON [PRIMARY] End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Print table that frmPrintReportSolvoLor fills for its report. It writes Column_2 to Column_157 and
    ''' Column_159 to Column_273 (there is no Column_158), all as text.
    ''' </summary>
    Private Sub tblDestinyRemarks()
        Dim cols As String = ""
        For i As Integer = 2 To 273
            If i <> 158 Then cols = cols & "[Column_" & i & "] [varchar](250) NULL,"
        Next
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblDestinyRemarks]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblDestinyRemarks](" &
        cols.TrimEnd(","c) & ") ON [PRIMARY] End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' House and programme names of each student (frmCAFullview reads housename and program_name).
    ''' </summary>
    Private Sub vwStudentDetails()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwStudentDetails]')) DROP VIEW [dbo].[vwStudentDetails]"
        ExecuteSQLStmt(sql)

        sql = "CREATE VIEW [dbo].[vwStudentDetails] AS SELECT dbo.Student.student_ID, dbo.Student.firstname, dbo.Student.middlenames, " & _
              "dbo.Student.lastname, dbo.Student.class, dbo.house.housename, dbo.programs.program_name FROM dbo.Student " & _
              "LEFT OUTER JOIN dbo.house ON dbo.Student.house = dbo.house.id " & _
              "LEFT OUTER JOIN dbo.programs ON dbo.Student.program = dbo.programs.id"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' One row per student with the lookup names filled in; the columns of StudentInfoDataSet.vwStudentInformation (frmAllStudent, frmFilterStudents).
    ''' </summary>
    Private Sub vwStudentInformation()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwStudentInformation]')) DROP VIEW [dbo].[vwStudentInformation]"
        ExecuteSQLStmt(sql)

        sql = "CREATE VIEW [dbo].[vwStudentInformation] AS SELECT dbo.house.housename, dbo.tblNationality.Nationality, " & _
              "dbo.programs.program_name, dbo.tblGender.Gender, dbo.class.classname, dbo.tblResidenceType.ResidenceType, " & _
              "dbo.Student.student_ID, dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname, dbo.Student.datebirth, " & _
              "dbo.Student.PlaceOfBirth, dbo.Student.postaladdress, dbo.Student.PhoneSMS AS Phone, dbo.Student.EmailAddress, " & _
              "dbo.Student.AdmissionYear, dbo.Student.parentid, dbo.Student.datecommenced, dbo.Student.noofyears, " & _
              "dbo.Student.physicaladdress, dbo.Student.dateadmitted, dbo.Student.YearGroup FROM dbo.Student " & _
              "LEFT OUTER JOIN dbo.house ON dbo.Student.house = dbo.house.id " & _
              "LEFT OUTER JOIN dbo.tblNationality ON dbo.Student.Nationality = dbo.tblNationality.id " & _
              "LEFT OUTER JOIN dbo.programs ON dbo.Student.program = dbo.programs.id " & _
              "LEFT OUTER JOIN dbo.tblGender ON dbo.Student.sex = dbo.tblGender.ID " & _
              "LEFT OUTER JOIN dbo.class ON dbo.Student.class = dbo.class.classID " & _
              "LEFT OUTER JOIN dbo.tblResidenceType ON dbo.Student.ResidenceType = dbo.tblResidenceType.ID"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Fee due, paid, bursary and balance per current student, as frmFullPayment builds it for one student; frmFullPayment filters it by balance and class.
    ''' </summary>
    Private Sub vw_FeePaymentStatus()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vw_FeePaymentStatus]')) DROP VIEW [dbo].[vw_FeePaymentStatus]"
        ExecuteSQLStmt(sql)

        sql = "CREATE VIEW [dbo].[vw_FeePaymentStatus] AS SELECT CASE WHEN SUM(dbo.tblStudentCredit.Amount) IS NOT NULL THEN SUM(dbo.tblStudentCredit.Amount) ELSE 0 END AS bursary, " & _
              "dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, " & _
              "dbo.vwStudentClass.classname, dbo.vwStudentClass.class, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " & _
              "dbo.TotalBill.feedue, dbo.TotalBill.feedue " & _
              "- CASE WHEN dbo.TotalBill.amountpaid IS NOT NULL THEN dbo.TotalBill.amountpaid ELSE 0 END " & _
              "- CASE WHEN SUM(dbo.tblStudentCredit.Amount) IS NOT NULL THEN SUM(dbo.tblStudentCredit.Amount) ELSE 0 END AS balance " & _
              "FROM dbo.TotalBill INNER JOIN dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID " & _
              "FULL OUTER JOIN dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID " & _
              "WHERE (dbo.TotalBill.studentid <> '') GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " & _
              "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.vwStudentClass.class, dbo.TotalBill.studentid, " & _
              "dbo.TotalBill.amountpaid, dbo.TotalBill.feedue"
        ExecuteSQLStmt(sql)
    End Sub
End Class
