' Keeps the YEAR table, where each row is a term with a start date, an end date, a term name and
' an academic-year label, and shows it in dgvAcademicYear for adding and editing. Clicking a grid
' row copies its values into the edit controls and its ID into lblID: an empty lblID makes Save
' insert, a filled one makes it update that row. Save runs ValidateFormData, then duplicate and
' overlap queries, then reloads the grid with the three newest rows. When the form is opened with
' Tag "No Valid Academic Year", the control box stays hidden until a term covering today exists.
' Option Compare Text makes string comparisons such as the Tag and "default" checks
' case-insensitive.
Option Compare Text

Imports System.Drawing.Printing

Public Class frmAcademicYear
    Inherits elneTec.BaseCodeForm
    Dim bindingSource1 As New BindingSource()
    Dim dataAdapter As New SqlClient.SqlDataAdapter()
    Dim el As ErrorLogger
    ''' <summary>
    ''' Built by SetupThePrinting and read by the PrintPage handler, so it must be set before any
    ''' page is printed.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

#Region "Methods"
    ''' <summary>
    ''' Inserts a new YEAR row from the edit controls, with values formatted by General.DBDate and
    ''' DBText. It returns True on success; any runtime error jumps to L0, which reports it through
    ''' GeneralError and returns False so that callers stop.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        On Error GoTo L0
        Dim SQL As String
        Dim lngKey As Long


        Me.Cursor = Cursors.WaitCursor

        SQL = "INSERT INTO year " & _
                "(" & _
                "startdate" & _
                ",enddate" & _
                ",term" & _
                ",academicyear" & _
                ") VALUES (" & _
                General.DBDate(dtpFrom.Text) & "," & _
                General.DBDate(dtpTo.Text) & "," & _
                General.DBText(cboTerm.Text) & "," & _
                General.DBText(txtAcademicYear.Text) & ")"

        lngKey = General.ExecuteSQLReturn(SQL)

        ' The cursor is reset on both the success path and the error path, so it never stays on
        ' the wait cursor.
        Me.Cursor = Cursors.Default
        SaveFormData = True
        Exit Function
L0:
        Me.Cursor = Cursors.Default
        General.GeneralError("Academic Year.SaveFormData", Err.GetException())
        SaveFormData = False
    End Function

    ''' <summary>
    ''' Clears and refills the grid. "default" loads the three highest IDs, and any other value
    ''' loads every row, newest first.
    ''' </summary>
    Private Sub GetAcademicYear1(ByVal a_type As String)
        'Get all academic years
        Dim SQL As String
        Dim dr As SqlClient.SqlDataReader

        Try
            dgvAcademicYear.Rows.Clear()

            If a_type = "default" Then
                SQL = "SELECT TOP 3 * FROM YEAR ORDER BY id DESC"
            Else
                SQL = "SELECT * FROM YEAR ORDER BY id DESC"
            End If
            dr = CreateReader(SQL)

            While dr.Read
                Dim objRow As DataGridViewRow = New DataGridViewRow
                ' Cells are filled by position, so the order ID, start, end, term, academic year
                ' must match the grid's column order. The click handlers read those same columns
                ' by name.
                objRow.CreateCells(dgvAcademicYear)

                With objRow
                    ' Dates pass through ToString and CDate, so parsing follows the current
                    ' culture's date format.
                    Dim startdate As Date = CDate((dr("StartDate").ToString))
                    Dim enddate As Date = CDate((dr("EndDate").ToString))

                    .Cells(0).Value = DBGetInteger(dr("ID"))
                    .Cells(1).Value = startdate
                    .Cells(2).Value = enddate
                    .Cells(3).Value = DBGetText(dr("Term"))
                    .Cells(4).Value = DBGetText(dr("AcademicYear"))

                End With

                dgvAcademicYear.Rows.Add(objRow)

            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            ' The error is written to the log only when el has been set. It is then emailed, and
            ' the reader is closed if it was opened.
            If el IsNot Nothing Then el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            elneTec.General.SendEmail(str)
            If (Not dr Is Nothing) Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub
#End Region


    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Sets DialogResult to OK only after validation and the insert both succeed, which closes
        ' the form when it is shown modally.
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Runs the checks in order. The first one that fails shows a message, highlights the field
    ''' where it applies, and returns False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo L0

        ' Counts whole days from dtpFrom to dtpTo. For example, 1 Jan to 1 Mar is 59 days, which
        ' is below 70 and is rejected.
        If DateAndTime.DateDiff(DateInterval.Day, dtpFrom.Value, dtpTo.Value) < 70 Then
            MsgBox("End date is incorrect. The number of days between the start and end date should be at least 100", MsgBoxStyle.OkOnly, "ElneTec")
            ValidateFormData = False

            Exit Function
        End If

        If lblID.Text = String.Empty Then
            ' This applies only to new rows. The start date must fall after the end date of the
            ' row with the highest ID. A start on that same end date is rejected because the test
            ' is >=. With an empty table the function returns the default Date, so any start
            ' passes.
            If GetEndDateLastTerm() >= dtpFrom.Value Then
                MsgBox("The end date for the selected term and academic year is incorrect", MsgBoxStyle.OkOnly, "ElneTec")
                ValidateFormData = False
                Exit Function
            End If
        End If

        If cboTerm.Text = "" Then
            MsgBox("Please select Term", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            cboTerm.BackColor = Color.Yellow
            ValidateFormData = False
            Exit Function
        End If

        If txtAcademicYear.Text = "" Then
            MsgBox("Please enter Academic Year. ", MsgBoxStyle.Exclamation, "ElneTec")
            txtAcademicYear.Focus()
            txtAcademicYear.BackColor = Color.Yellow
            ValidateFormData = False
            Exit Function
        End If


        ' Requires exactly 9 characters that include a "/". "2011/2012" passes, but "2011-2012"
        ' fails the slash test. The characters around the slash are not checked.
        If txtAcademicYear.Text <> String.Empty Then

            If txtAcademicYear.TextLength <> 9 Then
                MsgBox("Please enter valid Academic Year. Example: 2011/2012 ", MsgBoxStyle.Exclamation, "ElneTec")
                txtAcademicYear.Focus()
                txtAcademicYear.BackColor = Color.Yellow
                ValidateFormData = False
                Exit Function
            End If

            If txtAcademicYear.Text.Contains("/") = False Then
                MsgBox("Please enter valid Academic Year. Example: 2011/2012 ", MsgBoxStyle.Exclamation, "ElneTec")
                txtAcademicYear.Focus()
                txtAcademicYear.BackColor = Color.Yellow
                ValidateFormData = False
                Exit Function
            End If
        End If

        ValidateFormData = True
        Exit Function
L0:
        General.GeneralError("Programme.ValidateFormData", Err.GetException)
        ValidateFormData = False

    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' ActiveControl is cast to TextBox. When another kind of control has focus, the cast throws
    ''' and the empty Catch makes the click do nothing.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim frmChild As Form
        frmChild = Me.ActiveMdiChild
        'Determine if text has changed in the textbox by checking the undo buffer.
        Try
            Dim s As TextBox
            s = ActiveControl
            If s IsNot Nothing Then
                If s.CanUndo = True Then s.Undo()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Validates first, then moves focus to the grid. With an empty lblID it inserts only when no
    ''' row has the same term and year and GetAcademicYear returns False. With a filled lblID it
    ''' updates that row.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        If Not ValidateFormData() Then Exit Sub
        dgvAcademicYear.Focus()

        If lblID.Text = String.Empty Then

            If GetValidateTermAcademicYear() = False Then
                If GetAcademicYear = False Then
                    If Not SaveFormData() Then Exit Sub
                Else
                    MsgBox("Academic Year and Term are still valid, and therefore no new one can be added", MsgBoxStyle.OkOnly, "ElneTec")
                End If

                ' The inputs are cleared even when the insert was refused with a message. Clearing
                ' them fires the TextChanged handler, which disables tsbSave. A failed insert
                ' exits earlier.
                txtAcademicYear.Text = ""
                cboTerm.SelectedIndex = -1
            Else
                MsgBox("The Term and Academic Year, you trying to add already exist. Please modify rather.", MsgBoxStyle.Critical, "ElneTec")
            End If
        Else
            If Not UpdateData() Then
                Exit Sub
            Else
                ' lblID is not cleared after an update, so the next save updates the same row
                ' again until New is clicked or another row is selected.
                txtAcademicYear.Text = ""
                cboTerm.SelectedIndex = -1
            End If
        End If
        GetAcademicYear1("default")

        ' Once any term covers today, the control box hidden by Load or the Tag path comes back.
        If GetValidateAcademicYear() = True Then
            ControlBox = True
        End If
    End Sub

    ''' <summary>
    ''' Returns whether any row's range contains the current moment. BETWEEN includes both ends, and
    ''' the function has no As clause, so it returns a Boolean boxed as Object.
    ''' </summary>
    Function GetValidateAcademicYear()
        Dim SQL As String

        Dim dr As SqlClient.SqlDataReader

        SQL = "SELECT academicyear,term FROM year where " & DBDate(Now) & " between startdate and enddate"

        dr = CreateReader(SQL)
        GetValidateAcademicYear = dr.HasRows
        dr.Close()
        dr = Nothing
    End Function

    Function GetValidateTermAcademicYear()
        ' Matches on the exact academicyear and term pair. A hit means the pair already exists.
        Dim sql As String = "SELECT academicyear,term FROM year where academicyear=" & DBText(txtAcademicYear.Text) & " and term=" & DBText(cboTerm.Text)

        Dim dr As SqlClient.SqlDataReader

        dr = CreateReader(sql)
        GetValidateTermAcademicYear = dr.HasRows
        dr.Close()
        dr = Nothing
    End Function

    ''' <summary>
    ''' Takes the end date of the row with the highest ID, not the latest end date. The text from
    ''' DBGetText is converted implicitly to Date.
    ''' </summary>
    Function GetEndDateLastTerm() As Date
        Dim sql As String = "SELECT TOP 1 enddate FROM YEAR ORDER BY id DESC"


        Dim dr As SqlClient.SqlDataReader
        Dim val1
        dr = CreateReader(sql)
        While dr.Read
            val1 = dr("EndDate")
            GetEndDateLastTerm = DBGetText(val1)
        End While
        dr.Close()
        dr = Nothing
    End Function

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim frmChild As Form
        frmChild = Me.ActiveMdiChild
        'Determine if text has changed in the textbox by checking the undo buffer.
        Try
            Dim s As TextBox
            s = ActiveControl
            If s IsNot Nothing Then

            End If
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Cuts only when some text is selected. A non-TextBox active control is ignored through the
    ''' swallowed cast error.
    ''' </summary>
    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim frmChild As Form
        frmChild = Me.ActiveMdiChild
        'Determine if there is any text in the textbox to cut.
        Try
            Dim s As TextBox
            s = ActiveControl
            If s IsNot Nothing Then
                If s.SelectedText <> "" Then s.Cut()
            End If
        Catch ex As Exception
        End Try

    End Sub


    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim frmChild As Form
        frmChild = Me.ActiveMdiChild
        'Determine if there is any text in the Textbox to copy.
        Try
            Dim s As TextBox
            s = ActiveControl
            If s IsNot Nothing Then
                ' Copies only a non-empty selection. A failed cast shows the message in the Catch.
                If s.SelectionLength > 0 Then Clipboard.SetDataObject(s.SelectedText)
            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        'Determine if there is any text in the Clipboard to paste into the text box.
        Try
            Dim s As TextBox
            s = ActiveControl
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) = True Then
                If s.SelectionLength > 0 Then
                    ' When the user answers No, the selection collapses to its end, so Paste
                    ' inserts after the selected text instead of replacing it.
                    If MessageBox.Show("Do you want to paste over current selection?", _
                        "Cut Example", MessageBoxButtons.YesNo) _
                    = System.Windows.Forms.DialogResult.No Then s.Select( _
                     s.SelectionStart + s.SelectionLength, 0)
                End If
                s.Paste()
            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmAcademicYear_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

#Region "PrintFunctions"
    ''' <summary>
    ''' Shows a print dialog limited to whole-document printing. Cancelling returns False, so the
    ''' caller neither previews nor prints.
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

        ' The form title is set here because Me.Text is also passed below as the printed title.
        Me.Text = "Academic Year"
        If MyPrintDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Fees Status"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so each side is 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' A new printer object is made on every call, so each preview or print starts again from
        ' the first grid row.
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvAcademicYear, MyPrintDocument, False, True, _
           Me.Text, New Font("Tahoma", 14, FontStyle.Bold, _
        GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then

            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()

            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            ' ShowDialog is modal, so the preview is disposed only after the user closes it.
            MyPrintPreviewDialog.Dispose()

        End If
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage

        ' DrawDataGridView returns True while rows remain. Setting HasMorePages makes the
        ' PrintDocument raise PrintPage again for the next page.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub
#End Region

    Private Sub frmAcademicYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview, set in Load, lets the form see this key before the focused control does, and
        ' the Alt+F4 keystroke is marked handled here.
        If e.KeyCode = Keys.F4 And e.Modifiers = Keys.Alt Then
            e.Handled = True
        End If
    End Sub

    Private Sub frmAcademicYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        KeyPreview = True
        Me.Icon = My.Resources.elnetec
        ' Starting with an empty lblID puts the form in insert mode.
        lblID.Text = ""
        BackColor = General.Theme
        GetAcademicYear1("default")

        ' The Tag comparison is case-insensitive under Option Compare Text. Hiding the control box
        ' stops the window being closed from its title bar until a valid term exists.
        If Me.Tag = "No Valid Academic Year" Then
            MsgBox("No Valid Term/Academic Year. Please enter new Term/Academic Year", MsgBoxStyle.OkOnly, "ElneTec")
            ControlBox = False
            tsbSave.Enabled = True
        End If
    End Sub

    Private Sub txtAcademicYear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAcademicYear.TextChanged, cboTerm.SelectedIndexChanged
        ' Fires when either the year text or the term selection changes.
        If cboTerm.Text <> "" And txtAcademicYear.Text <> "" Then
            tsbSave.Enabled = True
        Else
            tsbSave.Enabled = False
        End If
    End Sub

    Private Function UpdateData() As Boolean
        Try
            Dim sql As String
            ' Uses the pickers' Value, while SaveFormData uses their Text. The row is matched on
            ' the ID held in lblID, which is passed as quoted text.
            sql = "UPDATE Year SET StartDate =" & General.DBDate(dtpFrom.Value) & ",EndDate = " & General.DBDate(dtpTo.Value) & ",Term = " & General.DBText(cboTerm.Text) & ",AcademicYear = " & General.DBText(txtAcademicYear.Text) & " WHERE ID=" & General.DBText(lblID.Text)
            General.ExecuteSQLReturn(sql)
            If Me.Tag = "No Valid Academic Year" Then ControlBox = True
            MsgBox("Academic Year updated", MsgBoxStyle.OkOnly, "ElneTec")
            Return True
        Catch ex As Exception
            Dim str As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            elneTec.General.SendEmail(str)
            Return False
        End Try
    End Function

    Private Sub dgvAcademicYear_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvAcademicYear.DataError
        ' Only formatting and preferred-size errors are silenced. Other grid data errors still
        ' throw.
        If e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize Then
            e.ThrowException = False
        End If
    End Sub

    Private Sub dgvAcademicYear_ContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAcademicYear.CellClick
        ' Rows with a Nothing ID, such as the blank new row, are skipped. Any other row is loaded
        ' into the edit controls, and setting lblID switches Save to update mode.
        If dgvAcademicYear.CurrentRow.Cells("colID").Value <> Nothing Then
            lblID.Text = dgvAcademicYear.CurrentRow.Cells("colID").Value.ToString
            dtpFrom.Value = CDate(dgvAcademicYear.CurrentRow.Cells("colStartDate").Value.ToString)
            dtpTo.Value = CDate(dgvAcademicYear.CurrentRow.Cells("colEndDate").Value.ToString)
            cboTerm.Text = dgvAcademicYear.CurrentRow.Cells("colTerm").Value.ToString
            txtAcademicYear.Text = dgvAcademicYear.CurrentRow.Cells("colAcademicYear").Value.ToString

        End If
    End Sub

    ''' <summary>
    ''' Returns the form to insert mode with both dates set to today. Saving straight away would
    ''' fail the 70-day check.
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click

        lblID.Text = ""
        dtpFrom.Value = Today
        dtpTo.Value = Today
        cboTerm.SelectedIndex = -1
        txtAcademicYear.Text = ""
    End Sub

    Private Sub dgvAcademicYear_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvAcademicYear.RowHeaderMouseClick
        ' Does the same as the cell-click handler when the row header is clicked.
        If dgvAcademicYear.CurrentRow.Cells("colID").Value <> Nothing Then
            lblID.Text = dgvAcademicYear.CurrentRow.Cells("colID").Value.ToString
            dtpFrom.Value = CDate(dgvAcademicYear.CurrentRow.Cells("colStartDate").Value.ToString)
            dtpTo.Value = CDate(dgvAcademicYear.CurrentRow.Cells("colEndDate").Value.ToString)
            cboTerm.Text = dgvAcademicYear.CurrentRow.Cells("colTerm").Value.ToString
            txtAcademicYear.Text = dgvAcademicYear.CurrentRow.Cells("colAcademicYear").Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' Releases a COM wrapper. A non-COM argument throws, and that error is caught. GC.Collect runs
    ''' in every case, and setting obj to Nothing affects only the local parameter.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Any value other than "default" makes GetAcademicYear1 load every row.
        GetAcademicYear1("all")
    End Sub
End Class
