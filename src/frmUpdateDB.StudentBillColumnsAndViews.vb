' Brings an existing SQL Server database up to the schema the billing screens read: it adds
' missing columns to tblStudentBill and Otherfees, drops one table and rebuilds several views.
' Every step builds a T-SQL string and hands it to ExecuteSQLStmt, which reopens the form's
' connection from the DBConnection setting and runs the statement. Any SqlException is shown in a
' message box instead of stopping the run. Column additions check sys.columns first and view
' rebuilds check sys.views first, so those steps can be rerun on a database that is already
' upgraded. vwTotalBill, vwTotalBillMerge and vwTotalMonthlyBillMerge read from
' vwTotalStudentBill, and vwMultiPrintStudentBillMerge joins tblBillsMerge to tblDebitCredit, so
' those objects must exist before these views are built.
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits Form


    'Will alter tblStudentBill
    Public Sub AltertblStudentBill()

        ' Adds 50 nullable columns to tblStudentBill, one statement each: ArrearCredit and
        ' ArrearCreditAmt, Credit1 to Credit8, Credit1Amount to Credit8Amount, Class, BillMonth
        ' and FeeCode1 to FeeCode30. Each ALTER is wrapped in IF NOT EXISTS against sys.columns
        ' for that name and table, so running it again skips columns already present. Columns are
        ' added as NULL so SQL Server can add them to a table that already holds rows without
        ' needing a default value.
        Dim str As String

        ' The check matches both the column name and the object id of tblStudentBill. If the table
        ' itself is absent, Object_ID yields NULL, no row matches, and the ALTER then raises an
        ' error that ExecuteSQLStmt shows.
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'ArrearCredit') and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD ArrearCredit Varchar(50) NULL  End"
        ' ExecuteSQLStmt runs each statement as its own batch, so a failure on one column neither
        ' rolls back nor blocks the columns added before or after it.
        ExecuteSQLStmt(str)

        ' Decimal(18,2) allows sixteen digits before the point and two after; a value such as
        ' 12.345 is stored rounded to 12.35.
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'ArrearCreditAmt') and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD ArrearCreditAmt Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)


        ' Credit1 to Credit8 hold up to 50 characters each and pair by number with Credit1Amount
        ' to Credit8Amount below. The merge views further down select columns with these same
        ' names.
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit1') and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit1 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit2')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit2 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit3')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit3 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit4')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit4 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit5')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit5 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit6')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit6 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit7')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit7 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit8')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit8 Varchar(50) NULL  End"
        ExecuteSQLStmt(str)

        'amounts
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit1Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit1Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit2Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit2Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit3Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit3Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit4Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit4Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit5Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit5Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit6Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit6Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit7Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit7Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Credit8Amount')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Credit8Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(str)

        'Class
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Class')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD Class Int NULL  End"
        ' Class is stored as an integer here, not as a class name.
        ExecuteSQLStmt(str)

        'BillMonth
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'BillMonth')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD BillMonth Varchar(15) NULL  End"
        ' BillMonth here is Varchar(15), while updateOtherFees gives Otherfees.BillMonth
        ' Varchar(12). A month string longer than 12 characters fits this column but not that one.
        ExecuteSQLStmt(str)

        'FeeCode1-FeeCode30: adding fee codes to tables
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode1')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode1 Int NULL  End"
        ' FeeCode1 to FeeCode30 give thirty integer slots, the same count as the ColName1/Col1 to
        ' ColName30/Col30 pairs the merge views select.
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode2')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode2 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode3')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode3 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode4')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode4 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode5')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode5 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode6')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode6 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode7')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode7 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode8')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode8 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode9')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode9 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode10')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode10 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode11')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode11 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode12')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode12 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode13')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode13 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode14')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode14 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode15')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode15 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode16')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode16 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode17')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode17 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode18')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode18 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode19')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode19 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode20')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode20 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode21')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode21 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode22')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode22 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode23')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode23 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode24')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode24 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode25')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode25 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode26')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode26 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode27')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode27 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode28')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode28 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode29')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode29 Int NULL  End"
        ExecuteSQLStmt(str)

        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'FeeCode30')  and Object_ID = Object_ID(N'tblStudentBill')) BEGIN  ALTER TABLE tblStudentBill ADD FeeCode30 Int NULL  End"
        ExecuteSQLStmt(str)

    End Sub


    ''' <summary>
    ''' Adds BillMonth to Otherfees under the same sys.columns guard. Unlike the tblStudentBill
    ''' columns, the statement names neither NULL nor NOT NULL, so the new column's nullability
    ''' follows the connection's ANSI null default setting.
    ''' </summary>
    Private Sub updateOtherFees()
        Dim str As String

        'BillMonth
        str = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'BillMonth')  and Object_ID = Object_ID(N'Otherfees')) BEGIN  ALTER TABLE Otherfees ADD BillMonth Varchar(12)  End"
        ExecuteSQLStmt(str)


    End Sub

    'will drop tables
    Public Sub DropTable()

        ' The DROP has no existence check. On a database without MyTable, or on a second run, SQL
        ' Server raises an error that ExecuteSQLStmt shows in a message box before returning
        ' normally.
        Dim str As String
        'Drop table MyTable
        str = "DROP TABLE MyTable"
        ExecuteSQLStmt(str)

    End Sub

    ' will do Views
    Private Sub vwOldStudentSubject()
        ' Rebuilds vwOldStudentSubject by dropping it if sys.views lists it and then creating it
        ' afresh. The two steps go in separate calls because CREATE VIEW must be the first
        ' statement in its batch.
        Dim str As String

        str = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwOldStudentSubject]')) DROP VIEW [dbo].[vwOldStudentSubject]"
        ExecuteSQLStmt(str)

        ' The inner joins keep a row only when oldstudentsubject.subject matches a subjectID and
        ' student_id matches an OldStudents row. A student with three subjects yields three rows,
        ' each repeating the name, education level and class.
        str = "CREATE VIEW [dbo].[vwOldStudentSubject] AS " _
                & "SELECT subject.subjectname,subject.category,oldstudentsubject.subject,oldstudentsubject.student_id," _
                & "OldStudents.FirstName,  OldStudents.Middlenames,OldStudents.LastName,OldStudents.educationlevel,OldStudents.Class " _
                & "FROM subject INNER JOIN oldstudentsubject ON subject.subjectID = oldstudentsubject.subject " _
                & "INNER JOIN OldStudents ON oldstudentsubject.student_id = OldStudents.Student_ID"
        ExecuteSQLStmt(str)


    End Sub

    ' will do vwTotalBill
    Private Sub vwTotalBill()
        ' Drop-then-create as above; the CREATE succeeds only if vwTotalStudentBill already exists
        ' with TotalBill and StudentID columns.
        Dim str As String


        str = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalBill]')) DROP VIEW [dbo].[vwTotalBill]"
        ExecuteSQLStmt(str)

        ' Groups by StudentID and sums TotalBill into feedue, so bill rows of 300.00 and 150.00
        ' for one student give a single row with feedue 450.00. SUM skips NULL TotalBill values,
        ' and a student whose every TotalBill is NULL gets a NULL feedue.
        str = "CREATE VIEW [dbo].[vwTotalBill] AS " _
                & "SELECT SUM(TotalBill) AS feedue, StudentID " _
                & "FROM dbo.vwTotalStudentBill GROUP BY StudentID"
        ExecuteSQLStmt(str)


    End Sub
    Public Sub vwMultiPrintStudentBillMerge()
        Dim str As String

        ' Dropping first lets a changed column list take effect, since CREATE VIEW fails when a
        ' view of that name already exists.
        str = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwMultiPrintStudentBillMerge]')) DROP VIEW [dbo].[vwMultiPrintStudentBillMerge]"
        ExecuteSQLStmt(str)

        ' The inner join on StudentID leaves out any bill in tblBillsMerge whose student has no
        ' tblDebitCredit row, and repeats each bill once per matching row. AmtDue is TotalBill +
        ' Debit - Credit: 500.00 billed with 20.00 debit and 100.00 credit gives 420.00. If any of
        ' the three is NULL, AmtDue is NULL.
        str = "CREATE VIEW [dbo].[vwMultiPrintStudentBillMerge] " _
        & "AS SELECT dbo.tblDebitCredit.Balance, " _
        & "dbo.tblBillsMerge.ID, " _
        & "dbo.tblBillsMerge.ColName1, " _
        & "dbo.tblBillsMerge.Col1, " _
        & "dbo.tblBillsMerge.ColName2, " _
        & "dbo.tblBillsMerge.Col2, " _
        & "dbo.tblBillsMerge.ColName3, " _
        & "dbo.tblBillsMerge.Col3, " _
        & "dbo.tblBillsMerge.ColName4, " _
        & "dbo.tblBillsMerge.Col4, " _
        & "dbo.tblBillsMerge.ColName5, " _
        & "dbo.tblBillsMerge.Col5, " _
        & "dbo.tblBillsMerge.ColName6, " _
        & "dbo.tblBillsMerge.Col6, " _
        & "dbo.tblBillsMerge.ColName7, " _
        & "dbo.tblBillsMerge.Col7, " _
        & "dbo.tblBillsMerge.ColName8, " _
        & "dbo.tblBillsMerge.Col8, " _
        & "dbo.tblBillsMerge.ColName9, " _
        & "dbo.tblBillsMerge.Col9, " _
        & "dbo.tblBillsMerge.ColName10, " _
        & "dbo.tblBillsMerge.Col10, " _
        & "dbo.tblBillsMerge.ColName11, " _
        & "dbo.tblBillsMerge.Col11, " _
        & "dbo.tblBillsMerge.ColName12, " _
        & "dbo.tblBillsMerge.Col12, " _
        & "dbo.tblBillsMerge.ColName13, " _
        & "dbo.tblBillsMerge.Col13, " _
        & "dbo.tblBillsMerge.ColName14, " _
        & "dbo.tblBillsMerge.Col14, " _
        & "dbo.tblBillsMerge.ColName15, " _
        & "dbo.tblBillsMerge.Col15, " _
        & "dbo.tblBillsMerge.ColName16, " _
        & "dbo.tblBillsMerge.Col16, " _
        & "dbo.tblBillsMerge.ColName17, " _
        & "dbo.tblBillsMerge.Col17, " _
        & "dbo.tblBillsMerge.ColName18, " _
        & "dbo.tblBillsMerge.Col18, " _
        & "dbo.tblBillsMerge.ColName19, " _
        & "dbo.tblBillsMerge.Col19, " _
        & "dbo.tblBillsMerge.ColName20, " _
        & "dbo.tblBillsMerge.Col20, " _
        & "dbo.tblBillsMerge.ColName21, " _
        & "dbo.tblBillsMerge.Col21, " _
        & "dbo.tblBillsMerge.ColName22, " _
        & "dbo.tblBillsMerge.Col22, " _
        & "dbo.tblBillsMerge.ColName23, " _
        & "dbo.tblBillsMerge.Col23, " _
        & "dbo.tblBillsMerge.ColName24, " _
        & "dbo.tblBillsMerge.Col24, " _
        & "dbo.tblBillsMerge.ColName25, " _
        & "dbo.tblBillsMerge.Col25, " _
        & "dbo.tblBillsMerge.ColName26, " _
        & "dbo.tblBillsMerge.Col26, " _
        & "dbo.tblBillsMerge.ColName27, " _
        & "dbo.tblBillsMerge.Col27, " _
        & "dbo.tblBillsMerge.ColName28, " _
        & "dbo.tblBillsMerge.Col28, " _
        & "dbo.tblBillsMerge.ColName29, " _
        & "dbo.tblBillsMerge.Col29, " _
        & "dbo.tblBillsMerge.ColName30, " _
        & "dbo.tblBillsMerge.Col30, " _
        & "dbo.tblBillsMerge.StudentID, " _
        & "dbo.tblBillsMerge.Term, " _
        & "dbo.tblBillsMerge.AcademicYear, " _
        & "dbo.tblBillsMerge.FirstName, " _
        & "dbo.tblBillsMerge.MiddleNames, " _
        & "dbo.tblBillsMerge.LastName, " _
        & "dbo.tblBillsMerge.ClassName, " _
        & "dbo.tblDebitCredit.Debit, " _
        & "dbo.tblDebitCredit.Credit, " _
        & "dbo.tblBillsMerge.TotalBill, " _
        & "dbo.tblBillsMerge.TotalBill + dbo.tblDebitCredit.Debit - dbo.tblDebitCredit.Credit AS AmtDue, " _
        & "dbo.tblBillsMerge.Credit1, " _
        & "dbo.tblBillsMerge.Credit2, " _
        & "dbo.tblBillsMerge.Credit3, " _
        & "dbo.tblBillsMerge.Credit4, " _
        & "dbo.tblBillsMerge.Credit5, " _
        & "dbo.tblBillsMerge.Credit6, " _
        & "dbo.tblBillsMerge.Credit7, " _
        & "dbo.tblBillsMerge.Credit8, " _
        & "dbo.tblBillsMerge.Credit1Amount, " _
        & "dbo.tblBillsMerge.Credit2Amount, " _
        & "dbo.tblBillsMerge.Credit3Amount, " _
        & "dbo.tblBillsMerge.Credit4Amount, " _
        & "dbo.tblBillsMerge.Credit5Amount, " _
        & "dbo.tblBillsMerge.Credit6Amount, " _
        & "dbo.tblBillsMerge.Credit7Amount, " _
        & "dbo.tblBillsMerge.Credit8Amount," _
        & "dbo.tblBillsMerge.ArrearCreditAmt, " _
        & "dbo.tblBillsMerge.ArrearCredit, " _
        & "dbo.tblBillsMerge.Pix " _
        & "FROM dbo.tblDebitCredit INNER JOIN dbo.tblBillsMerge ON dbo.tblDebitCredit.StudentID = dbo.tblBillsMerge.StudentID"
        ExecuteSQLStmt(str)

    End Sub

    'Execute SQL Statements
    Private Sub ExecuteSQLStmt(ByVal sql As String)

        ' Closes the connection if a previous call left it open, because SqlConnection rejects a
        ' new ConnectionString while it is open. The string is reread from
        ' My.Settings.DBConnection on every call, so a changed setting applies to the next
        ' statement.
        If conn.State = ConnectionState.Open Then conn.Close()

        connectionString = My.Settings.DBConnection
        conn.ConnectionString = connectionString
        conn.Open()

        ' Each call replaces cmd with a new SqlCommand on the shared conn. The connection is left
        ' open afterwards and is closed by the next call.
        cmd = New SqlCommand(sql, conn)

        ' Only SqlException is caught. SQL errors such as a missing table or an existing object
        ' are shown, and the method returns normally so the caller continues with its next
        ' statement. Failures from conn.Open, which sits outside the Try, and exceptions of other
        ' types propagate to the caller.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlException
            MessageBox.Show(ex.Message.ToString)
        End Try

    End Sub

    ' Create DataBase Button
    Private Sub CreateDBBtn_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ViewDataBtn_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub ViewViewBtn_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Recreates vwTotalBillMerge as a straight projection of vwTotalStudentBill. Every listed
    ''' column, including ArrearCredit and ArrearCreditAmt, must exist in that view, or the CREATE
    ''' fails and its error is shown.
    ''' </summary>
    Private Sub vwTotalBillMerge()
        Dim str As String


        str = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalBillMerge]')) DROP VIEW [dbo].[vwTotalBillMerge]"
        ExecuteSQLStmt(str)
        ' TOP (100) PERCENT without an ORDER BY returns all rows and sets no order, so anything
        ' reading this view must sort the rows itself.
        str = "CREATE VIEW [dbo].[vwTotalBillMerge] AS SELECT TOP (100) PERCENT TotalBill, Term, AcademicYear, BillDate, AmountPaid, StudentID, firstname, middlenames, lastname, classname, ID, classID, ColName1, Col1," _
                 & "ColName2, Col2, ColName3, Col3, ColName4, Col4, ColName5, Col5, ColName6, Col6, ColName7, Col7, ColName8, Col8, ColName9, Col9, ColName10, Col10," _
                 & "ColName11, Col11, ColName12, Col12, ColName13, Col13, ColName14, Col14, ColName15, Col15, ColName16, Col16, ColName17, Col17, ColName18, Col18," _
                 & "ColName19, Col19, ColName20, Col20, ColName21, Col21, ColName22, Col22, ColName23, Col23, ColName24, Col24, ColName25, Col25, ColName26, Col26," _
                 & "ColName27, Col27, ColName28, Col28, ColName29, Col29, ColName30, Col30, EnteredBy, Credit1, Credit2, Credit3, Credit4, Credit5, Credit6, Credit7, Credit8," _
                 & "Credit1Amount, Credit2Amount, Credit3Amount, Credit4Amount, Credit5Amount, Credit6Amount, Credit7Amount, Credit8Amount,ArrearCredit,ArrearCreditAmt FROM dbo.vwTotalStudentBill"
        ExecuteSQLStmt(str)
    End Sub


    ''' <summary>
    ''' Same projection and drop-then-create steps as vwTotalBillMerge, except that it ends with
    ''' BillMonth in place of the two ArrearCredit columns. vwTotalStudentBill must therefore expose
    ''' BillMonth for this CREATE to succeed.
    ''' </summary>
    Private Sub vwTotalMonthlyBillMerge()
        Dim str As String


        str = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalMonthlyBillMerge]')) DROP VIEW [dbo].[vwTotalMonthlyBillMerge]"
        ExecuteSQLStmt(str)
        str = "CREATE VIEW [dbo].[vwTotalMonthlyBillMerge] AS SELECT TOP (100) PERCENT TotalBill, Term, AcademicYear, BillDate, AmountPaid, StudentID, firstname, middlenames, lastname, classname, ID, classID, ColName1, Col1," _
                 & "ColName2, Col2, ColName3, Col3, ColName4, Col4, ColName5, Col5, ColName6, Col6, ColName7, Col7, ColName8, Col8, ColName9, Col9, ColName10, Col10," _
                 & "ColName11, Col11, ColName12, Col12, ColName13, Col13, ColName14, Col14, ColName15, Col15, ColName16, Col16, ColName17, Col17, ColName18, Col18," _
                 & "ColName19, Col19, ColName20, Col20, ColName21, Col21, ColName22, Col22, ColName23, Col23, ColName24, Col24, ColName25, Col25, ColName26, Col26," _
                 & "ColName27, Col27, ColName28, Col28, ColName29, Col29, ColName30, Col30, EnteredBy, Credit1, Credit2, Credit3, Credit4, Credit5, Credit6, Credit7, Credit8," _
                 & "Credit1Amount, Credit2Amount, Credit3Amount, Credit4Amount, Credit5Amount, Credit6Amount, Credit7Amount, Credit8Amount,BillMonth FROM dbo.vwTotalStudentBill"
        ExecuteSQLStmt(str)
    End Sub

End Class
