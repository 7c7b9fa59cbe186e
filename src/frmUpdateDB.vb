' Shows a small dialog that asks whether the database has been backed up and, only when the user
' picks Yes, runs a long fixed sequence of schema-upgrade routines against the SQL Server database
' named by My.Settings.DBConnection. Each routine shown builds a T-SQL batch guarded by an IF
' EXISTS or IF NOT EXISTS test on sys.objects or sys.columns, then hands the text to
' ExecuteSQLStmt. Because of those guards, the routines here that create a table or add a column
' do nothing once that table or column is present, so re-running the update is harmless for them.
' When the sequence finishes the form reports success and closes; choosing No only shows a
' reminder and closes.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    Dim reader As SqlDataReader = Nothing
    Dim cmd As SqlCommand = Nothing
    Dim sql As String = Nothing 'gets the SQL statement as required

    'this establishes connection to the database
    'NOTE: table names are depeandent on the class
    Dim connectionString As String = My.Settings.DBConnection
    ''' <summary>
    ''' Built as a field initializer, so the connection object exists as soon as the form is
    ''' constructed; creating a SqlConnection does not open it.
    ''' </summary>
    Dim conn As SqlConnection = New SqlConnection(connectionString)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the designer
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoYes = New System.Windows.Forms.RadioButton()
        Me.rdoNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(72, 46)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(261, 28)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "Click to Update Database"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Please backup your database before running database update "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoYes)
        Me.GroupBox1.Controls.Add(Me.rdoNo)
        Me.GroupBox1.Location = New System.Drawing.Point(72, 87)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(261, 62)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Have you backup your database ?"
        '
        'rdoYes
        '
        Me.rdoYes.AutoSize = True
        Me.rdoYes.Location = New System.Drawing.Point(133, 34)
        Me.rdoYes.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoYes.Name = "rdoYes"
        Me.rdoYes.Size = New System.Drawing.Size(53, 21)
        Me.rdoYes.TabIndex = 1
        Me.rdoYes.Text = "Yes"
        Me.rdoYes.UseVisualStyleBackColor = True
        '
        'rdoNo
        '
        Me.rdoNo.AutoSize = True
        Me.rdoNo.Checked = True
        Me.rdoNo.Location = New System.Drawing.Point(56, 34)
        Me.rdoNo.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoNo.Name = "rdoNo"
        Me.rdoNo.Size = New System.Drawing.Size(47, 21)
        Me.rdoNo.TabIndex = 0
        Me.rdoNo.TabStop = True
        Me.rdoNo.Text = "No"
        Me.rdoNo.UseVisualStyleBackColor = True
        '
        'frmUpdateDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 155)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnUpdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmUpdateDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Database"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUpdate As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rdoYes As RadioButton
    Friend WithEvents rdoNo As RadioButton

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        ' rdoNo starts checked in InitializeComponent, so the update runs only after the user
        ' actively switches to Yes. Clicking the button without doing that takes the Else branch.
        If rdoYes.Checked Then
            'alter tables
            AltertblItemUnit()
            ' The calls run one after another in exactly this order on the UI thread. There is no
            ' Try block in this handler, so an exception from any call stops the rest of the
            ' sequence and the success message is never shown.
            UpdateExpenseType()
            tblResidentialArea()
            AlterContinuousAssessment()

            vwOldStudentSubject()
            tblConduct()
            tblSas()
            tblTotalAttendance()
            tblPrintFeeSummary()
            tblCreditType()
            tblOldStudentConduct()
            tblStudentCredit()
            AltertblStudentBill()
            AltertblBillsMerge()
            AlterReceiptDescription()
            vwMultiPrintStudentBillMerge()
            AlterStudentImage()
            AlterCAPastStudent()
            AltertblReportMerge()

            AlterOldStudents()
            AlterTotalAttendance()
            tempContinousAssessment()

            tblAttitudeValues()
            tblConductValues()
            tblRemarkValues()
            tblInterestValues()
            tblSignature()
            vwTotalArrears()

            vwTotalCollection()
            medicalinfo()
            DropPK()
            vwtermpayment()

            vwTotalFeeAndBursary()
            tblTempTermPayment()
            UpdateActivity()
            tblPrintIncomeExpenditure()

            vwTotalStudentBill()
            vwTotalStudentMonthlyBill()
            vwTotalBill()
            vwTotalBillMerge()
            vwTotalMonthlyBillMerge()

            tblFeedingFee()
            tblFeedingFeeSetup()
            tblFeeNames()
            tblHistoryMonthlyFeeReceived()
            tblPrintMonthlyBilPreview()

            tblIssues()
            updateOtherFees()
            tblMonthlyFeeReceived()
            tblWeeks()
            vwStudentClass()
            AlterPrintIncomeExpenditure()
            tblFeedingFeePaid()
            tblTransportationFeeSetup()
            tblTransportationFee()

            tblTransportationFeeSetupBK()
            AltertblFeedingFee()
            tblTransportationFeePaid()
            tblPrintDailyCash()
            tblDestinyRemarks()
            tblDestinyGradeSystem()
            tblTeacherRemark()
            AltertblConduct()

            AlterPrintStudentReport()
            tblIncomeType()
            tblOtherIncome()
            tblPrintExpenditure()
            vwTotalStudentBillPlusScholarship()
            vwStudentCA()
            vwStudentDetails()
            AlterTblPrintExpenditure()
            vwStudentInformation()

            tblStudentLedger()
            AlterStudent()
            medinfo()
            tblInventory()
            AlterStaff()
            tblVehicles()
            tblvehiclemake()
            tblbodytype()
            tblDownTime()
            tblInsuranceDVLA()
            tblFuelAllocation()
            tblMaintenance()
            tblMileage()

            tblBusFeeSetup()
            tblMaintenance()
            tblFuelAllocation()
            tblInsuranceDVLA()
            tblDownTime()
            tblbodytype()
            tblStudentBus()
            tblReceiveBusFee()
            AltertblBusfeesetup()
            tblStudentTransportBill()
            tblTotalTransportBill()

            tblTransportLedger()
            tblTranReceiptDescr()
            tblTransportfeesPaid()
            AltertblTempTermPayment()

            tblItems()
            AlterItems()

            tblProgressReport()
            tblCAProgressReport()
            ProgressReportValues()
            tblPrintProgressReportPR()
            tblPrintProgressReport_PR()
            tblPrintProgressReportKG1()
            tblPrintProgressReport_KG1()
            tblPrintProgressReportKG2()
            tblPrintProgressReport_KG2()
            tblPrintProgressReportNU()
            tblPrintProgressReport_NU()
            tblPrintProgressReportNL()
            tblPrintProgressReport_NL()
            tblPrintProgressReportPK()
            tblPrintProgressReport_PK()

            tblBusLocation()
            tblItemCode()
            tblAutoWayBillID()
            tblClassItems()
            Altertblclientcontact()
            tblClient()
            AltertblItemLocQtyHistory()
            tblItemLocQtyHistory()
            tblProductOrder()
            tblItemType()
            vwItemCategoryType()
            vwItemDetails()
            vwItemLocQty()
            vwItemQty()
            vwItemQtyPrice()
            vwMovementHistory()
            vwOrderHistory()
            vwDailyCashRegisterOld()
            vwUndeliveredOrder()
            AltertblItemCategory()
            AltertblItems()
            tblStorageInfo()
            tblBalances()
            vwItemCategory()
            vwProductDetails()
            tblVendorItems()
            Activity()
            tblReceiveAdvice()
            vwCurrentStock()
            AltertblReceiveAdvice()
            tblSupplierCategory()
            tblTempItemCategory()
            AltertblPrintProgressReport_KG1()
            AltertblPrintProgressReport_KG2()
            UpdateItemCategory()
            tblHireBus()
            AlterAttendance()

            tblFeedingFeeSetupTermly()
            tblStudentFeedingBill()
            tblTotalFeedingBill()
            tblFeedingLedger()
            vwTotalStudentTranportbill()
            vwTotalStudentFeedingbill()
            tblFeedingFeePaidTermly()
            AltertblTransportfeesPaid()
            tblFeedingFeesPaid()
            vw_FeePaymentStatus()
            ' Reached only after every call above has returned normally.
            MsgBox("Database Updated", MsgBoxStyle.Information, "ElneTec")
            Me.Close()
        Else
            MsgBox("Plese backup your Database before you continue", MsgBoxStyle.Information, "ElneTec")
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Adds the nullable isshow column to staff only when sys.columns has no column of that name
    ''' for that table, so a second run changes nothing. Because the column is nullable and has no
    ''' default, existing staff rows get NULL.
    ''' </summary>
    Private Sub AlterStaff()
        Dim stmt As String = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'isshow') and Object_ID = Object_ID(N'staff')) " & _
          "BEGIN " & _
          " ALTER TABLE staff ADD isshow Varchar(3) NULL " & _
          " End"
        ' The unqualified name passed to Object_ID resolves in the default schema of the
        ' connecting login, which is the same schema the ALTER TABLE targets.
        ExecuteSQLStmt(stmt)
    End Sub
    Private Sub AlterTblPrintExpenditure()
        ' Unlike the column additions, this test is IF EXISTS: the type change runs every time the
        ' column is present, so each update re-issues the same ALTER COLUMN. If stored values
        ' can't convert to the new type, the ALTER fails.
        Dim stmt As String = "IF EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Amount') and Object_ID = Object_ID(N'tblPrintExpenditure')) " & _
          "BEGIN " & _
          " ALTER TABLE tblPrintExpenditure ALTER COLUMN Amount Decimal(18,2) NULL " & _
          " End"
        ' Decimal(18,2) keeps 16 digits before the point and 2 after, so the largest value is
        ' 9999999999999999.99, and a numeric value with more decimals, such as 12.345, is rounded
        ' to 12.35.
        ExecuteSQLStmt(stmt)

        ' ChequeAmt is checked and altered in its own batch, so its change does not depend on
        ' whether Amount exists.
        Dim stmt2 As String = "IF EXISTS(select * from sys.columns " & _
          " WHERE(Name = N'ChequeAmt') and Object_ID = Object_ID(N'tblPrintExpenditure')) " & _
         "BEGIN " & _
         " ALTER TABLE tblPrintExpenditure ALTER COLUMN ChequeAmt Decimal(18,2) NULL " & _
         " End"

        ExecuteSQLStmt(stmt2)
    End Sub
    Private Sub tblTeacherRemark()
        ' The type filter N'U' matches only user tables, so a view or another object with this
        ' name would not count as existing. CREATE TABLE would then fail on the name clash.
        Dim stmt As String = "IF NOT EXISTS (SELECT * FROM sys.objects " & _
    "WHERE object_id = OBJECT_ID(N'[dbo].[tblTeacherRemark]') AND type in (N'U')) " & _
    "BEGIN " & _
    "CREATE TABLE [dbo].[tblTeacherRemark] (" & _
        "[ID] int IDENTITY(1, 1) NOT NULL," & _
        "[Remark_Type] varchar(250) NULL," & _
        "[Remark_Data] varchar(250) NULL)" & _
    "ON [PRIMARY] " & _
    "End"
        ExecuteSQLStmt(stmt)
    End Sub
    Private Sub tblInventory()
        ' Creates the table only if it is absent. A table that already exists under this name is
        ' left as it is, even if its columns differ from the list below.
        Dim stmt As String = "IF NOT EXISTS (SELECT * FROM sys.objects " & _
           "WHERE object_id = OBJECT_ID(N'[dbo].[tblInventory]') AND type in (N'U')) " & _
           "BEGIN " & _
           "CREATE TABLE [dbo].[tblInventory](" & _
                "[id] int IDENTITY(1, 1) NOT NULL, " & _
                "[classname] [varchar](25) NULL," & _
                "[classid] [int] NULL," & _
                "[teacher] [varchar](50) NULL," & _
                "[nochair] [int] NULL," & _
                "[notable] [int] NULL," & _
                "[nocupboard] [int] NULL," & _
                "[nofans] [int] NULL," & _
                "[nolight] [int] NULL," & _
                "[chalkboard] [varchar](200) NULL," & _
                "[chairreplace] [varchar](3) NULL," & _
                "[chairrepair] [varchar](3) NULL," & _
                "[tablereplace] [varchar](3) NULL," & _
                "[tablerepair] [varchar](3) NULL," & _
                "[fanreplace] [varchar](3) NULL," & _
                "[fanrepair] [varchar](3) NULL," & _
                "[lightreplace] [varchar](3) NULL," & _
                "[lightrepair] [varchar](3) NULL," & _
                "[cupboardreplace] [varchar](3) NULL," & _
                "[cupboardrepair] [varchar](3) NULL," & _
                "[chalkboardrepair] [varchar](3) NULL," & _
                "[chalkboardreplace] [varchar](3) NULL," & _
                "[teachchreplace] [varchar](3) NULL," & _
                "[teachchrepair] [varchar](3) NULL," & _
                "[teachtareplace] [varchar](3) NULL," & _
                "[teachtarepair] [varchar](3) NULL," & _
                "[other] [varchar](200) NULL," & _
                "[remarks] [varchar](100) NULL," & _
                "[term] [varchar](10) NULL," & _
                "[academicyear] [varchar](10) NULL," & _
                "[recorddate] [date] NULL" & _
           ") ON [PRIMARY]" & _
           "End"
        ExecuteSQLStmt(stmt)
    End Sub
    Private Sub tblDestinyGradeSystem()
        ' The table gets one nullable column and no identity or key, so duplicate rows are
        ' allowed.
        Dim stmt As String = "IF NOT EXISTS (SELECT * FROM sys.objects " & _
         "WHERE object_id = OBJECT_ID(N'[dbo].[tblDestinyGradeSystem]') AND type in (N'U')) " & _
         "BEGIN " & _
            " CREATE TABLE [dbo].[tblDestinyGradeSystem] ( " & _
            "[Column_2] varchar(150) NULL" & _
         ") ON [PRIMARY]" & _
         "End"
        ExecuteSQLStmt(stmt)
    End Sub

    Private Sub AlterPrintStudentReport()
        ' Each column has its own existence check, so if one column is already there the other is
        ' still added.
        Dim stmt As String = "IF NOT EXISTS(select * from sys.columns " & _
          " WHERE(Name = N'OverallPosition') and Object_ID = Object_ID(N'PrintStudentReport')) " & _
         "BEGIN " & _
         " ALTER TABLE PrintStudentReport ADD OverallPosition Varchar(50) NULL " & _
         " End"
        ExecuteSQLStmt(stmt)

        ' stmt is reused for the second batch; the first was already run before it is overwritten.
        stmt = "IF NOT EXISTS(select * from sys.columns " & _
          " WHERE(Name = N'AverageScore') and Object_ID = Object_ID(N'PrintStudentReport')) " & _
         "BEGIN " & _
         " ALTER TABLE PrintStudentReport ADD AverageScore Varchar(50) NULL " & _
         " End"
        ExecuteSQLStmt(stmt)
    End Sub

    Private Sub AlterPrintIncomeExpenditure()
        ' Details is added as Varchar(50) NULL; existing rows receive NULL.
        Dim stmt As String = "IF NOT EXISTS(select * from sys.columns " & _
      " WHERE(Name = N'Details') and Object_ID = Object_ID(N'tblPrintIncomeExpenditure')) " & _
     "BEGIN " & _
     " ALTER TABLE tblPrintIncomeExpenditure ADD Details Varchar(50) NULL " & _
     " End"
        ExecuteSQLStmt(stmt)
    End Sub
    ''' <summary>
    ''' Public, unlike the other routines shown, but it follows the same guarded pattern and is
    ''' still called from the update sequence.
    ''' </summary>
    Public Sub tblWeeks()
        ' The table is created only when no user table of that name exists. ID starts at 1, and
        ' WeekName holds at most 10 characters.
        Dim stmt As String = "IF NOT EXISTS (SELECT * FROM sys.objects " & _
    "WHERE object_id = OBJECT_ID(N'[dbo].[tblWeeks]') AND type in (N'U')) " & _
    "BEGIN " & _
    "CREATE TABLE [dbo].[tblWeeks] (" & _
        "[ID] int IDENTITY(1, 1) NOT NULL," & _
        "[WeekName] varchar(10) NULL" & _
    ")" & _
    "ON [PRIMARY] " & _
    "End"
        ExecuteSQLStmt(stmt)
    End Sub
End Class
