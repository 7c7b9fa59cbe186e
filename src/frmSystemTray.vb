' Shows a tray icon and a window listing fees owed per student, and on one machine also polls a
' staging table of scores. Clicking the balloon or double-clicking the icon runs a fixed sequence
' that fills shared arrays before PopulateGrid is called: ArrayCount sizes them, GetStudentInfo
' fills student details, and GetArrears adds each balance as bills minus payments minus
' scholarships. Printing takes the settings from a dialog and lets a DataGridViewPrinter draw the
' grid page by page. A 10-second timer starts a BackgroundWorker that checks TEMPCA, and a thread
' then marshals GetScores onto the UI thread to copy TEMPCA into ScoreArray. Option Compare Text
' makes "=" on strings ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Net

Partial Public Class frmSystemTray
    ''' <summary>
    ''' One row per TEMPCA record, with columns 0 to 30 in the order GetScores reads them; GetScores
    ''' resizes it before loading.
    ''' </summary>
    Dim ScoreArray(0, 30)
    Private MyDataGridViewPrinter As DataGridViewPrinter   ' -- Will do all the printing work

    Dim el As New ErrorLogger()
    Dim Strt As System.Threading.Thread
    Dim result As Integer
    ''' <summary>
    ''' Sized by ArrayCount along with StudentArray, with one row per counted student and columns 0
    ''' to 6.
    ''' </summary>
    Dim StudentFeeArray(0, 0)
    ''' <summary>
    ''' Columns: 0 is a 1-based row number, 1 the student ID, 2 the full name, 3 the class, 4 the
    ''' arrears set by GetArrears, 5 the SMS phone, and 6 to 8 the first, middle and last names.
    ''' </summary>
    Dim StudentArray(0, 0)

    Private contextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents notifyIcon1 As System.Windows.Forms.NotifyIcon

    Private Declare Function RemoveMenu Lib "user32" (ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As IntPtr
    Private Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    Private Declare Function GetMenuItemCount Lib "user32" (ByVal hMenu As IntPtr) As Integer
    Private Declare Function DrawMenuBar Lib "user32" (ByVal hwnd As IntPtr) As Boolean
    Private Const MF_BYPOSITION As Integer = &H400
    Private Const MF_REMOVE As Integer = &H1000
    Private Const MF_DISABLED As Integer = &H2S
    Private PolicyCount As Integer


#Region "Functions/procedure Here"

    ''' <summary>
    ''' Sizes StudentArray and StudentFeeArray before GetStudentInfo fills them, using a count of
    ''' students whose class, sex, residence, nationality, house and ID are all set. ReDim with
    ''' upper bound mycount gives mycount+1 rows; for a count of 3, the rows run from 0 to 3.
    ''' </summary>
    Private Sub ArrayCount()
        Try
            Cursor = Cursors.WaitCursor

            Dim sql As String
            Dim reader As SqlDataReader
            Dim mycount As Int16
            sql = "SELECT Count(*) As IntCounter From Student " & _
                "WHERE (Class is not null) AND (Sex is not null) " & _
                "AND (ResidenceType is not null) AND " & _
                " (Nationality is not null) AND (House is not null) " & _
                "AND (student_ID is not null)"

            reader = CreateReader(sql)
            While reader.Read
                ' The count arrives as a string and VB converts it to Int16, so a count above
                ' 32767 throws. The catch then leaves both arrays at their earlier size.
                mycount = reader.Item("IntCounter").ToString()
            End While
            reader.Close()
            reader = Nothing

            ReDim StudentArray(mycount, 8)
            ReDim StudentFeeArray(mycount, 6)

            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills columns 0 to 3 and 5 to 8 of StudentArray from vwStudentClass, one array row per
    ''' reader row, starting at row 0. An empty ClassName selects every class; any other value
    ''' filters on that class name. Column 4 is left for GetArrears.
    ''' </summary>
    Private Sub GetStudentInfo(ByVal ClassName As String)

        Dim sql As String
        Dim reader As SqlDataReader


        Dim counter As Integer = 1
        'clear datagridview
        dgvArrears.Rows.Clear()

        ' Nothing assigned to an Int16 is 0, so filling starts at array row 0 while the displayed
        ' number in column 0 starts at 1.
        Dim mycounter As Int16 = Nothing
        Dim TotalArrears As Decimal


        Try
            If ClassName = "" Then
                sql = "SELECT vwStudentClass.firstname, " & _
                    "vwStudentClass.middlenames,vwStudentClass.PhoneSMS," & _
                    "vwStudentClass.lastname,vwStudentClass.classname As ClassName,vwStudentClass.student_ID FROM vwStudentClass ORDER BY Classname"
            Else
                sql = "SELECT vwStudentClass.firstname, " & _
                    "vwStudentClass.middlenames,vwStudentClass.PhoneSMS," & _
                    "vwStudentClass.lastname,vwStudentClass.classname As ClassName,vwStudentClass.student_ID FROM vwStudentClass WHERE vwStudentClass.ClassName=" & General.DBText(ClassName) & " ORDER BY Classname"
            End If

            reader = General.CreateReader(sql)

            While reader.Read

                ' For the third row read, mycounter is 2 and column 0 holds 3.
                StudentArray(mycounter, 0) = counter

                StudentArray(mycounter, 1) = DBGetText(reader.Item("student_ID"))

                StudentArray(mycounter, 2) = DBGetText(reader.Item("FirstName")) & " " & DBGetText(reader.Item("MiddleNames")) & " " & DBGetText(reader.Item("LastName"))

                StudentArray(mycounter, 3) = DBGetText(reader.Item("ClassName"))

                StudentArray(mycounter, 5) = DBGetText(reader.Item("PhoneSMS"))
                StudentArray(mycounter, 6) = DBGetText(reader.Item("FirstName"))
                StudentArray(mycounter, 7) = DBGetText(reader.Item("MiddleNames"))
                StudentArray(mycounter, 8) = DBGetText(reader.Item("LastName"))
                mycounter = mycounter + 1
                counter = counter + 1

            End While
            reader.Close()
            reader = Nothing

            btnTotalArrears.Text = "GHC " & FormatNumber(TotalArrears, 2)
            ' Shows the exact query that was run, including any class filter.
            lblSqlText.Text = sql
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Must run after GetStudentInfo, because it reads each student ID from column 1. It stops at
    ''' GetUpperBound(0)-1, so ReDim(3, 8) gives rows 0 to 3, but only rows 0 to 2 are visited. That
    ''' is the mycount rows counted by ArrayCount.
    ''' </summary>
    Private Sub GetArrears()

        For ctr As Integer = 0 To StudentArray.GetUpperBound(0) - 1

            ' For example, bills of 500 minus payments of 300 minus a scholarship of 50 give 150.
            ' A helper that fails returns 0, so its term drops out of the sum.
            StudentArray(ctr, 4) = (GetDebit(StudentArray(ctr, 1)) - GetCredit(StudentArray(ctr, 1))) - GetScholarship(StudentArray(ctr, 1))

        Next

    End Sub

    ''' <summary>
    ''' Sums the student's bills from vwTotalStudentBill. SUM always returns one row, so the loop
    ''' assigns at most once.
    ''' </summary>
    Private Function GetDebit(ByVal StudentID As String) As Decimal
        Dim sql As String
        Dim reader As SqlDataReader
        Dim totalamt As Decimal

        Try
            sql = "SELECT sum(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID)
            reader = CreateReader(sql)
            While reader.Read
                totalamt = General.DBGetDecimal(reader.Item("TotalBill"))

            End While
            reader.Close()
            reader = Nothing
            Return totalamt

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            ' Nothing converted to Decimal is 0, so a failed query counts as no bills.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sums UnitPrice from FeesPaid as the amount the student has paid, and returns 0 on error.
    ''' </summary>
    Private Function GetCredit(ByVal StudentID As String) As Decimal

        Dim sql As String
        Dim reader As SqlDataReader
        Dim totalamt As Decimal

        Try
            sql = "SELECT sum(UnitPrice) AS unitprice FROM FeesPaid WHERE StudentID=" & DBText(StudentID)
            reader = CreateReader(sql)
            While reader.Read
                totalamt = General.DBGetDecimal(reader.Item("UnitPrice"))

            End While
            reader.Close()
            Return totalamt

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Sums tblStudentCredit amounts as the student's scholarship credit, and returns 0 on error.
    ''' </summary>
    Private Function GetScholarship(ByVal StudentID As String) As Decimal
        Dim sql As String
        Dim reader As SqlDataReader
        Dim totalScholarship As Decimal

        Try
            sql = "SELECT sum(Amount) AS Amount FROM tblStudentCredit WHERE StudentID=" & DBText(StudentID)
            reader = CreateReader(sql)
            While reader.Read
                totalScholarship = General.DBGetDecimal(reader.Item("Amount"))

            End While
            reader.Close()
            reader = Nothing
            Return totalScholarship

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Return Nothing
        End Try
    End Function



#End Region

    ''' <summary>
    ''' Creates the temp table, builds the tray icon with an Exit menu, and shows a balloon inviting
    ''' a click. The polling timer starts only when the machine name matches one fixed name,
    ''' compared after lower-casing both sides.
    ''' </summary>
    Private Sub frmSystemTray_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CreateTempTable()
        Me.BackColor = My.Settings.ColorSetting
        Me.Icon = My.Resources.elnetec
        Me.components = New System.ComponentModel.Container()
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.menuItem1 = New System.Windows.Forms.MenuItem
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem1})
        Me.menuItem1.Index = 0
        Me.menuItem1.Text = "E&xit"
        Me.Text = "Fees in Arrears"

        ' Passing components makes the icon part of the form's component container, so it is
        ' disposed along with the form.
        Me.notifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.notifyIcon1.Icon = My.Resources.elnetec
        Me.notifyIcon1.ContextMenu = Me.contextMenu1
        Me.notifyIcon1.Visible = True
        Me.notifyIcon1.Text = "Double click to  view fee arrears"

        ' The timeout is 1000 ms. Clicking this balloon raises BalloonTipClicked, which loads the
        ' arrears.
        Me.notifyIcon1.ShowBalloonTip(1000, "Fee Arrears", "Click to view fees in arrears", ToolTipIcon.Info)
        Me.ControlBox = False ' user32 (DisableCloseButton) is not to be had here; the window keeps no close box.
        If System.Environment.MachineName.ToLower = "USER-HP----".ToLower Then
            StartTimer()
        End If
    End Sub
    ''' <summary>
    ''' Gets the window's own system menu, where False means the copy that can be changed. It then
    ''' removes its last two entries by position. The last one is removed first, so that count-2
    ''' still points at a valid item when the second call runs.
    ''' </summary>
    Public Sub DisableCloseButton(ByVal hwnd As IntPtr)
        Dim hMenu As IntPtr = GetSystemMenu(hwnd, False)
        Dim menuItemCount = GetMenuItemCount(hMenu)
        'remove the last two
        RemoveMenu(hMenu, menuItemCount - 1, MF_DISABLED Or MF_BYPOSITION)
        RemoveMenu(hMenu, menuItemCount - 2, MF_DISABLED Or MF_BYPOSITION)
        ' Redraws the title bar so the changed menu takes effect at once.
        DrawMenuBar(hwnd)
    End Sub

    ''' <summary>
    ''' Returns False when the user cancels the dialog, so callers skip preview or printing. On OK,
    ''' it copies the chosen printer and page settings onto MyPrintDocument and builds a new
    ''' DataGridViewPrinter for dgvArrears, titled with the form text.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Fees in Arrears"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 gives 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvArrears, MyPrintDocument, True, True, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        Return True

    End Function

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim PrintPreviewDialog1 As PrintPreviewDialog

        If Me.SetupThePrinting() = True Then
            PrintPreviewDialog1 = New PrintingPreviewDialog()
            PrintPreviewDialog1.Document = MyPrintDocument
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Passes a marker to the report viewer through its Tag before showing it.
        ReportBuiltinViewer.Tag = "PrintArrears"
        ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Raised once for each page. DrawDataGridView returns True while rows remain, and setting
    ''' HasMorePages makes the PrintDocument raise this event again for the next page.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If


    End Sub

    ''' <summary>
    ''' Restores and activates the window, then reloads the data. The call order matters: ArrayCount
    ''' sizes the arrays, GetStudentInfo fills them, GetArrears adds column 4, and PopulateGrid is
    ''' called last.
    ''' </summary>
    Private Sub notifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles notifyIcon1.BalloonTipClicked
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If

        Me.Activate()
        ArrayCount()
        GetStudentInfo("")
        GetArrears()
        PopulateGrid()
    End Sub


    ''' <summary>
    ''' Runs the same restore-and-reload sequence as a balloon click.
    ''' </summary>
    Private Sub notifyIcon1_DoubleClick(ByVal Sender As Object, ByVal e As EventArgs) Handles notifyIcon1.DoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        Me.Activate()
        ArrayCount()
        GetStudentInfo("")
        GetArrears()
        PopulateGrid()

    End Sub


    ''' <summary>
    ''' Suppresses exceptions only for formatting and preferred-size errors; other error contexts
    ''' keep their default handling.
    ''' </summary>
    Private Sub dgvArrears_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvArrears.DataError
        If ((e.Context = DataGridViewDataErrorContexts.Formatting) Or _
                        (e.Context = DataGridViewDataErrorContexts.PreferredSize)) Then
            e.ThrowException = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Minimizes instead of closing, so the tray icon stays and a later click reloads the data.
        WindowState = FormWindowState.Minimized
    End Sub

    Private aTimer As System.Timers.Timer
    ''' <summary>
    ''' Fires every 10000 ms, which is 10 seconds. A System.Timers.Timer raises Elapsed on a
    ''' thread-pool thread, not on the UI thread.
    ''' </summary>
    Public Sub StartTimer()
        aTimer = New System.Timers.Timer(10000)
        ' VB's relaxed delegate conversion lets a Sub with no parameters handle Elapsed.
        AddHandler aTimer.Elapsed, AddressOf OnTimedEvent
        aTimer.Enabled = True
    End Sub

    Private Sub OnTimedEvent()
        ' Skips this tick if the previous run is still going, because RunWorkerAsync throws when
        ' the worker is busy.
        If BackgroundWorker1.IsBusy <> True Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. When TEMPCA has rows, it starts a separate thread that goes through
    ''' AccessControl, which hands GetScores to the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork


        If TempCAHasData() > 0 Then

            Strt = New System.Threading.Thread(AddressOf MyThread1)

            Strt.Start()
        End If

    End Sub
    ''' <summary>
    ''' GetScores sets the form's Cursor, so off the UI thread this re-invokes itself through
    ''' Invoke, which blocks until the UI thread has run it.
    ''' </summary>
    Private Sub AccessControl()
        If Me.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf AccessControl)
            Me.Invoke(d)
        Else
            GetScores()
        End If
    End Sub
    Public Sub MyThread1()
        AccessControl()

    End Sub
    ''' <summary>
    ''' Reports True only if opening the fixed web address succeeds. Any exception, such as no
    ''' network or a failed lookup, gives False.
    ''' </summary>
    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client = New WebClient()
                Using stream = client.OpenRead("http://www.schoolvendor.example")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Returns the TEMPCA row count. On any error it returns 0 without logging, so the background
    ''' check then does nothing.
    ''' </summary>
    Private Function TempCAHasData() As Integer
        Dim sql As String
        Dim reader As SqlDataReader
        Dim counter As Integer
        Try
            sql = "SELECT COUNT(*) AS COUNTER FROM TEMPCA"
            reader = CreateReader(sql)
            While reader.Read
                counter = reader.Item("counter")
            End While
            reader.Close()
            reader = Nothing
            Return counter
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts the TEMPCA rows, then resizes ScoreArray to that count and reads every row into it in
    ''' column order 0 to 30. ReDim(counter, 30) gives counter+1 rows, so two records fill rows 0
    ''' and 1. A zero count leaves a single empty row.
    ''' </summary>
    Private Sub GetScores()
        Dim sql As String
        Dim rowIndex As Integer
        Dim counter As Integer
        Dim reader As SqlDataReader
        Try
            sql = "SELECT COUNT(*) AS COUNTER FROM TEMPCA"
            reader = CreateReader(sql)
            While reader.Read
                counter = reader.Item("counter")
            End While
            reader.Close()
            reader = Nothing
            ReDim ScoreArray(counter, 30)

            If counter > 0 Then
                sql = "SELECT * FROM TEMPCA"
                reader = CreateReader(sql)
                While reader.Read
                    ScoreArray(rowIndex, 0) = (DBGetText(reader.Item("cae1")))
                    ScoreArray(rowIndex, 1) = (DBGetText(reader.Item("cae2")))
                    ScoreArray(rowIndex, 2) = (DBGetText(reader.Item("cae3")))
                    ScoreArray(rowIndex, 3) = (DBGetText(reader.Item("cae4")))
                    ScoreArray(rowIndex, 4) = (DBGetText(reader.Item("cae_subtotal")))
                    ScoreArray(rowIndex, 5) = (DBGetText(reader.Item("classtest1")))
                    ScoreArray(rowIndex, 6) = (DBGetText(reader.Item("classtest2")))
                    ScoreArray(rowIndex, 7) = (DBGetText(reader.Item("classtest3")))
                    ScoreArray(rowIndex, 8) = (DBGetText(reader.Item("classtest_subtotal")))
                    ScoreArray(rowIndex, 9) = (DBGetText(reader.Item("project_homework1")))
                    ScoreArray(rowIndex, 10) = (DBGetText(reader.Item("project_homework2")))
                    ScoreArray(rowIndex, 11) = (DBGetText(reader.Item("project_homework3")))
                    ScoreArray(rowIndex, 12) = (DBGetText(reader.Item("project_homework4")))
                    ScoreArray(rowIndex, 13) = (DBGetText(reader.Item("pro_home_subtotal")))
                    ScoreArray(rowIndex, 14) = (DBGetText(reader.Item("Totalclassscore")))
                    ScoreArray(rowIndex, 15) = (DBGetText(reader.Item("TotalClassScorePercentage")))
                    ScoreArray(rowIndex, 16) = (DBGetText(reader.Item("endoftermscore")))
                    ScoreArray(rowIndex, 17) = (DBGetText(reader.Item("endoftermscorepercentage")))
                    ScoreArray(rowIndex, 18) = (DBGetText(reader.Item("overalltotalpercentage")))
                    ScoreArray(rowIndex, 19) = (DBGetText(reader.Item("Remark")))
                    ScoreArray(rowIndex, 20) = (DBGetText(reader.Item("Class")))
                    ScoreArray(rowIndex, 21) = (DBGetText(reader.Item("Subject")))
                    ScoreArray(rowIndex, 22) = (DBGetText(reader.Item("positions")))
                    ScoreArray(rowIndex, 23) = (DBGetText(reader.Item("Term")))
                    ScoreArray(rowIndex, 24) = (DBGetText(reader.Item("AcademicYear")))
                    ScoreArray(rowIndex, 25) = (DBGetText(reader.Item("Student_ID")))
                    ScoreArray(rowIndex, 26) = (DBGetText(reader.Item("Program")))
                    ScoreArray(rowIndex, 27) = (DBGetText(reader.Item("fullname")))
                    ScoreArray(rowIndex, 28) = (DBGetText(reader.Item("EnteredBy")))
                    ' HH is a padded 24-hour hour, so 14:05:09 is stored as 14:05:09.
                    ScoreArray(rowIndex, 29) = (DBGetText(IIf(IsDBNull(reader.Item("TimeStamp")), "", Convert.ToDateTime(reader.Item("TimeStamp")).ToString("yyyy-MM-dd HH:mm:ss"))))
                    ScoreArray(rowIndex, 30) = (DBGetText(reader.Item("id")))
                    rowIndex = rowIndex + 1
                End While
                Cursor = Cursors.Default
                reader.Close()
                reader = Nothing

            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Sub CreateTempTable()
        Dim sql As String
        ' A table whose name starts with # is a SQL Server local temporary table. It is visible
        ' only to the session that created it and is dropped when that session ends.
        sql = "
        create table #Arrears
            (
                VID varchar(5),
                StudentID Varchar(50), 
                FirstName Varchar(50),
                MiddleNames Varchar(50),
                LastName Varchar(50),
                Arrears decimal(18,2),
                ClassName Varchar(50)
            )"
        General.ExecuteSQL(sql)
    End Sub

    Friend WithEvents menuItem1 As System.Windows.Forms.MenuItem

End Class
