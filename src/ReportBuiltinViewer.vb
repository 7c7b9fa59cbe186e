Option Compare Text
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
''' <summary>
''' The Tag set before Show names the report. On load, a local report is built from an embedded
''' .rdlc layout, school details, form values and at most one data source, and shown in print
''' layout.
''' </summary>
Public Class ReportBuiltinViewer
    ''' <summary>
    ''' Only the Catch at the end of GetReportSource uses this logger. It receives each failure's
    ''' message and stack trace before the same text is passed to SendEmail.
    ''' </summary>
    Dim el As ErrorLogger
    Dim StoreDataTable
    ''' <summary>
    ''' COUNT(*) returns one row, so the loop reads once. If the reader returns no row, the function
    ''' returns 0.
    ''' </summary>
    Private Function GetNumberOnRoll()
        ' No is assigned only inside the read loop, so its starting Int32 value of 0 is what comes
        ' back when Read never succeeds.
        Dim No As Int32
        Dim SQL As String
        ' The class comes from the same frmPrintReportSolvoLor combo that supplies the Class
        ' parameter, so the roll count and the class heading refer to the same class.
        SQL = "SELECT count(*) AS Roll FROM student where class=" & DBCombo(frmPrintReportSolvoLor.cboClass)
        Dim rd As SqlDataReader
        ' CreateReader runs the count query and returns an open reader. The reader is closed right
        ' after the loop, before the count is returned.
        rd = CreateReader(SQL)
        While rd.Read
            Dim vno
            ' The column is aliased Roll but read as "roll". SqlDataReader falls back to a
            ' case-insensitive name match when no exact match exists.
            vno = rd("roll")
            ' vno holds the column as an Object, and DBGetInteger turns it into the Int32 kept in
            ' No. COUNT(*) never yields NULL in SQL, so a class with 32 matching students gives
            ' vno 32 and No 32.
            No = DBGetInteger(vno)
        End While
        rd.Close()
        ' The local is cleared after Close, so nothing in this function refers to the finished
        ' reader again.
        rd = Nothing
        ' The function has no As clause, so this Int32 leaves as an Object. SolvoLorReport1 stores
        ' it back into an Int32 named Roll.
        Return No
    End Function
    ''' <summary>
    ''' Me.Tag must hold a report name before the form loads. It is converted to text for
    ''' GetReportSource.
    ''' </summary>
    Private Sub ReportBuiltinViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Tag is an Object, and passing it to the String parameter converts it implicitly. An
        ' unset Tag arrives as Nothing, which equals none of the non-empty Case labels, so only
        ' the display settings at the end run. This handler runs on Load, so the Tag is read once,
        ' when the form is first shown.
        GetReportSource(Me.Tag)
    End Sub
    ''' <summary>
    ''' Most cases follow the same order: local mode, layout, parameters, then one data source.
    ''' Receipts and the admission form use parameters only. The school logo is read once, before
    ''' the Select, and shared by every case.
    ''' </summary>
    Private Sub GetReportSource(ByVal ReportType As String)
        ' The whole build sits in this Try, including the logo read and RefreshReport. An
        ' exception from any case skips every later step, including RefreshReport when it comes
        ' first, and ends in the single Catch at the bottom.
        Try
            Dim SchoolDirectAddSQL As String
            Dim exist As Byte
            Dim imgdata() As Byte
            Dim str As String
            ' Base64Logo is declared before the Select so that every case passes the same logo,
            ' read and encoded once, as its SchoolLogo parameter.
            Dim Base64Logo As String
            ' The query has no WHERE clause, so it reads every row of school_details. The loop
            ' below keeps only what the last row read supplies.
            SchoolDirectAddSQL = "SELECT school_logo FROM school_details"
            Dim rdrImage As SqlDataReader
            rdrImage = CreateReader(SchoolDirectAddSQL)
            ' This inner Try has a Finally but no Catch. The reader is closed whether or not the
            ' cast throws, and any exception then moves on to the outer Catch.
            Try
            While rdrImage.Read
                ' A NULL school_logo makes this cast throw, and the whole report then fails in the
                ' Catch. With several rows in school_details, the last row's logo is used. With no
                ' rows, Base64Logo stays Nothing.
                imgdata = CType(rdrImage("school_logo"), Byte())
                ' Report parameters carry text, so the logo bytes travel as Base64. Every case
                ' declares the logo as image/jpeg, whatever format the stored bytes are in.
                Base64Logo = System.Convert.ToBase64String(imgdata)
            End While
            Finally
                rdrImage.Close()
            End Try
            ' The Finally has already closed the reader, so clearing the variable only ensures the
            ' closed logo reader is not touched in the cases below.
            rdrImage = Nothing
            ' The file uses Option Compare Text, so these Case labels match regardless of letter
            ' case: a Tag of "house" selects "House". Spaces still count, so "Student Details"
            ' must keep its space. A Tag that matches no label builds no report, and the code goes
            ' straight to the display settings at the end.
            Select Case ReportType
                ' The Inventory report carries the full school header, meaning name, location,
                ' contact, email, website, logo with its MIME type, and motto. Its one data source
                ' runs SQL text taken from frmClassInventoryRecords.
                Case "Inventory"

                    ' LocalReport is used only in local processing mode, so each case switches to
                    ' Local before touching it.
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    ' Lc refers to the viewer's own LocalReport object. The layout, parameters and
                    ' data sources set through it are therefore the ones RefreshReport renders at
                    ' the end.
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    ' All of a case's parameters go into one list and reach the report in a single
                    ' SetParameters call. A value that is still Nothing, such as Base64Logo when
                    ' school_details has no rows, is added under its name like any other.
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    ' The report sees only parameter names, not variable names. SchoolTel1 is
                    ' published as SchoolContact here and in every other case that sends a contact
                    ' number.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    ' Every case that sends SchoolLogo also sends LogoMimeType, except
                    ' PrintStaffList and PrintStudentList.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    ' The layout must be set before SetParameters. LocalReport checks each
                    ' parameter name against the loaded report definition and throws for a name
                    ' that definition does not declare.
                    Lc.ReportEmbeddedResource = "elneTec.ReportInventory.rdlc"
                    ' SetParameters hands over all eight values at once. ReportInventory.rdlc must
                    ' give a default to any parameter it declares that this list does not contain.
                    Lc.SetParameters(SchoolInfo)
                    ' A ReportDataSource pairs a dataset name with the rows to bind. It gets its
                    ' name and its table in the next steps, before it is added to the report.
                    Dim ReportSource As New ReportDataSource

                    ' This name must equal the dataset name inside the .rdlc exactly. If it
                    ' differs, rendering stops with an error that no data source was supplied for
                    ' that dataset.
                    ReportSource.Name = "elneTec_ReportSchemaInventory"
                    ' The SQL text sits in a label on another form, referenced through its default
                    ' instance. That form must have filled the label before this window loads, or
                    ' the label's designer text is run as SQL.
                    ReportSource.Value = CreateDataTable(frmClassInventoryRecords.lblsql.Text)
                    ' Clearing first leaves exactly one data source on the viewer, so a source
                    ' added earlier on this LocalReport is not kept next to the new one.
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The House report sends only SchoolName, so ReportHouseInfo.rdlc must give every
                ' other parameter it declares a default.
                Case "House"

                    ' The inner join leaves out students whose House has no matching house row.
                    ' Houses with no students do not appear either.
                    Dim stmt As String = "SELECT COUNT(Student.House) AS NoOfStudent, house.housename FROM Student INNER JOIN house ON Student.House = house.id GROUP BY Student.House,house.housename"

                    ' The switch to Local is repeated inside each case rather than made once above
                    ' the Select. Any new case must make it too before using LocalReport.
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))

                    ' As in Inventory, the layout is set before SetParameters, so the single
                    ' SchoolName name is checked against ReportHouseInfo.rdlc.
                    Lc.ReportEmbeddedResource = "elneTec.ReportHouseInfo.rdlc"
                    Lc.SetParameters(SchoolInfo)
                    Dim ReportSource As New ReportDataSource

                    ReportSource.Name = "elneTec_ReportSchemaHouse"
                    ' CreateDataTable runs the grouped query. Two students with House 1 and one
                    ' with House 2 give two rows, with NoOfStudent 2 and 1, each beside its
                    ' housename.
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The admission-date report takes its query and its range labels from
                ' frmDateAdmitted. That form must have filled lblSqlText and set its pickers
                ' before this window loads.
                Case "DateAdmitted"

                    ' The admission query is built by frmDateAdmitted. The pickers below only
                    ' label the report with the chosen range.
                    Dim stmt As String = frmDateAdmitted.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    ' Here the layout is set before the parameter list is even built. Only its
                    ' place ahead of SetParameters matters for the name check.
                    Lc.ReportEmbeddedResource = "elneTec.ReportDateAdmitted.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' The DateTimePicker values are turned into text for the parameter. A value
                    ' carrying a time of day keeps that time in the text.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmDateAdmitted.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmDateAdmitted.dtpEndDate.Value))
                    ' Five parameters go to ReportDateAdmitted.rdlc, and the two dates arrive as
                    ' text, not as Date values.
                    Lc.SetParameters(SchoolInfo)


                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaDateAdmitted"
                    ' This passes lblSqlText.Text again instead of stmt. Nothing between the two
                    ' reads changes the label, so both hold the same SQL text.
                    ReportSource.Value = CreateDataTable(frmDateAdmitted.lblSqlText.Text)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' The staff list reads its SQL from frmStaffList and sends only the school name
                ' and the logo.
                Case "PrintStaffList"

                    Dim stmt As String = frmStaffList.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportStaffList.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    ' No LogoMimeType follows the logo here. ReportStaffList.rdlc must therefore
                    ' either not declare that parameter or give it a default.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    Lc.SetParameters(SchoolInfo)


                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaStaffList"
                    ' The rows are whatever the label's SQL returns. This case adds no filter of
                    ' its own.
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The father, mother and guardian cases share one shape: SQL from their own form's
                ' label, that form's selected class as Department, and the logo with its MIME
                ' type.
                Case "PrintFather"
                    Dim stmt As String = frmFather.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Lc.ReportEmbeddedResource = "elneTec.ReportFather.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    ' Department carries the combo's displayed text, so the heading shows the
                    ' class name exactly as the user sees it on frmFather.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Department", frmFather.cboSelectClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)


                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaFather"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' This case has the same shape as PrintFather but reads frmMother's label and
                ' combo. Only the layout and dataset names change.
                Case "PrintMother"
                    Dim stmt As String = frmMother.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Lc.ReportEmbeddedResource = "elneTec.ReportMother.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Department", frmMother.cboSelectClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)


                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaMother"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' This case has the same shape again, reading frmGuardian. ReportGuardian.rdlc
                ' must declare the same four parameter names.
                Case "PrintGuardian"
                    Dim stmt As String = frmGuardian.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Lc.ReportEmbeddedResource = "elneTec.ReportGuardian.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Department", frmGuardian.cboSelectClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)


                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaGuardian"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The year-admission report reads its SQL, term, year and date range from
                ' frmYearAdmitted, which must be filled before this window loads.
                Case "YearAdmitted"

                    Dim stmt As String = frmYearAdmitted.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportYearAdmitted.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmYearAdmitted.cboTerm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ClassName", frmYearAdmitted.cboAcadYear.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", frmYearAdmitted.cboAcadYear.Text))
                    ' As in DateAdmitted, the picker values become text. This case does not use
                    ' them in the query, which comes whole from frmYearAdmitted's label.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmYearAdmitted.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmYearAdmitted.dtpEndDate.Value))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaYearAdmitted"
                    ' The label is read again here instead of stmt, which gives the same text.
                    ReportSource.Value = CreateDataTable(frmYearAdmitted.lblSqlText.Text)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The class list sends only SchoolName and reads the Class table with no filter.
                Case "Class"
                    ' The dataset receives only these three columns, so these are the only fields
                    ' ReportClassInfo.rdlc gets values for.
                    Dim stmt As String = "SELECT isshow,Classname,no_on_roll FROM Class"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))


                    Lc.ReportEmbeddedResource = "elneTec.ReportClassInfo.rdlc"
                    Lc.SetParameters(SchoolInfo)
                    Dim ReportSource As New ReportDataSource
                    ' This prefix differs from most cases but must match the dataset name inside
                    ' ReportClassInfo.rdlc, so it is kept as written.
                    ReportSource.Name = "galveza_ReportSchemaClasses"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The student ledger prints every row of tblStudentLedger with the school name and
                ' logo.
                Case "StudentLedger"
                    Dim stmt As String = "SELECT * FROM tblStudentLedger"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' The layout is assigned after the list is built but still before
                    ' SetParameters, and that order is all the parameter check needs.
                    Lc.ReportEmbeddedResource = "elneTec.ReportStudentLedger.rdlc"
                    Lc.SetParameters(SchoolInfo)
                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaStudentLedger"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' Programs are printed in full with only SchoolName, the same shape as the House
                ' and Class cases.
                Case "Program"
                    Dim stmt As String = "SELECT * FROM Programs"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))

                    Lc.ReportEmbeddedResource = "elneTec.ReportProgramInfo.rdlc"
                    Lc.SetParameters(SchoolInfo)
                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaPrograms"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The attendance report builds its own filtered query from four frmAttendance
                ' combos. The class combo is passed as a control to DBCombo, while the others pass
                ' their text through DBText.
                Case "PrintClassAttendance"

                    ' The same class, term and year combos feed the header parameters below, so
                    ' the heading matches the rows selected here.
                    Dim stmt As String = "SELECT firstname,lastname,tblweeklyattendance.* FROM student " &
                                         " INNER JOIN tblweeklyattendance ON student.student_id=tblweeklyattendance.StudentID " &
                                         " WHERE classID=" & DBCombo(frmAttendance.cboClass) & " AND Term=" & DBText(frmAttendance.cboTerm.Text) &
                                         " AND AcademicYear=" & DBText(frmAttendance.cboAcademicYear.Text) & " AND WeekName=" & DBText(frmAttendance.cboWeek.Text) &
                                         " ORDER BY FirstName Desc"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportClassAttendance.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmAttendance.cboTerm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ClassName", frmAttendance.cboClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", frmAttendance.cboAcademicYear.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' Six parameters go in. Term, ClassName and AcademicYear are taken straight
                    ' from the combos' text.
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaClassAttendance"
                    ' The inner join leaves out a student with no tblweeklyattendance row for the
                    ' chosen week. Rows come in descending first-name order, so a student named
                    ' Zara is listed before one named Adam.
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' The fee schedule prints whatever tblPrintMonthlyBilPreview holds, headed with
                ' the school details and with the student and period shown on
                ' frmReceiveMonthlyFees.
                Case "PrintFeeSchedule"

                    ' The query has no filter, so whatever rows this table holds when the report
                    ' opens are printed. It must already contain only this bill's rows.
                    Dim stmt As String = "SELECT * FROM tblPrintMonthlyBilPreview"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportMonthlyBillPreview.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' StudentID and StudentName come from labels on frmReceiveMonthlyFees. The
                    ' header therefore names the student that form shows, whatever rows the table
                    ' holds.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", frmReceiveMonthlyFees.lblStudentID.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", frmReceiveMonthlyFees.lblName.Text))
                    ' This joins month, term and year as "month, term / year". For example, "May",
                    ' "T2" and "AY" give "May, T2 / AY".
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("MonthTermAcademicYear", frmReceiveMonthlyFees.cboMonth.Text + ", " + frmReceiveMonthlyFees.PaymentTerm + " / " + frmReceiveMonthlyFees.cboAcademicYear.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    ' The parameter named txtSchoolName receives the text that ToString gives for
                    ' the SystemFont setting.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("txtSchoolName", My.Settings.SystemFont.ToString()))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaPrintMonthlyBill"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The class list reads its SQL and class name from frmPrintClassList. The term and
                ' year come from CurrentTerm and CurrentAcademicYear.
                Case "PrintClassList"

                    Dim stmt As String = frmPrintClassList.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportClassList.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    ' Term and AcademicYear follow CurrentTerm and CurrentAcademicYear, whatever
                    ' frmPrintClassList has selected.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", CurrentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ClassName", frmPrintClassList.cboSelectClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaClassList"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The arrears report sends the school name and logo and takes its SQL from one of
                ' two forms' labels, chosen below.
                Case "PrintArrears"


                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Lc.ReportEmbeddedResource = "elneTec.ReportPrintArrears.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ' The dataset name is set before the SQL is chosen. Its Value is filled only
                    ' once SelectSql is known.
                    ReportSource.Name = "elneTec_ReportSchemaArrears"
                    Dim SelectSql As String
                    ' A non-empty SQL text on frmSystemTray wins. The frmSendSMSFeeArrears text is
                    ' used only when the tray label is empty, and under Option Compare Text a
                    ' Nothing label also counts as empty.
                    If frmSystemTray.lblSqlText.Text = String.Empty Then
                        SelectSql = frmSendSMSFeeArrears.lblSqlText.Text
                    Else
                        SelectSql = frmSystemTray.lblSqlText.Text
                    End If


                    ' Whichever label was chosen, its text is run as it stands. This case adds no
                    ' condition of its own.
                    ReportSource.Value = CreateDataTable(SelectSql)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' The fee-status report takes its SQL and its ReportType text from frmFullPayment.
                Case "FeePaymentStatus"
                    Dim stmt As String = frmFullPayment.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportFeeStatus.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' ReportType is the status combo's text, so the heading names the status
                    ' picked on frmFullPayment.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReportType", frmFullPayment.cboStatus.Text))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaFeePaymentStatus"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                Case "OtherStaffInfo"


                    ' No parameters are set, so ReportOtherStaffInfo.rdlc must not require any
                    ' without a default.
                    Dim stmt As String = "SELECT * FROM other_instru_info"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportOtherStaffInfo.rdlc"

                    Dim ReportSource As New ReportDataSource
                    ' This name must stay as ReportOtherStaffInfo.rdlc declares it, even though
                    ' its prefix differs from most cases.
                    ReportSource.Name = "galveza_ReportSchemaOtherStaffInfo"
                    ' The whole other_instru_info table is bound, so the layout receives every
                    ' column the table has.
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' Like OtherStaffInfo, this case sets no parameters and reads one whole table.
                Case "OtherStudentInfo"

                    ' No parameters are set, so ReportOtherStudentInfo.rdlc must not require any
                    ' parameter that lacks a default.
                    Dim stmt As String = "SELECT * FROM other_stu_info"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportOtherStudentInfo.rdlc"

                    Dim ReportSource As New ReportDataSource
                    ' This name must stay as ReportOtherStudentInfo.rdlc declares it, even though
                    ' its prefix differs from most cases.
                    ReportSource.Name = "galveza_ReportSchemaOtherStudentInfo"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' The feeding-fee report filters tblFeedingFee by the student label and the year
                ' and term combos on frmFeedingFee.
                Case "FeedingFee"

                    ' Rows are limited to one student, year and term, and are listed in ID order.
                    Dim stmt As String = "SELECT * FROM tblFeedingFee WHERE StudentID=" & DBText(frmFeedingFee.lblStudentID.Text) & " AND AcademicYear=" & DBText(frmFeedingFee.cboAcademicYear.Text) & " AND Term=" & DBText(frmFeedingFee.cboTerm.Text) & " ORDER BY ID"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportFeedingFee.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' The heading uses CurrentTerm and CurrentAcademicYear, while the rows are
                    ' filtered by frmFeedingFee's combos. Heading and rows name the same term and
                    ' year only when those combos hold the current values.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", CurrentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaFeedingFee"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The feeding-fee-received report takes its SQL and date range from
                ' frmReportFeedingFeeTermly and labels itself with fixed ReportType text.
                Case "FeedingFeeReceived"

                    ' The termly receipts of the range frmReportFeedingFeeTermly searched, as its grid lists them.
                    Dim stmt As String = frmReportFeedingFeeTermly.lblSqlText.Text

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportFeedingFeeReceived.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' TransportationFeeReceived sends this same layout the text "Transportation
                    ' Fee" here. ReportType is the only parameter whose value differs between
                    ' those two cases.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReportType", "Feeding Fee"))
                    ' ToShortDateString keeps only the date part, in the current culture's short
                    ' format.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmReportFeedingFeeTermly.dtpStartDate.Value.ToShortDateString()))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmReportFeedingFeeTermly.dtpEndDate.Value.ToShortDateString()))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaFeedingFeeReceived"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' The transport fee report mirrors FeedingFee, reading the student, year and term
                ' from frmTransportationFee.
                Case "TransportationFee"
                    ' Rows are limited to one student, year and term from frmTransportationFee and
                    ' are listed in ID order.
                    Dim stmt As String = "SELECT * FROM tblTransportationFee WHERE StudentID=" & DBText(frmTransportationFee.lblStudentID.Text) & " AND AcademicYear=" & DBText(frmTransportationFee.cboAcademicYear.Text) & " AND Term=" & DBText(frmTransportationFee.cboTerm.Text) & " ORDER BY ID"


                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportTransportationFee.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' As in FeedingFee, the heading shows CurrentTerm and CurrentAcademicYear
                    ' rather than the combo values used in the query.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", CurrentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ' This name has no prefix and must match ReportTransportationFee.rdlc exactly.
                    ReportSource.Name = "ReportSchemaTransportationFee"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' This case shares its layout, its dataset name and its date source with
                ' FeedingFeeReceived. Only the ReportType text differs.
                Case "TransportationFeeReceived"

                    ' The SQL comes from the same frmReportFeedingFeeTermly label that
                    ' FeedingFeeReceived reads. That form must therefore hold the transport query
                    ' when this case runs.
                    Dim stmt As String = frmReportFeedingFeeTermly.lblSqlText.Text


                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    ' This case shares the feeding-fee-received layout and data source name. Only
                    ' the table and the ReportType text differ, so tblTransportFeesPaid must
                    ' expose the columns that layout expects.
                    Lc.ReportEmbeddedResource = "elneTec.ReportFeedingFeeReceived.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReportType", "Transportation Fee"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmReportFeedingFeeTermly.dtpStartDate.Value.ToShortDateString()))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmReportFeedingFeeTermly.dtpEndDate.Value.ToShortDateString()))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ' The dataset name is the feeding-fee one because the layout set above is
                    ' ReportFeedingFeeReceived.rdlc, which declares that name.
                    ReportSource.Name = "elneTec_ReportSchemaFeedingFeeReceived"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The daily cash report prints tblPrintDailyCash in full, headed with the range
                ' from frmDailyCashBook.
                Case "DailyCash"

                    ' The StartDate and EndDate parameters only label the report.
                    ' tblPrintDailyCash is read in full.
                    Dim stmt As String = "Select * FROM tblPrintDailyCash"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportDailyCashBook.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' Both picker values are converted to text for the parameters, including any
                    ' time of day they carry.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmDailyCashBook.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmDailyCashBook.dtpEndDate.Value))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaDailyCash"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The scholarship rows come from frmReportStudentonScholarship's SQL label, sent
                ' with the school name and logo only.
                Case "StudentOnScholarship"
                    Dim stmt As String = frmReportStudentonScholarship.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportStudentOnScholarship.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaStudentOnScholarship"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                ' Subjects are printed with the school name and logo, and only the two selected
                ' columns reach the layout.
                Case "Subject"
                    ' Subjects are listed alphabetically, then by category within each name.
                    Dim stmt As String = "SELECT SubjectName,Category FROM Subject ORDER BY SubjectName,Category"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' The layout is assigned between building the list and calling SetParameters,
                    ' which keeps the required order.
                    Lc.ReportEmbeddedResource = "elneTec.ReportSubjects.rdlc"
                    Lc.SetParameters(SchoolInfo)
                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaSubject"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The student details report loads one student's photo by the ID on
                ' EditStudentInfo. It then binds the PrintStudentInfo table and sends the full
                ' school header together with that photo.
                Case "Student Details"
                    Dim RdImage As SqlDataReader
                    Dim imgdatae() As Byte
                    Dim Base64StudentImage As String
                    ' The ID passes through DBText before it is joined into the SQL, and it is
                    ' matched against Student_id.
                    Dim StudentImageSQL As String = "SELECT Image FROM Student WHERE Student_id=" & DBText(EditStudentInfo.txtStudent_ID.Text)
                    ' CreateReader returns an open reader over the matching photo rows, and it is
                    ' closed right after the loop.
                    RdImage = CreateReader(StudentImageSQL)
                    While RdImage.Read
                        ' The DBNull check keeps the cast from throwing for a student without a
                        ' photo, who gets an empty string. If no student row matches, the loop
                        ' never runs and Base64StudentImage stays Nothing.
                        If (RdImage("Image") IsNot DBNull.Value) Then
                            imgdatae = CType(RdImage("Image"), Byte())
                            Base64StudentImage = System.Convert.ToBase64String(imgdatae)
                        Else
                            Base64StudentImage = ""
                        End If
                    End While
                    RdImage.Close()
                    RdImage = Nothing
                    ' Whatever rows PrintStudentInfo holds when the report opens are printed. The
                    ' photo query above filters by student, but this query does not.
                    Dim SelectSql As String = "SELECT * FROM PrintStudentInfo"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    ' This case names its LocalReport variable local instead of Lc, but it is the
                    ' same viewer object.
                    Dim local As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' StudentPix and PixMimeType mirror the logo pair. The photo goes as Base64
                    ' text and is declared as image/jpeg whatever its stored format.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentPix", Base64StudentImage))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PixMimeType", "image/jpeg"))


                    local.ReportEmbeddedResource = "elneTec.ReportStudentDetails.rdlc"
                    local.SetParameters(SchoolInfo)

                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaStudentDetails"
                    reportSource.Value = CreateDataTable(SelectSql)
                    local.DataSources.Clear()
                    local.DataSources.Add(reportSource)


                ' No data source is added here. The admission form prints from parameters alone.
                Case "PrintableForm"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    ' This form sends no SchoolWebsite, so ReportPrintableAdmissionForm.rdlc must
                    ' not require one without a default.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.ReportEmbeddedResource = "elneTec.ReportPrintableAdmissionForm.rdlc"
                    Lc.SetParameters(SchoolInfo)
                ' The terminal report resolves a student ID, loads that student's photo and the
                ' reopening date, and then binds PrintStudentReport.
                Case "StudentTerminalReport"


                    Dim RdImage As SqlDataReader
                    Dim imgdatae() As Byte
                    Dim Base64StudentImage As String
                    Dim StudentImageSQL As String
                    Dim studentid As String
                    ' A non-empty ID left in EditStudentInfo takes precedence over the label on
                    ' frmStudentReport, whichever form opened this report.
                    If EditStudentInfo.txtStudent_ID.Text <> "" Then
                        studentid = EditStudentInfo.txtStudent_ID.Text
                    Else
                        studentid = frmStudentReport.lblStudentID.Text
                    End If

                    ' The chosen ID, whichever form it came from, is the only filter on the photo
                    ' query.
                    StudentImageSQL = "SELECT Image FROM Student WHERE Student_id=" & DBText(studentid)
                    RdImage = CreateReader(StudentImageSQL)
                    While RdImage.Read
                        ' This uses the same guard as Student Details: a NULL photo gives "", and
                        ' a missing student row leaves the value Nothing.
                        If (RdImage("Image") IsNot DBNull.Value) Then
                            imgdatae = CType(RdImage("Image"), Byte())
                            Base64StudentImage = System.Convert.ToBase64String(imgdatae)
                        Else
                            Base64StudentImage = ""
                        End If
                    End While
                    RdImage.Close()
                    RdImage = Nothing

                    ' GetReOpeningDate returns an Object holding a Date, and storing it here
                    ' converts it back to Date. When tblReOpeningDate is empty, this is the
                    ' default Date.
                    Dim ReOpeningDate As Date = GetReOpeningDate()
                    ' PrintStudentReport is read unfiltered, so it must hold only the student
                    ' being reported when this runs.
                    Dim SelectSql As String = "SELECT * FROM PrintStudentReport"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    ' The Date is converted to text in the current culture's format, so the layout
                    ' receives a formatted string, not a date value.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReOpeningDate", ReOpeningDate))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    ' Percentage1 and Percentage2 are read as they stand when the form loads and
                    ' are converted to text for the layout.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Percentage1", Percentage1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Percentage2", Percentage2))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentPix", Base64StudentImage))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PixMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))


                    Lc.ReportEmbeddedResource = "elneTec.ReportTerminal.rdlc"
                    Lc.SetParameters(SchoolInfo)

                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaTerminalReport"
                    reportSource.Value = CreateDataTable(SelectSql)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)

                ' The voucher prints one expense, selected by the voucher number shown on the
                ' Expenses form.
                Case "PrintVoucher"
                    ' Style 105 turns the date into dd-mm-yyyy text, so the layout receives text
                    ' of ten characters, not a date value.
                    Dim stmt As String = "SELECT refNo,CONVERT(VARCHAR(10), dateofexpense, 105) AS dateofexpense,ReceivedBy,AmountInWords,CategoryName,AuthorizedBy,expensename,Amount,EnteredBy FROM vwExpenditure WHERE RefNo=" & DBText(Expenses.lblVoucherNumber.Text)

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    ' SchoolWebsite is sent as an empty string, so the voucher layout receives no
                    ' website text.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", ""))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.ReportEmbeddedResource = "elneTec.ReportVoucher.rdlc"
                    Lc.SetParameters(SchoolInfo)

                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaVoucher"
                    reportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)
                ' The fee summary header takes its term, year and class from three
                ' frmTotalFeeSummary combos and sends an empty website.
                Case "PrintFeeSummary"

                    ' The term, year and class shown in the header come from frmTotalFeeSummary.
                    ' The rows come unfiltered from tblPrintFeeSummary.
                    Dim stmt As String = "SELECT * FROM tblPrintFeeSummary"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    ' As in the voucher, SchoolWebsite is sent empty here.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", ""))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmTotalFeeSummary.cboTerm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", frmTotalFeeSummary.cboAcademicYear.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ClassForm", frmTotalFeeSummary.cboClass.Text))
                    Lc.ReportEmbeddedResource = "elneTec.ReportFeeSummary.rdlc"
                    Lc.SetParameters(SchoolInfo)

                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaFeeSummary"
                    reportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)

                Case "TerminalReportGraph"

                    ' No parameters are set here. The graph layout runs from the ClassReport rows
                    ' alone.
                    Dim stmt As String = "SELECT * FROM ClassReport"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport
                    ' Six cases skip SetParameters: this one, OtherStaffInfo, OtherStudentInfo,
                    ' PrintCurrentStock, SolvoLorReport and SolvoLorReportPreschool.
                    Lc.ReportEmbeddedResource = "elneTec.ReportSubjectGraph.rdlc"

                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaTerminalGraph"
                    reportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)
                ' The store issue voucher selects every tblIssues row whose receipt number matches
                ' the first grid row on frmIssue.
                Case "PrintStoreIssue"
                    ' The receipt number comes from the first row of the issues grid. An empty
                    ' grid makes Rows(0) throw, and control goes to the Catch.
                    Dim StudentImageSQL As String = "SELECT * FROM tblIssues WHERE receiptNo=" & DBNum(frmIssue.dgvIssues.Rows(0).Cells("colReceipNo").Value)

                    ' stmt holds the same text as StudentImageSQL, and the issue query runs
                    ' through it below.
                    Dim stmt As String = StudentImageSQL

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportSIV.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    ' Only school details are sent as parameters, so every issue detail on the
                    ' voucher comes from the tblIssues rows.
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ' SalesReport passes this same data source name to a different layout. Both
                    ' .rdlc files must declare a dataset called elneTec_ReportSchemaSale.
                    ReportSource.Name = "elneTec_ReportSchemaSale"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The sales report selects issues dated between the two frmIssueReport pickers and
                ' labels the report with the same two values.
                Case "SalesReport"
                    ' BETWEEN includes issues on both end dates.
                    Dim StudentImageSQL As String = "SELECT * FROM tblIssues WHERE DateIssued BETWEEN " & DBDate(frmIssueReport.dtpStartDate.Value) & " AND " & DBDate(frmIssueReport.dtpEndDate.Value)

                    ' As in PrintStoreIssue, stmt holds the same query text as StudentImageSQL.
                    Dim stmt As String = StudentImageSQL

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportDailySales.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    ' The query formats the dates through DBDate, but these parameters receive the
                    ' picker values converted directly to text.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmIssueReport.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmIssueReport.dtpEndDate.Value))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ' This is the same dataset name as PrintStoreIssue, so tblIssues rows reach
                    ' ReportDailySales.rdlc under that name.
                    ReportSource.Name = "elneTec_ReportSchemaSale"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The income and expenditure report reads the whole table in a fixed line order,
                ' headed with the range from frmIncomeExpenditure.
                Case "IncomeExpenditure"
                    ' Each listed Details value sorts by its CASE rank, and DESC puts Salaries (4)
                    ' first, then Ssnit (3), 2nd Tier (2) and Ghana Revenue Authority (1). Any
                    ' other Details value gives NULL, which SQL Server sorts as the lowest value,
                    ' so those rows come after the four named lines. Whether a value matches a
                    ' label depends on the column collation.
                    Dim stmt As String = "SELECT * FROM tblPrintIncomeExpenditure ORDER BY  CASE Details  WHEN 'Ghana Revenue Authority' THEN 1  WHEN '2nd Tier' THEN 2  WHEN 'Ssnit' THEN 3  WHEN 'Salaries' THEN 4  END desc"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportIncomeExpenditure.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    ' Neither date filters tblPrintIncomeExpenditure here. They appear only in the
                    ' heading.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmIncomeExpenditure.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmIncomeExpenditure.dtpEndDate.Value))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaPrintIncomeExpenditure"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)

                Case "Expenditure"
                    ' The date range and category only label the report. tblPrintExpenditure is
                    ' read in full.
                    Dim stmt As String = "SELECT * FROM tblPrintExpenditure"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportExpenditure.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmExpenditureReport.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmExpenditureReport.dtpEndDate.Value))
                    ' ExpenseType is the category combo's text, shown as a label next to the date
                    ' range.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ExpenseType", frmExpenditureReport.cboExpenseCategory.Text))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaPrintExpenditure"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The summary reads the same table as IncomeExpenditure but binds it to a separate
                ' layout and dataset name.
                Case "IncomeExpenditureSummary"
                    ' With no ORDER BY, row order is left to the server and the layout, unlike the
                    ' detailed report above.
                    Dim stmt As String = "SELECT * FROM tblPrintIncomeExpenditure"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportIncomeExpenditureSummary.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StartDate", frmIncomeExpenditureSummary.dtpStartDate.Value))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("EndDate", frmIncomeExpenditureSummary.dtpEndDate.Value))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaPrintIncomeExpenditureSummary"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The single-student bill loads the photo of the student on the Bill form, the
                ' reopening date and the bill notes, and then binds PrintStudentBill.
                Case "StudentBillReport"
                    Dim rd As SqlDataReader
                    Dim imgdatae() As Byte
                    Dim Base64StudentImage As String
                    ' The photo query takes its student ID from the label on the Bill form.
                    Dim StudentImageSQL As String = "SELECT Image FROM Student WHERE Student_id=" & DBText(Bill.lblStudentID.Text)
                    rd = CreateReader(StudentImageSQL)
                    While rd.Read
                        ' A NULL photo gives "" and a missing student row leaves Nothing, as for
                        ' the terminal report.
                        If (rd("Image") IsNot DBNull.Value) Then
                            imgdatae = CType(rd("Image"), Byte())
                            Base64StudentImage = System.Convert.ToBase64String(imgdatae)
                        Else
                            Base64StudentImage = ""
                        End If
                    End While
                    rd.Close()
                    rd = Nothing
                    ' As in the terminal report, an empty tblReOpeningDate leaves the default
                    ' Date.
                    Dim ReOpeningDate As Date = GetReOpeningDate()
                    ' note grows only inside the loop below. The query has no ORDER BY, so the
                    ' rows are joined in the order the server returns them.
                    Dim note As String
                    Dim SirSQL As String = "SELECT Note FROM tblBillNote"
                    Dim rdr As SqlDataReader = CreateReader(SirSQL)
                    While rdr.Read
                        ' Each note row becomes "." plus its text and two line breaks. Rows "A"
                        ' and "B" give ".A", a blank line, ".B" and a blank line. When tblBillNote
                        ' has no rows, note stays Nothing, and &= treats Nothing as empty text.
                        note &= "." & DBGetText(rdr("Note")) & vbCrLf & vbCrLf
                    End While
                    rdr.Close()
                    rdr = Nothing
                    ' PrintStudentBill is read unfiltered, so its rows must belong to the student
                    ' whose photo is loaded above.
                    Dim SelectSql As String = "SELECT * FROM PrintStudentBill"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Lc.ReportEmbeddedResource = "elneTec.ReportBill.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReOpeningDate", ReOpeningDate))
                    ' Note carries the joined text with its line breaks, so the layout receives
                    ' one multi-line string.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Note", note))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentPix", Base64StudentImage))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PixMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    ' BillMonth is the search month chosen on frmMonthlyBill, not a value taken
                    ' from the bill rows.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("BillMonth", frmMonthlyBill.cboSearchMonth.Text))
                    Lc.SetParameters(SchoolInfo)

                    Dim ReportSource As New ReportDataSource
                    ' This name must stay as ReportBill.rdlc declares it, even though its prefix
                    ' differs from most cases.
                    ReportSource.Name = "galveza_ReportSchemaBill"
                    ReportSource.Value = CreateDataTable(SelectSql)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The teaching staff profile selects the vwStaffInformation rows for the ID on
                ' EditStaffInfo and sends the full school header.
                Case "TeachingStudentInfo"

                    Dim SelectSql As String = "SELECT * FROM vwStaffInformation WHERE StaffID=" & DBText(EditStaffInfo.txtStaff_ID.Text)

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportTeachingStaff.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    Lc.SetParameters(SchoolInfo)


                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaStaffInfo"
                    reportSource.Value = CreateDataTable(SelectSql)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)
                ' The product list sends only ItemCategory, with no school details, and sorts
                ' items by ItemName.
                Case "PrintProductList"
                    Dim category As String = frmProductList.cboCategory.Text
                    Dim selectsql As String
                    ' Under Option Compare Text this match ignores case. Any other category text
                    ' filters vwItemCategory to that one CategoryName.
                    If category = "AllStudentBillReport" Then
                        ' When the category text is "AllStudentBillReport", the WHERE clause is
                        ' dropped and every row of vwItemCategory is listed.
                        selectsql = "SELECT ItemName,ItemCode,CategoryName FROM vwItemCategory ORDER BY ItemName"
                    Else
                        ' Any other category text becomes an exact CategoryName filter.
                        selectsql = "SELECT ItemName,ItemCode,CategoryName FROM vwItemCategory WHERE CategoryName=" & DBText(category) & " ORDER BY ItemName"
                    End If

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    ' ItemCategory repeats the combo text, so the heading shows
                    ' "AllStudentBillReport" itself when every item is listed.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ItemCategory", frmProductList.cboCategory.Text))

                    Lc.ReportEmbeddedResource = "elneTec.ReportProductList.rdlc"
                    Lc.SetParameters(SchoolInfo)

                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaProductList"
                    reportSource.Value = CreateDataTable(selectsql)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)

                Case "PrintCurrentStock"
                    ' No parameters are set for this report. A layout that declares a required
                    ' parameter with no default would then stop with a missing-parameter error.
                    Dim stmt As String = frmCurrentStock.lblSqlText.Text

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    ' The stock query comes from frmCurrentStock's label and is bound as it
                    ' stands.
                    Lc.ReportEmbeddedResource = "elneTec.ReportCurrentStock.rdlc"

                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaCurrentStock"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' This case sends the same parameter set as TeachingStudentInfo. The staff row
                ' comes from vwStaffInfo instead, and the layout is ReportNonTeachingStaff.rdlc.
                Case "NonTeachingStudentInfo"
                    Dim stmt As String = "SELECT * FROM vwStaffInfo WHERE StaffID=" & DBText(EditStaffInfo.txtStaff_ID.Text)
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local

                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportNonTeachingStaff.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))

                    Lc.SetParameters(SchoolInfo)


                    Dim reportSource As New ReportDataSource
                    ' Teaching and non-teaching staff use different views, but both bind to a
                    ' dataset named elneTec_ReportSchemaStaffInfo in their own layouts.
                    reportSource.Name = "elneTec_ReportSchemaStaffInfo"
                    reportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)

                ' The merged terminal report prints every student in tblReportMerge on one layout
                ' chosen by the TerminalReportType setting.
                Case "AllStudentTerminalReport"


                    ' The date is fetched before the branch because all three branches send the
                    ' same ReOpeningDate.
                    Dim ReOpeningDate As Date = GetReOpeningDate()
                    ' HeadType is sent to the report in upper case whatever case the setting
                    ' holds.
                    Dim Headtype As String = My.Settings.HeadType.ToUpper

                    ' tblReportMerge is read in full, so it must already hold exactly the students
                    ' to be printed together.
                    Dim SelectSql As String = "SELECT * FROM tblReportMerge"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReOpeningDate", ReOpeningDate))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Percentage1", Percentage1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Percentage2", Percentage2))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    ' HeadType is the uppercased setting, so a setting of "head" is sent as
                    ' "HEAD".
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("HeadType", Headtype))

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentPix", str))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PixMimeType", "image/jpeg"))
                    ' The setting is compared without regard to case. "SHS" picks the newer layout
                    ' and dataset. "Legacy" and every other value, including an empty setting,
                    ' produce the same older report.
                    If My.Settings.TerminalReportType = "SHS" Then
                        ' The newer layout receives the same parameter list as the other two
                        ' branches, so it must declare every name in it, HeadType included.
                        Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentReportNew.rdlc"
                        ' In each branch SetParameters follows the layout assignment, so the names
                        ' are checked against the layout that branch chose.
                        Lc.SetParameters(SchoolInfo)

                        Dim reportSource As New ReportDataSource
                        reportSource.Name = "elneTec_ReportSchemaMultiStudentTerminalReportNew"
                        reportSource.Value = CreateDataTable(SelectSql)
                        Lc.DataSources.Clear()
                        Lc.DataSources.Add(reportSource)
                    ElseIf My.Settings.TerminalReportType = "Legacy" Then
                        Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentTerminalReport.rdlc"
                        Lc.SetParameters(SchoolInfo)

                        Dim reportSource As New ReportDataSource
                        reportSource.Name = "elneTec_ReportSchemaMultiStudentTerminalReport"
                        reportSource.Value = CreateDataTable(SelectSql)
                        Lc.DataSources.Clear()
                        Lc.DataSources.Add(reportSource)
                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentTerminalReport.rdlc"
                        Lc.SetParameters(SchoolInfo)

                        Dim reportSource As New ReportDataSource
                        reportSource.Name = "elneTec_ReportSchemaMultiStudentTerminalReport"
                        reportSource.Value = CreateDataTable(SelectSql)
                        Lc.DataSources.Clear()
                        Lc.DataSources.Add(reportSource)
                    End If


                ' The all-student bill builds its notes the way the single bill does, but it loads
                ' no photo and binds the whole merge view.
                Case "AllStudentBillReport"

                    ' As in the single bill, an empty tblReOpeningDate gives the default Date.
                    Dim ReOpeningDate As Date = GetReOpeningDate()

                    Dim note As String
                    Dim SirSQL As String = "SELECT Note FROM tblBillNote"
                    Dim rdr As SqlDataReader = CreateReader(SirSQL)
                    While rdr.Read
                        ' This builds the note the same way as the single bill: a leading "." and
                        ' two line breaks per row, and Nothing when the table is empty.
                        note &= "." & DBGetText(rdr("Note")) & vbCrLf & vbCrLf
                    End While
                    rdr.Close()
                    rdr = Nothing
                    ' All rows of the merge view print as one multi-student bill. BillMonth is
                    ' sent empty below.
                    Dim SelectSql As String = "SELECT * FROM vwMultiPrintStudentBillMerge"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReOpeningDate", ReOpeningDate))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Note", note))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    ' An all-student bill covers no single month, so BillMonth is empty.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("BillMonth", ""))
                    Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentBill.rdlc"
                    Lc.SetParameters(SchoolInfo)
                    Dim reportSource As New ReportDataSource
                    reportSource.Name = "elneTec_ReportSchemaMultiStudentBill"
                    reportSource.Value = CreateDataTable(SelectSql)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(reportSource)

                ' This receipt has no data source. Every printed value is a parameter read from
                ' frmReceiveMonthlyFees and frmMonthlyReceiptPreview, which must still hold the
                ' receipt being printed.
                Case "MonthReceipt"

                    ' The monthly receipt mixes values from frmReceiveMonthlyFees,
                    ' frmMonthlyReceiptPreview and module-level values such as ReceiptNumber and
                    ' LoggedInUserName.
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))

                    ' ReceiptNo is whatever ReceiptNumber holds when the form loads, and this
                    ' class never assigns it.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", ReceiptNumber))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", frmReceiveMonthlyFees.cboClass.Text))
                    ' The currency label is fixed text, not read from settings.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Currency", "GHC"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedFrom", frmMonthlyReceiptPreview.lblReceivedFrom.Text))
                    ' The four payment fields are joined with "/". Cash "200", cheque "300" and
                    ' two empty fields print "200/300//".
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PaymentMode", frmReceiveMonthlyFees.txtCash.Text + "/" + frmReceiveMonthlyFees.txtCheque.Text + "/" + frmReceiveMonthlyFees.txtPostalOrder.Text + "/" + frmReceiveMonthlyFees.txtPayInSlip.Text))
                    ' AmountReceived is the paid box's raw text, sent exactly as typed.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountReceived", frmReceiveMonthlyFees.rtbAmountPaid.Text))
                    ' AmountInWords is copied from frmMonthlyReceiptPreview's label, not converted
                    ' here.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountInWords", frmMonthlyReceiptPreview.lblAmountWords.Text))
                    ' Term is the PaymentTerm member of frmReceiveMonthlyFees rather than a combo
                    ' or CurrentTerm.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmReceiveMonthlyFees.PaymentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Narration", frmReceiveMonthlyFees.cboDescription.Text))
                    ' DateReceived is sent as a short date string, so the receipt shows no time of
                    ' day.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateReceived", frmReceiveMonthlyFees.dtpReceivedDate.Value.ToShortDateString()))
                    ' Val reads digits up to the first character it cannot parse. A due of "500"
                    ' and a paid of "350" give 150, and a paid of "550" gives -50. A comma stops
                    ' the parse, so "1,200" counts as 1. The Double result is turned into text for
                    ' the parameter.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Balance", (Val(frmReceiveMonthlyFees.rtbAmountDue.Text) - Val(frmReceiveMonthlyFees.rtbAmountPaid.Text))))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", frmReceiveMonthlyFees.lblStudentID.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", frmReceiveMonthlyFees.cboAcademicYear.Text))
                    ' ReceivedBy names the user logged in when the receipt is built.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedBy", LoggedInUserName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", frmReceiveMonthlyFees.lblName.Text))

                    ' This case always uses ReportReceipt.rdlc. No check box is read to pick the
                    ' single or POS layout.
                    Lc.ReportEmbeddedResource = "elneTec.ReportReceipt.rdlc"
                    Lc.SetParameters(SchoolInfo)
                ' The ledger receipt copies almost every value from labels on
                ' frmPrintReceiptForStudentLedger, so that form must hold the receipt being
                ' printed.
                Case "StudentLedgerReceipt"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))

                    ' Unlike MonthReceipt and TermReceipt, ReceiptNo here comes from a label, not
                    ' from ReceiptNumber.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", frmPrintReceiptForStudentLedger.lblReceiptNumber.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", frmPrintReceiptForStudentLedger.lblClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Currency", "GHC"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedFrom", frmPrintReceiptForStudentLedger.lblReceivedForm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PaymentMode", frmPrintReceiptForStudentLedger.lblPaymentMode.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountReceived", frmPrintReceiptForStudentLedger.lblAmount.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountInWords", frmPrintReceiptForStudentLedger.lblAmountWords.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmPrintReceiptForStudentLedger.lblTerm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Narration", frmPrintReceiptForStudentLedger.lblNarration.Text))
                    ' DateReceived and Balance are sent as the label text exactly, with no date
                    ' formatting or arithmetic here.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateReceived", frmPrintReceiptForStudentLedger.lblDate.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Balance", frmPrintReceiptForStudentLedger.lblBalance.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", frmPrintReceiptForStudentLedger.lblCustomerCode.Text))
                    ' AcademicYear is CurrentAcademicYear, not a value from the ledger form.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedBy", LoggedInUserName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", frmPrintReceiptForStudentLedger.lblStudentName.Text))


                    ' If POS is ticked, the POS layout is used whatever the duplicate box says.
                    ' Without POS, a ticked duplicate box gives ReportReceipt and an unticked one
                    ' gives ReportReceiptSingle. All three layouts receive the same parameter
                    ' list, so each must declare every name added above.
                    If frmPrintReceiptForStudentLedger.chkPOS.Checked = False Then
                        If frmPrintReceiptForStudentLedger.chkDuplicate.Checked = False Then
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceiptSingle.rdlc"
                        Else
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceipt.rdlc"
                        End If

                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportReceiptPOS.rdlc"
                    End If
                    Lc.SetParameters(SchoolInfo)
                ' The term receipt mixes values from the Receipt form, frmReceiptPreview and
                ' module-level values. It then picks its layout from frmReceiptPreview's check
                ' boxes.
                Case "TermReceipt"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", ReceiptNumber))
                    ' Class comes from the Receipt form's combo, while newclass below comes from
                    ' frmReceiptPreview's label.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", Receipt.cboClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Currency", "GHC"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedFrom", frmReceiptPreview.lblInsured.Text))
                    ' The four payment boxes are joined with "/" even when some are blank. A cash
                    ' entry of "100" with the other three empty prints "100///".
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PaymentMode", Receipt.txtCash.Text + "/" + Receipt.txtCheque.Text + "/" + Receipt.txtPostalOrder.Text + "/" + Receipt.txtPayInSlip.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountReceived", Receipt.rtbAmountPaid.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountInWords", frmReceiptPreview.lblAmountWords.Text))
                    ' Term is CurrentTerm, not a value from the Receipt form.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", CurrentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Narration", Receipt.cboDescription.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateReceived", Receipt.dtpReceivedDate.Value.ToShortDateString()))
                    ' This uses the same Val arithmetic as the monthly receipt. A due of "800" and
                    ' a paid of "800" print a balance of 0.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Balance", (Val(Receipt.rtbAmountDue.Text) - Val(Receipt.rtbAmountPaid.Text))))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", Receipt.lblStudentID.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedBy", LoggedInUserName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", Receipt.lblName.Text))
                    ' Any receipt layout chosen below must declare newclass, a name that
                    ' MonthReceipt, StudentLedgerReceipt and AdjustReceipt never send.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("newclass", frmReceiptPreview.lblClass.Text))

                    ' This uses the same three-way layout choice as the ledger receipt, read from
                    ' the frmReceiptPreview check boxes.
                    If frmReceiptPreview.chkPOS.Checked = False Then
                        If frmReceiptPreview.chkDuplicate.Checked = False Then
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceiptSingle.rdlc"
                        Else
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceipt.rdlc"
                        End If

                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportReceiptPOS.rdlc"
                    End If
                    Lc.SetParameters(SchoolInfo)
                ' The bus-fee receipt book takes its values from frmBusFeeReceiptPreview labels
                ' plus ReceiptNumber, CurrentTerm and CurrentAcademicYear.
                Case "TermReceiptBook"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", ReceiptNumber))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", frmBusFeeReceiptPreview.lblClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Currency", "GHC"))
                    ' ReceivedFrom reads lblReceivedForm, while StudentName further down reads
                    ' lblReceivedFrom. These are two separate labels on the preview form.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedFrom", frmBusFeeReceiptPreview.lblReceivedForm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PaymentMode", frmBusFeeReceiptPreview.lblPaymentMode.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountReceived", frmBusFeeReceiptPreview.lblAmount.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountInWords", frmBusFeeReceiptPreview.lblAmountWords.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", CurrentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Narration", frmBusFeeReceiptPreview.lblNarration.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateReceived", frmBusFeeReceiptPreview.lblDate.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Balance", frmBusFeeReceiptPreview.lblBalance.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", frmBusFeeReceiptPreview.lblStudentID.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedBy", LoggedInUserName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", frmBusFeeReceiptPreview.lblReceivedFrom.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("newclass", frmBusFeeReceiptPreview.lblClass.Text))

                    ' The layout choice follows the check boxes on frmBusFeeReceiptPreview,
                    ' which supplies the values above.
                    If frmBusFeeReceiptPreview.chkPOS.Checked = False Then
                        If frmBusFeeReceiptPreview.chkDuplicate.Checked = False Then
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceiptSingle.rdlc"
                        Else
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceipt.rdlc"
                        End If

                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportReceiptPOS.rdlc"
                    End If
                    Lc.SetParameters(SchoolInfo)
                ' The feeding receipt book has the same shape as TermReceiptBook but reads
                ' frmFeedingReceiptPreview instead.
                Case "TermReceiptBookFeeding"

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add((New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", ReceiptNumber))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", frmFeedingReceiptPreview.lblClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Currency", "GHC"))
                    ' As in the bus-fee case, ReceivedFrom and StudentName read two different
                    ' labels.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedFrom", frmFeedingReceiptPreview.lblReceivedForm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PaymentMode", frmFeedingReceiptPreview.lblPaymentMode.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountReceived", frmFeedingReceiptPreview.lblAmount.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountInWords", frmFeedingReceiptPreview.lblAmountWords.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", CurrentTerm))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Narration", frmFeedingReceiptPreview.lblNarration.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateReceived", frmFeedingReceiptPreview.lblDate.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Balance", frmFeedingReceiptPreview.lblBalance.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", frmFeedingReceiptPreview.lblStudentID.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", CurrentAcademicYear))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedBy", LoggedInUserName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", frmFeedingReceiptPreview.lblReceivedFrom.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("newclass", frmFeedingReceiptPreview.lblClass.Text))

                    ' As with the bus-fee receipt, the layout choice follows the check boxes on
                    ' frmFeedingReceiptPreview.
                    If frmFeedingReceiptPreview.chkPOS.Checked = False Then
                        If frmFeedingReceiptPreview.chkDuplicate.Checked = False Then
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceiptSingle.rdlc"
                        Else
                            Lc.ReportEmbeddedResource = "elneTec.ReportReceipt.rdlc"
                        End If

                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportReceiptPOS.rdlc"
                    End If
                    Lc.SetParameters(SchoolInfo)
                ' The adjusted receipt gets a fresh balance from FeeDue for the student on
                ' frmChangeReceipt and takes its other values from that form.
                Case "AdjustReceipt"
                    ' FeeDue is computed for the student on the change-receipt form, and that
                    ' result becomes the printed balance below.
                    Dim AmountDue As Decimal = FeeDue(frmChangeReceipt.lblStudentID.Text)
                    ' The sign is dropped, so a FeeDue of -120 and one of 120 both print as a
                    ' balance of 120.
                    AmountDue = Math.Abs(AmountDue)
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", ReceiptNumber))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", frmChangeReceipt.lblClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Currency", "GHC"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedFrom", frmChangeReceipt.lblStudentName.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PaymentMode", frmChangeReceipt.lblPaymentMode.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountReceived", frmChangeReceipt.rtbAmountPaid.Text))
                    ' AmountInWords is produced here by ConvertCurrencyToWords from the paid text,
                    ' not copied from a preview label.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AmountInWords", ConvertCurrencyToWords(frmChangeReceipt.rtbAmountPaid.Text)))
                    ' Term is the change form's term combo, not CurrentTerm.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmChangeReceipt.cboTerm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Narration", frmChangeReceipt.cboDescription.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("DateReceived", frmChangeReceipt.dtpReceivedDate.Value.ToShortDateString()))
                    ' The non-negative Decimal from Math.Abs is converted to text for the Balance
                    ' parameter.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Balance", (AmountDue)))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentID", frmChangeReceipt.lblStudentID.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", frmChangeReceipt.cboAcademicYear.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ReceivedBy", LoggedInUserName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentName", frmChangeReceipt.lblStudentName.Text))
                    ' This layout choice reads only the duplicate box on frmReceiptPreview. The
                    ' POS layout is never chosen for an adjusted receipt.
                    If frmReceiptPreview.chkDuplicate.Checked = False Then
                        Lc.ReportEmbeddedResource = "elneTec.ReportReceiptSingle.rdlc"
                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportReceipt.rdlc"
                    End If
                    Lc.SetParameters(SchoolInfo)
                ' The remarks report binds every row of tblDestinyRemarks and sends no parameters.
                Case "SolvoLorReport"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport
                    ' No parameters are set, so this layout must not require any without a
                    ' default.
                    Lc.ReportEmbeddedResource = "elneTec.ReportDestiny.rdlc"
                    Dim ReportSource As New ReportDataSource
                    ' Both Destiny layouts declare a dataset with this exact name, including its
                    ' lowercase prefix.
                    ReportSource.Name = "elnetec_DestinyReport"
                    Dim stmt As String = "SELECT * FROM tblDestinyRemarks"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The preschool variant differs from SolvoLorReport only in its layout file. The
                ' query and the dataset name are the same.
                Case "SolvoLorReportPreschool"
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport
                    Lc.ReportEmbeddedResource = "elneTec.ReportDestinyPreSchool.rdlc"
                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elnetec_DestinyReport"
                    Dim stmt As String = "SELECT * FROM tblDestinyRemarks"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' This variant adds a parameter header with the school details, roll count, class,
                ' term, academic year and reopening date.
                Case "SolvoLorReport1"
                    Dim Roll As Int32
                    ' Roll is the student count for the class on frmPrintReportSolvoLor, taken
                    ' before any other step of this case.
                    Roll = GetNumberOnRoll()

                    ' Only the part after the first "/" is kept: "X/Y" gives "Y", and "X/Y/Z"
                    ' still gives "Y". Text with no "/" splits into one element, so
                    ' ArrayStrings(1) throws IndexOutOfRangeException and control drops to the
                    ' Catch, with no report shown.
                    Dim AcademicYears As String = frmPrintReportSolvoLor.cboAcademicYear.Text
                    Dim ArrayStrings() As String = AcademicYears.Split("/")
                    Dim AcademicYear As String = ArrayStrings(1)

                    ' The Date from GetReOpeningDate is stored here as text, so the Reopen
                    ' parameter gets the text form of that date, or of the default Date when the
                    ' table is empty.
                    Dim ReOpeningDate As String = GetReOpeningDate()

                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Lc.ReportEmbeddedResource = "elneTec.ReportDestiny1.rdlc"

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    ' The roll count is turned into text, as every report parameter value is text.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Roll", Roll))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Class", frmPrintReportSolvoLor.cboClass.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Term", frmPrintReportSolvoLor.cboTerm.Text))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("AcademicYear", AcademicYear))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("Reopen", ReOpeningDate))


                    Lc.SetParameters(SchoolInfo)
                    Dim ReportSource As New ReportDataSource
                    ' This dataset name, elneTec_DestinyReport1, is separate from the
                    ' elnetec_DestinyReport name that the other two Destiny layouts use.
                    ReportSource.Name = "elneTec_DestinyReport1"
                    Dim stmt As String = "SELECT * FROM tblDestinyRemarks"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The student list takes its SQL from the same frmStaffList label as
                ' PrintStaffList and sends only the school name and logo.
                Case "PrintStudentList"

                    Dim stmt As String = frmStaffList.lblSqlText.Text
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport


                    Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentDetails.rdlc"
                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    ' As in PrintStaffList, no LogoMimeType is sent, so this layout must not
                    ' require one without a default.
                    Lc.SetParameters(SchoolInfo)


                    Dim ReportSource As New ReportDataSource
                    ReportSource.Name = "elneTec_ReportSchemaStudentList"
                    ReportSource.Value = CreateDataTable(stmt)
                    Lc.DataSources.Clear()
                    Lc.DataSources.Add(ReportSource)
                ' The progress report filters tblCAProgressReport by four frmPrintProgressReport
                ' selections and picks a layout by stage type.
                Case "PrintProgressReport"
                    ' Rows are filtered by class, year, term, and types100 matched against the
                    ' month combo.
                    Dim stmt As String = "SELECT * FROM tblCAProgressReport WHERE class=" & DBCombo(frmPrintProgressReport.cboClass) & " AND academicyear=" & DBText(frmPrintProgressReport.cboAcademicYear.Text) & " AND types100=" & DBText(frmPrintProgressReport.cboMonth.Text) & " AND term=" & DBText(frmPrintProgressReport.cboTerm.Text)
                    Me.ReportContent.ProcessingMode = ProcessingMode.Local
                    Dim Lc As LocalReport = Me.ReportContent.LocalReport

                    Dim SchoolInfo As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolName", SchoolName))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLocation", SchoolLocation))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolContact", SchoolTel1))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolEmail", SchoolEmail))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolWebsite", SchoolWeb))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolLogo", Base64Logo))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMimeType", "image/jpeg"))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("SchoolMotto", SchoolMotto))

                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("StudentPix", str))
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("PixMimeType", "image/jpeg"))
                    ' ClassName is the class combo's displayed text, from the same combo the query
                    ' filters on.
                    SchoolInfo.Add(New Microsoft.Reporting.WinForms.ReportParameter("ClassName", frmPrintProgressReport.cboClass.Text))

                    ' Only "Nursery Lower" gets the nursery layout. Every other stage feeds
                    ' tblCAProgressReport rows into the all-student terminal layout, so that table
                    ' must supply the fields of the MultiStudentTerminalReport dataset.
                    If frmPrintProgressReport.cboStageType.Text = "Nursery Lower" Then
                        Lc.ReportEmbeddedResource = "elneTec.ReportProgressNurseryLower.rdlc"
                        ' In each branch SetParameters runs after the layout is chosen, and all
                        ' three branches send the same list.
                        Lc.SetParameters(SchoolInfo)

                        Dim reportSource As New ReportDataSource
                        ' This dataset name has no prefix and must stay exactly as the nursery
                        ' layout declares it.
                        reportSource.Name = "ProgressReport"
                        reportSource.Value = CreateDataTable(stmt)
                        Lc.DataSources.Clear()
                        Lc.DataSources.Add(reportSource)
                    ElseIf frmPrintProgressReport.cboStageType.Text = "Legacy" Then
                        Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentTerminalReport.rdlc"
                        Lc.SetParameters(SchoolInfo)

                        Dim reportSource As New ReportDataSource
                        reportSource.Name = "elneTec_ReportSchemaMultiStudentTerminalReport"
                        reportSource.Value = CreateDataTable(stmt)
                        Lc.DataSources.Clear()
                        Lc.DataSources.Add(reportSource)
                    Else
                        Lc.ReportEmbeddedResource = "elneTec.ReportAllStudentTerminalReport.rdlc"
                        Lc.SetParameters(SchoolInfo)

                        Dim reportSource As New ReportDataSource
                        reportSource.Name = "elneTec_ReportSchemaMultiStudentTerminalReport"
                        reportSource.Value = CreateDataTable(stmt)
                        Lc.DataSources.Clear()
                        Lc.DataSources.Add(reportSource)
                    End If

            End Select

            ' These settings run after every case, including a Tag that matched nothing.
            ' RefreshReport must stay last, because it processes the report with whatever layout,
            ' parameters and data source were set above.
            Me.ReportContent.DocumentMapCollapsed = True
            ' Print layout shows the report as paged output, and the document map starts
            ' collapsed.
            Me.ReportContent.SetDisplayMode(DisplayMode.PrintLayout)
            ' FullPage fits one whole page into the viewer's area.
            Me.ReportContent.ZoomMode = ZoomMode.FullPage
            Me.ReportContent.ZoomPercent = 25
            ' RefreshReport starts processing, so every earlier setting must already be in place.
            Me.ReportContent.RefreshReport()
        Catch ex As Exception
            ' The error log receives the message and stack trace with the category "Error".
            ' Nothing is shown to the user here, so a failed build leaves the viewer without a
            ' refreshed report.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' msg joins the message, the stack trace and "Error" with line breaks, the same pieces
            ' just written to the log.
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' The combined text goes to SendEmail. If that call throws, the exception leaves the
            ' Catch and escapes the Load handler.
            SendEmail(msg)
        End Try
    End Sub
    ''' <summary>
    ''' No return type is declared, so the result is an Object holding a Date. With several rows the
    ''' last one read wins. With no rows the default Date (Date.MinValue) is returned. A NULL
    ''' OpeningDate makes the assignment to Date throw.
    ''' </summary>
    Private Function GetReOpeningDate()
        ' With no WHERE or ORDER BY, every row of tblReOpeningDate is read.
        Dim stmt As String = "SELECT OpeningDate FROM tblReOpeningDate"
        Dim ReOpeningDate As Date
        Dim reader As SqlDataReader = CreateReader(stmt)
        While reader.Read
            ' The column comes back as an Object and is converted to Date implicitly. Each row
            ' read overwrites the previous value.
            ReOpeningDate = reader("OpeningDate")
        End While
        reader.Close()
        reader = Nothing
        ' The Date leaves as an Object. Callers store it as Date, except SolvoLorReport1, which
        ' stores it as String.
        Return ReOpeningDate
    End Function

End Class
