' Windows Forms screen that lists, for one class, term, academic year and subject, each student's
' class score, end-of-term score, overall percentage, letter grade, position and remark, and can
' print or preview that list. On load it fills the year and class lists and reads up to twenty
' grade bands into the grade, lower and upper fields. Choosing a class or term rebuilds a panel of
' subject radio buttons, and checking one runs GetReport, which maps each overall percentage onto
' those bands, so the bands must be loaded before any report is shown. Printing reuses the grid
' and the window title that GetReport sets as the page header. Option Compare Text makes string
' comparisons here, such as the duplicate checks on class IDs and years and the empty-class test,
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmClassTestReport
    ''' <summary>
    ''' Built anew by SetupThePrinting on each print or preview, and read by
    ''' MyPrintDocument_PrintPage, so it must be set before the document prints.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Logger that every catch block in this form writes to before it cleans up.
    ''' </summary>
    Private el As ErrorLogger
    ''' <summary>
    ''' Grade letters for up to twenty bands, filled in row order by GetGradeSystem; slot N belongs
    ''' with lowerN and upperN.
    ''' </summary>
    Dim grade1 As String
    Dim grade2 As String
    Dim grade3 As String
    Dim grade4 As String
    Dim grade5 As String
    Dim grade6 As String
    Dim grade7 As String
    Dim grade8 As String
    Dim grade9 As String
    Dim grade10 As String
    Dim grade11 As String
    Dim grade12 As String
    Dim grade13 As String
    Dim grade14 As String
    Dim grade15 As String
    Dim grade16 As String
    Dim grade17 As String
    Dim grade18 As String
    Dim grade19 As String
    Dim grade20 As String
    ''' <summary>
    ''' Inclusive lower bounds of the twenty bands; slots with no grade row stay at Decimal 0.
    ''' </summary>
    Dim lower1 As Decimal
    Dim lower2 As Decimal
    Dim lower3 As Decimal
    Dim lower4 As Decimal
    Dim lower5 As Decimal
    Dim lower6 As Decimal
    Dim lower7 As Decimal
    Dim lower8 As Decimal
    Dim lower9 As Decimal
    Dim lower10 As Decimal
    Dim lower11 As Decimal
    Dim lower12 As Decimal
    Dim lower13 As Decimal
    Dim lower14 As Decimal
    Dim lower15 As Decimal
    Dim lower16 As Decimal
    Dim lower17 As Decimal
    Dim lower18 As Decimal
    Dim lower19 As Decimal
    Dim lower20 As Decimal
    ''' <summary>
    ''' Inclusive upper bounds of the twenty bands; a slot with no grade row keeps 0 to 0, so it
    ''' matches only a total of exactly 0.
    ''' </summary>
    Dim upper1 As Decimal
    Dim upper2 As Decimal
    Dim upper3 As Decimal
    Dim upper4 As Decimal
    Dim upper5 As Decimal
    Dim upper6 As Decimal
    Dim upper7 As Decimal
    Dim upper8 As Decimal
    Dim upper9 As Decimal
    Dim upper10 As Decimal
    Dim upper11 As Decimal
    Dim upper12 As Decimal
    Dim upper13 As Decimal
    Dim upper14 As Decimal
    Dim upper15 As Decimal
    Dim upper16 As Decimal
    Dim upper17 As Decimal
    Dim upper18 As Decimal
    Dim upper19 As Decimal
    Dim upper20 As Decimal
    Private Sub frmClassTestReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The year and class lists are filled and the grade bands read before the current term and
        ' year are put into the combos, so a report can be graded as soon as a subject is checked.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetAcademicYear()
        GetClass()

        GetGradeSystem("")
        cboTerm.Text = General.CurrentTerm
        cboAcademicYear.Text = General.CurrentAcademicYear
    End Sub

    'clear datagrid contents
    Private Sub ClearDataGridViewContent()
        Try
            ' Shows the grid and removes any rows in it, then turns on the blank new-row line
            ' again.
            dgvStudentReport.Visible = True

            If dgvStudentReport.RowCount > 0 Then
                dgvStudentReport.Rows.Clear()
                dgvStudentReport.AllowUserToAddRows = True
            End If


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim logMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(logMessage)
        End Try
    End Sub

    Private Sub GetClass()
        ' BeginUpdate stops the combo repainting for each added item; every path out of the Try
        ' must call EndUpdate to match it.
        cboClass.BeginUpdate()
        Dim sql As String
        Dim previousID As String
        Dim reader As SqlDataReader
        Try
            'check if the system user is in admin group
            If General.LoggedInGroupID = enGroupID.Group_Administrator Then
                sql = "SELECT Class.classname,Class.ClassID FROM Class  WHERE isshow='Yes' AND (Classid <> 233 AND ClassID <> 234) ORDER BY Class.classname asc"
            Else
                sql = "SELECT Class.classname,Class.ClassID FROM Class INNER JOIN StaffSubject ON Class.ClassID = StaffSubject.Form WHERE StaffSubject.staffID=" & General.CurrentStaffID & " ORDER BY Class.classname asc"
            End If

            'Display Class
            reader = General.CreateReader(sql)
            Do While reader.Read()
                'check if the name of the class is already added
                If previousID <> reader("ClassID").ToString() Then
                    cboClass.Items.Add(New ListItemData(reader("classname"), reader("ClassID")))
                    previousID = reader("ClassID").ToString()
                End If
            Loop
            reader.Close()
            reader = Nothing
            cboClass.EndUpdate()
            ' Any subject buttons left from an earlier class are removed, because they no longer
            ' match the selected class.
            tlpSubject.Controls.Clear()
        Catch ex As Exception
            ' EndUpdate is called here as well, so the combo is not left with updates suspended
            ' when the query or the read fails.
            cboClass.EndUpdate()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim logMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            ' reader is still Nothing if CreateReader itself threw, so it is closed only when it
            ' was opened.
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Sub GetAcademicYear()
        Dim sql As String
        Dim reader As SqlDataReader
        Dim previousYear As String

        Try
            ' Cleared first so the list holds only the years from this read.
            cboAcademicYear.Items.Clear()
            ' Newest years come first because of the descending ID order. The same year text under
            ' several IDs is added once, through the previous-row check below.
            sql = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            reader = General.CreateReader(sql)
            Do While reader.Read()
                'check if the academic year is already added
                If previousYear <> reader("academicyear").ToString() Then
                    cboAcademicYear.Items.Add(New ListItemData(reader("academicyear"), reader("id")))
                    previousYear = reader("academicyear").ToString()
                End If

            Loop
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim logMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Protected Sub populateSubjectListBox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each subject button raises CheckedChanged twice on a switch: once for the button losing
        ' its check and once for the one gaining it. Only the checked one goes on, so the report
        ' runs once.
        Dim btnSubject As RadioButton = DirectCast(sender, RadioButton)
        If btnSubject.Checked Then
            ' No report is run until a class is selected, because the query filters on the class
            ' combo.
            If Not cboClass.Text = "" Then
                txtSubject.Text = btnSubject.Text
                ' The button's Name holds the SubjectID, set in GetSubjects, and the hidden text
                ' box carries it into GetReport's query.
                txtSubjectID.Text = btnSubject.Name
                'Call get report when subject is checked
                dgvStudentReport.Rows.Clear()
                GetReport()
            End If
        End If
    End Sub

    Private Sub GetReport()
        Dim sql As String
        Dim reader As SqlDataReader
        Dim grade As String
        Try
            ' This title is also the header that SetupThePrinting passes to DataGridViewPrinter,
            ' so it must describe the shown report before printing.
            Me.Text = "Class Subject Report: " & cboTerm.Text & " " & cboAcademicYear.Text & " Academic Year  - " & txtSubject.Text

            ' Filters the view by the selected class, academic year, subject and term, and orders
            ' the rows by position.
            sql = "SELECT * FROM vwStudentCA WHERE Class = " & General.DBCombo(cboClass) & " AND Academicyear = " & General.DBText(cboAcademicYear.Text) & " AND SubjectID = " & General.DBText(txtSubjectID.Text) & " AND Term = " & General.DBText(cboTerm.Text) & " order by Positions asc"
            reader = General.CreateReader(sql)

            Do While reader.Read()
                ' Reset on each row so a student whose total falls in no band gets an empty grade,
                ' not the previous student's grade.
                grade = ""
                'grade calculation
                If Not reader("overalltotalpercentage") Is DBNull.Value Then
                    If (reader("overalltotalpercentage") >= lower1) And (reader("overalltotalpercentage") <= upper1) Then
                        grade = grade1
                    End If
                    If (reader("overalltotalpercentage") >= lower2) And (reader("overalltotalpercentage") <= upper2) Then
                        grade = grade2
                    End If
                    If (reader("overalltotalpercentage") >= lower3) And (reader("overalltotalpercentage") <= upper3) Then
                        grade = grade3
                    End If
                    If (reader("overalltotalpercentage") >= lower4) And (reader("overalltotalpercentage") <= upper4) Then
                        grade = grade4
                    End If
                    If (reader("overalltotalpercentage") >= lower5) And (reader("overalltotalpercentage") <= upper5) Then
                        grade = grade5
                    End If
                    If (reader("overalltotalpercentage") >= lower6) And (reader("overalltotalpercentage") <= upper6) Then
                        grade = grade6
                    End If
                    If (reader("overalltotalpercentage") >= lower7) And (reader("overalltotalpercentage") <= upper7) Then
                        grade = grade7
                    End If
                    If (reader("overalltotalpercentage") >= lower8) And (reader("overalltotalpercentage") <= upper8) Then
                        grade = grade8
                    End If
                    If (reader("overalltotalpercentage") >= lower9) And (reader("overalltotalpercentage") <= upper9) Then
                        grade = grade9
                    End If
                    If (reader("overalltotalpercentage") >= lower10) And (reader("overalltotalpercentage") <= upper10) Then
                        grade = grade10
                    End If
                    If (reader("overalltotalpercentage") >= lower11) And (reader("overalltotalpercentage") <= upper11) Then
                        grade = grade11
                    End If
                    If (reader("overalltotalpercentage") >= lower12) And (reader("overalltotalpercentage") <= upper12) Then
                        grade = grade12
                    End If
                    If (reader("overalltotalpercentage") >= lower13) And (reader("overalltotalpercentage") <= upper13) Then
                        grade = grade13
                    End If
                    If (reader("overalltotalpercentage") >= lower14) And (reader("overalltotalpercentage") <= upper14) Then
                        grade = grade14
                    End If
                    If (reader("overalltotalpercentage") >= lower15) And (reader("overalltotalpercentage") <= upper15) Then
                        grade = grade15
                    End If
                    If (reader("overalltotalpercentage") >= lower16) And (reader("overalltotalpercentage") <= upper16) Then
                        grade = grade16
                    End If
                    If (reader("overalltotalpercentage") >= lower17) And (reader("overalltotalpercentage") <= upper17) Then
                        grade = grade17
                    End If
                    If (reader("overalltotalpercentage") >= lower18) And (reader("overalltotalpercentage") <= upper18) Then
                        grade = grade18
                    End If
                    If (reader("overalltotalpercentage") >= lower19) And (reader("overalltotalpercentage") <= upper19) Then
                        grade = grade19
                    End If
                    If (reader("overalltotalpercentage") >= lower20) And (reader("overalltotalpercentage") <= upper20) Then
                        grade = grade20
                    End If
                Else
                    ' A null overall percentage gives an empty grade and skips every band test.
                    grade = ""
                End If

                Dim rw As New DataGridViewRow
                ' CreateCells gives the row the grid's column layout, so the cell indexes below
                ' must follow the grid's column order: name, class score, exam score, overall,
                ' grade, position, remark.
                rw.CreateCells(dgvStudentReport)
                With rw


                    ' The full name is built as last, first, then middle names, separated by
                    ' spaces.
                    .Cells(0).Value = General.DBGetText(reader("LastName")) & " " & General.DBGetText(reader("FirstName")) & " " & General.DBGetText(reader("MiddleNames"))
                    .Cells(1).Value = General.DBGetDecimal(reader("totalclassscorepercentage"))
                    .Cells(2).Value = General.DBGetDecimal(reader("endoftermscorepercentage"))
                    .Cells(3).Value = General.DBGetDecimal(reader("overalltotalpercentage"))

                    .Cells(4).Value = grade
                    .Cells(5).Value = General.DBGetText(reader("positions"))
                    .Cells(6).Value = General.DBGetText(reader("remark"))
                End With
                dgvStudentReport.Rows.Add(rw)

            Loop

            ' Puts back the arrow cursor, which GetSubjects sets to a wait cursor while it builds
            ' the buttons.
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim logMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(logMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Sub GetGradeSystem(ByVal studentclass As String)
        Dim sql As String
        Dim reader As SqlDataReader
        ' Row counter that chooses which of the twenty slots the current grade row fills. It
        ' starts at 1, so the first row returned goes to slot 1.
        Dim k As Integer
        k = 1
        Try
            ' Slots are filled in the order the rows come back. Rows after the twentieth are read
            ' but not stored, and if fewer than twenty rows come back, the remaining slots keep
            ' their earlier values.
            sql = "SELECT * FROM grade"

            reader = General.CreateReader(sql)
            Do While reader.Read()

                If k = 1 Then
                    grade1 = General.DBGetText(reader("grade"))
                    lower1 = General.DBGetDecimal(reader("lower_range"))
                    upper1 = General.DBGetDecimal(reader("upper_range"))

                End If
                If k = 2 Then
                    grade2 = General.DBGetText(reader("grade"))
                    lower2 = General.DBGetDecimal(reader("lower_range"))
                    upper2 = General.DBGetDecimal(reader("upper_range"))

                End If

                If k = 3 Then
                    grade3 = General.DBGetText(reader("grade"))
                    lower3 = General.DBGetDecimal(reader("lower_range"))
                    upper3 = General.DBGetDecimal(reader("upper_range"))

                End If
                If k = 4 Then
                    grade4 = General.DBGetText(reader("grade"))
                    lower4 = General.DBGetDecimal(reader("lower_range"))
                    upper4 = General.DBGetDecimal(reader("upper_range"))

                End If
                If k = 5 Then
                    grade5 = General.DBGetText(reader("grade"))
                    lower5 = General.DBGetDecimal(reader("lower_range"))
                    upper5 = General.DBGetDecimal(reader("upper_range"))

                End If
                If k = 6 Then
                    grade6 = General.DBGetText(reader("grade"))
                    lower6 = General.DBGetDecimal(reader("lower_range"))
                    upper6 = General.DBGetDecimal(reader("upper_range"))
                End If
                If k = 7 Then
                    grade7 = General.DBGetText(reader("grade"))
                    lower7 = General.DBGetDecimal(reader("lower_range"))
                    upper7 = General.DBGetDecimal(reader("upper_range"))
                End If
                If k = 8 Then
                    grade8 = General.DBGetText(reader("grade"))
                    lower8 = General.DBGetDecimal(reader("lower_range"))
                    upper8 = General.DBGetDecimal(reader("upper_range"))
                End If
                If k = 9 Then
                    grade9 = General.DBGetText(reader("grade"))
                    lower9 = General.DBGetDecimal(reader("lower_range"))
                    upper9 = General.DBGetDecimal(reader("upper_range"))
                End If
                If k = 10 Then
                    grade10 = General.DBGetText(reader("grade"))
                    lower10 = General.DBGetDecimal(reader("lower_range"))
                    upper10 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 11
                If k = 11 Then
                    grade11 = General.DBGetText(reader("grade"))
                    lower11 = General.DBGetDecimal(reader("lower_range"))
                    upper11 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 12
                If k = 12 Then
                    grade12 = General.DBGetText(reader("grade"))
                    lower12 = General.DBGetDecimal(reader("lower_range"))
                    upper12 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 13
                If k = 13 Then
                    grade13 = General.DBGetText(reader("grade"))
                    lower13 = General.DBGetDecimal(reader("lower_range"))
                    upper13 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 14
                If k = 14 Then
                    grade14 = General.DBGetText(reader("grade"))
                    lower14 = General.DBGetDecimal(reader("lower_range"))
                    upper14 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 15
                If k = 15 Then
                    grade15 = General.DBGetText(reader("grade"))
                    lower15 = General.DBGetDecimal(reader("lower_range"))
                    upper15 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 16
                If k = 16 Then
                    grade16 = General.DBGetText(reader("grade"))
                    lower16 = General.DBGetDecimal(reader("lower_range"))
                    upper16 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 17
                If k = 17 Then
                    grade17 = General.DBGetText(reader("grade"))
                    lower17 = General.DBGetDecimal(reader("lower_range"))
                    upper17 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 18
                If k = 18 Then
                    grade18 = General.DBGetText(reader("grade"))
                    lower18 = General.DBGetDecimal(reader("lower_range"))
                    upper18 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 19
                If k = 19 Then
                    grade19 = General.DBGetText(reader("grade"))
                    lower19 = General.DBGetDecimal(reader("lower_range"))
                    upper19 = General.DBGetDecimal(reader("upper_range"))
                End If
                'grade 20
                If k = 20 Then
                    grade20 = General.DBGetText(reader("grade"))
                    lower20 = General.DBGetDecimal(reader("lower_range"))
                    upper20 = General.DBGetDecimal(reader("upper_range"))
                End If
                ' The counter moves on after every row, so each row goes to the next slot.
                k = k + 1
            Loop

            ' Puts the cursor back to the default arrow once the bands are read.
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim logMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(logMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        'when the class is selected load its subjects
        GetSubjects()


    End Sub

    Private Sub cboTerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTerm.SelectedIndexChanged
        ' Changing the term also rebuilds the subject buttons, so the user must check a subject
        ' again before the report reflects the new term.
        GetSubjects()
    End Sub

    Private Sub GetSubjects()
        Dim sql As String
        Dim reader As SqlDataReader
        Dim k As Integer
        Try
            ' Removes the previous subject buttons before new ones are added for the selected
            ' class.
            tlpSubject.Controls.Clear()
            ' Administrators get every subject. Other staff get only the subjects joined to them
            ' for the selected class in StaffSubject.
            If General.LoggedInGroupID = enGroupID.Group_Administrator Then
                sql = "SELECT SubjectID,SubjectName FROM subject ORDER BY SubjectName asc"
            Else
                sql = "SELECT StaffSubject.Subject As SubjectID,Subject.SubjectName FROM StaffSubject INNER JOIN Subject ON  Subject = SubjectID WHERE form=" & General.DBCombo(cboClass) & " and staffID=" & General.CurrentStaffID & " ORDER BY subject asc"
            End If
            reader = General.CreateReader(sql)
            Do While reader.Read()
                Dim btnSubject As New RadioButton
                Me.Cursor = Cursors.WaitCursor
                ' Every button shares one handler, which tells the buttons apart by sender. The
                ' handler reads the subject ID from Name and the display name from Text.
                AddHandler btnSubject.CheckedChanged, AddressOf populateSubjectListBox
                btnSubject.Text = reader("SubjectName").ToString()
                btnSubject.Name = reader("SubjectID").ToString()
                btnSubject.AutoSize = True
                ' The radio buttons all share tlpSubject as their container, so checking one
                ' unchecks the others and only one subject is active at a time.
                tlpSubject.Controls.Add(btnSubject)
                k = k + 1
            Loop
            ' Puts back the arrow cursor after the buttons have been added.
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim logMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(logMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()

        ' Only whole-document printing to a real printer is offered, because the page, selection
        ' and print-to-file options are switched off.
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        ' Any result other than OK returns False, so neither the print nor the preview handler
        ' goes on.
        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Class Report"
        ' The printer the user chose and its default page settings are copied onto the form's
        ' PrintDocument.
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margin values are in hundredths of an inch, so each edge gets 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)


        ' Define the MyDataGridViewPrinter object
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvStudentReport, MyPrintDocument, False, True, Me.Text, New System.Drawing.Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        ' Here we initiate the Print Preview of MyPrintDocument (declared earlier)
        If SetupThePrinting() Then

            ' The preview renders MyPrintDocument through the PrintPage handler below, so
            ' SetupThePrinting must succeed before it is shown.
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()

            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            ' Disposed straight after the modal dialog closes, because a new one is created for
            ' each preview.
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' Here we initiate the Printing process of MyPrintDocument (declared earlier)
        If SetupThePrinting() Then
            ' Print raises PrintPage once for each page until HasMorePages stays False.
            MyPrintDocument.Print()
        End If
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Here we print the current page of the report (as specified by the configuration of MyDataGridViewPrinter
        ' in the Print Configuration steps above)
        Dim morePages As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If morePages Then
            ' Setting HasMorePages makes the PrintDocument raise PrintPage again for the next
            ' page. Leaving it False ends the job.
            e.HasMorePages = True
        End If
    End Sub

End Class
