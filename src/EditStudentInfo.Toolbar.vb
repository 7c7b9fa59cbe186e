' Drives the student-editing form's search list, subject drag-and-drop, toolbar commands and the
' move and delete workflows, all by building SQL text and running it through General. A search
' fills lsbStudent with one row per student ID, and selecting a row loads the detail panels. A
' move copies rows into the old* tables inside a transaction, then deletes them from the live
' tables and recounts class sizes. Save and delete set UseSingleStudent so that the delete and the
' recount ignore the move dialog's radio choice. Option Compare Text makes every = and <> string
' test here case-insensitive. Most methods catch their errors, write them to the error log and
' pass the text to SendEmail rather than rethrowing.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' When True, DeleteRecordFormStudent and UpdateNumberOnRoll act on the one student in
    ''' txtStudent_ID and the class in cboClass, whatever the move dialog shows. Callers set it just
    ''' before those calls and reset it right after.
    ''' </summary>
    Private UseSingleStudent As Boolean
    ''' <summary>
    ''' Reset at the start of DeleteRecordFormStudent and set only in its catch block, so
    ''' tsbDelete_Click can stop when the delete threw.
    ''' </summary>
    Private DeleteFailed As Boolean

    ''' <summary>
    ''' StudentType "StudentID" searches by rtbIndexNo; any other value searches by name. For names:
    ''' both boxes filled matches both with LIKE, only the first name filled matches FirstName, and
    ''' every other case (last name only, or both empty) matches LastName. For example, first "Ama"
    ''' with an empty last name takes the FirstName-only query.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim Sql As String
        Dim dr As SqlDataReader
        lsbStudent.Items.Clear()
        Try
            ' This default query is always replaced by one of the branches below.
            Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text) & " ORDER BY FirstName DESC"
            If StudentType = "StudentID" Then
                Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text) & " ORDER BY FirstName DESC"
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    Sql = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " AND LastName like " & General.DBText(rtbLastName.Text) & "ORDER BY FirstName DESC"
                Else
                    If Not rtbFirstName.Text = "" And rtbLastName.Text = "" Then
                        Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " ORDER BY FirstName DESC"
                    Else
                        Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & General.DBText(rtbLastName.Text) & " ORDER BY FirstName DESC"
                    End If
                End If
            End If
            ' Columns are read by name, so the differing column order between the queries does not
            ' matter.
            dr = General.CreateReader(Sql)
            While dr.Read
                ' The item text is the student ID, which later code reads back as
                ' lsbStudent.Items(index).Text; the sub-item shows the first and last name.
                With lsbStudent.Items.Add(dr("student_id").ToString)
                    .SubItems.Add(dr("FirstName").ToString & " " & dr("LastName").ToString)
                End With
            End While
            ' HasRows reports whether the query returned any row at all, so it is still valid
            ' after the loop has read them.
            If Not dr.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendErrorToText As String
            SendErrorToText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(SendErrorToText)

            ' dr stays Nothing when CreateReader itself threw, so it is closed only if it was
            ' opened.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Reads no_on_roll for the class chosen in cboSelectClass into NoOnRoll; if several rows come
    ''' back, the last one wins. It is a separate overload from GetNumberOnRoll(ClassID), which
    ''' counts Student rows instead.
    ''' </summary>
    Private Function GetNumberOnRoll() As Short
        Dim Sql As String
        Dim dr As SqlDataReader
        Try
            Sql = "SELECT no_on_roll FROM Class WHERE ClassID=" & General.DBCombo(cboSelectClass)
            dr = General.CreateReader(Sql)
            While dr.Read()
                NoOnRoll = dr("no_on_roll").ToString
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendErrorToText As String
            SendErrorToText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(SendErrorToText)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Function
    ''' <summary>
    ''' Gathers every selected item into an array and starts a Move drag under a custom format name
    ''' that DragEnter and DragDrop look for. sender is late-bound, so either list view can start
    ''' the drag. With no selection the array is empty.
    ''' </summary>
    Private Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles lvwSubStudOffered.ItemDrag, lvwSubAvaliable.ItemDrag

        Dim item As ListViewItem
        Dim Items(sender.SelectedItems.Count - 1) As ListViewItem
        Dim i As Integer = 0


        For Each item In sender.SelectedItems

            Items(i) = item
            i += 1
        Next

        sender.DoDragDrop(New DataObject("System.Windows.Forms.ListViewItem()", Items), DragDropEffects.Move)

    End Sub

    Private Sub ListView_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles lvwSubStudOffered.DragEnter, lvwSubAvaliable.DragEnter

        ' Return the drop effect if the dropped data can be bound to the ListView items.
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem()") Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Dropping onto the list that started the drag does nothing. Otherwise each dragged item's
    ''' text is added to the target list, and the first selected item of the other list is removed
    ''' once per item. Each removal moves the next selected item to index 0, so two dragged subjects
    ''' remove exactly those two.
    ''' </summary>
    Private Sub ListView_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lvwSubStudOffered.DragDrop, lvwSubAvaliable.DragDrop

        Dim Items() As ListViewItem = e.Data.GetData("System.Windows.Forms.ListViewItem()")
        Dim i As Integer = 0
        Dim Item As ListViewItem

        If Items.Length > 0 AndAlso Items(0).ListView Is sender Then Exit Sub
        ' Add each item to the appropriate list view. Include only the name
        ' with the added item, instead of the full ListViewItem Object.
        For Each Item In Items
            sender.Items.Add(Items(i).Text)
            If sender Is lvwSubAvaliable Then
                lvwSubStudOffered.Items.Remove(lvwSubStudOffered.SelectedItems(0))
            Else
                lvwSubAvaliable.Items.Remove(lvwSubAvaliable.SelectedItems(0))
            End If
            i = i + 1
        Next

    End Sub

    ''' <summary>
    ''' Double-clicking gives the same result as dragging: Available goes to Offered, and Offered
    ''' goes back through RemoveSubjectToOffered.
    ''' </summary>
    Private Sub lvwSubAvaliable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwSubAvaliable.DoubleClick
        AddSubjectToOffered()
    End Sub

    Private Sub lvwSubStudOffered_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwSubStudOffered.DoubleClick
        RemoveSubjectToOffered()
    End Sub
    ''' <summary>
    ''' Passes False for createnewStud, so the form is cleared for editing rather than for a new
    ''' student.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim createnewStud As Boolean = False
        ClearControlsOnForm(createnewStud)
    End Sub
    ''' <summary>
    ''' Returns True only after the transaction commits; any failure rolls back every statement and
    ''' returns False, so the caller can skip the deletes. The year group is updated before the
    ''' copies so the archived rows carry the new year group. The INSERT ... SELECT * statements
    ''' need each old* table to have the same columns, in the same order, as its live table.
    ''' </summary>
    Private Function MoveFormData() As Boolean
        Dim Sql As String
        Try
            General.TransactionBegin()
            Me.Cursor = Cursors.WaitCursor
            If frmSelectMoveType.rdoSingleStudent.Checked Then
                Sql = "UPDATE student set yeargroup=" & General.DBText(frmSelectMoveType.cboYearGroup.Text) & " WHERE student_id =" & General.DBText(txtStudent_ID.Text)
                General.ExecuteSQLReturn(Sql)
                Sql = "INSERT oldstudents SELECT * FROM student WHERE (student_id =" & General.DBText(txtStudent_ID.Text) & ")"
                General.ExecuteSQLReturn(Sql)
                Sql = "INSERT oldstudentotherinfo SELECT * FROM studentotherinfo WHERE (student_id =" & General.DBText(txtStudent_ID.Text) & ")"
                General.ExecuteSQLReturn(Sql)
                Sql = "INSERT oldstudentsubject SELECT * FROM studentsubject WHERE (student_id =" & General.DBText(txtStudent_ID.Text) & ")"
                General.ExecuteSQLReturn(Sql)
            End If
            ' In Class mode, the student and year-group rows are matched by cboClass, but the
            ' other-info and subject rows are copied for each ID listed in lsbStudent, so that
            ' list must hold the class being moved.
            If frmSelectMoveType.rdoClass.Checked Then
                Sql = "UPDATE student set yeargroup=" & General.DBText(frmSelectMoveType.cboYearGroup.Text) & " WHERE class =" & General.DBNum(cboClass.SelectedValue)
                General.ExecuteSQLReturn(Sql)
                Sql = "INSERT oldstudents SELECT * FROM student WHERE (class =" & General.DBNum(cboClass.SelectedValue) & ")"
                General.ExecuteSQLReturn(Sql)
                For index = 0 To lsbStudent.Items.Count - 1 Step 1
                    Sql = "INSERT oldstudentotherinfo SELECT * FROM studentotherinfo WHERE (student_id =" & General.DBText(lsbStudent.Items(index).Text) & ")"
                    General.ExecuteSQLReturn(Sql)
                    Sql = "INSERT oldstudentsubject SELECT * FROM studentsubject WHERE (student_id =" & General.DBText(lsbStudent.Items(index).Text) & ")"
                    General.ExecuteSQLReturn(Sql)
                Next
            End If

            Me.Cursor = Cursors.Default
            ' The commit happens here, before DeleteRecordFormStudent runs, so the deletes that
            ' follow are not part of this transaction.
            General.TransactionCommit()
            Return True
        Catch ex As Exception
            General.TransactionRollback()
            Me.Cursor = Cursors.Default
            ' So we can trace error - do not remove
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendErrorToText As String
            SendErrorToText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(SendErrorToText)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes from student, studentotherinfo, studentsubject and ContinuousAssessment by
    ''' student_id. It signals failure only through DeleteFailed.
    ''' </summary>
    Private Sub DeleteRecordFormStudent()
        Dim Sql As String
        DeleteFailed = False
        Try
            ' The branch follows the last choice made in the move dialog's default instance unless
            ' UseSingleStudent is set, as tsbDelete_Click does. With Class chosen there, a move
            ' removes every student listed in lsbStudent, not only txtStudent_ID.
            If frmSelectMoveType.rdoClass.Checked And Not UseSingleStudent Then
                For index = 0 To lsbStudent.Items.Count - 1 Step 1
                    Sql = "DELETE FROM student WHERE (student_id =" & General.DBText(lsbStudent.Items(index).Text) & ")"
                    General.ExecuteSQLReturn(Sql)
                    Sql = "DELETE FROM studentotherinfo WHERE (student_id =" & General.DBText(lsbStudent.Items(index).Text) & ")"
                    General.ExecuteSQLReturn(Sql)
                    Sql = "DELETE FROM studentsubject WHERE (student_id =" & General.DBText(lsbStudent.Items(index).Text) & ")"
                    General.ExecuteSQLReturn(Sql)
                    Sql = "DELETE FROM ContinuousAssessment WHERE (student_id =" & General.DBText(lsbStudent.Items(index).Text) & ")"
                    General.ExecuteSQLReturn(Sql)
                Next
            Else
                Sql = "DELETE FROM student where student_id =" & General.DBText(txtStudent_ID.Text)
                General.ExecuteSQL(Sql)
                Sql = "DELETE FROM studentsubject where student_id =" & General.DBText(txtStudent_ID.Text)
                General.ExecuteSQL(Sql)
                Sql = "DELETE FROM studentotherinfo where student_id =" & General.DBText(txtStudent_ID.Text)
                General.ExecuteSQL(Sql)
                Sql = "DELETE FROM ContinuousAssessment where student_id =" & General.DBText(txtStudent_ID.Text)
                General.ExecuteSQL(Sql)
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            DeleteFailed = True
            General.TransactionRollback()
            ' So we can trace error - do not remove
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendErrorToText As String
            SendErrorToText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(SendErrorToText)
        End Try
    End Sub


    ''' <summary>
    ''' A click that also changes the selection runs Populateform here and again in
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub lsbStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Populateform()
    End Sub
    ''' <summary>
    ''' The header text carries the sort state as a "&gt; " (ascending) or "&lt; " (descending)
    ''' prefix. Clicking the sorted column again flips its order, and clicking any other column
    ''' starts ascending. The old header loses its two prefix characters through Substring(2). For
    ''' example, clicking "Name" gives "&gt; Name", clicking it again gives "&lt; Name", and
    ''' clicking it a third time gives "&gt; Name".
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim clickedCol As ColumnHeader = Me.lsbStudent.Columns(e.Column)
        Dim newSortingOrder As SortOrder
        If m_SortingColumn Is Nothing Then
            newSortingOrder = SortOrder.Ascending
        Else
            If clickedCol.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    newSortingOrder = SortOrder.Descending
                Else
                    newSortingOrder = SortOrder.Ascending
                End If
            Else
                newSortingOrder = SortOrder.Ascending
            End If
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = clickedCol
        If newSortingOrder = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' Setting ListViewItemSorter to a new sorter and then calling Sort reorders the rows by
        ' the clicked column index.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, newSortingOrder)
        Me.lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Selecting a student loads the main details and the attendance, conduct and credit grids, and
    ''' turns on the record navigation buttons.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        Populateform()
        GetAttendanceDetails()
        GetConductInterestRemark()
        GetCredit()
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub rtbIndexNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub
    ''' <summary>
    ''' Enter in the first-name box only moves to the last-name box; the name search runs on Enter
    ''' there or from btnSearchName.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub


    Private Sub tsbCummulative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub mnuGraphClassReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphClassReport.Click
        ' These menu items reuse the default instances of the selection forms and show them
        ' non-modally. The Tag string chooses what the form produces, and PastStudent False points
        ' it at current students.
        frmSelectYearTerm.PastStudent = False
        frmSelectYearTerm.Tag = "Class Performance"
        frmSelectYearTerm.Text = "Show Class Performance Graph"
        frmSelectYearTerm.Show()
    End Sub

    Private Sub mnuGraphSubjectReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphSubjectReport.Click

        frmSelectSubjectTermYear.PastStudent = False
        frmSelectSubjectTermYear.Tag = "Subject Performance"
        frmSelectSubjectTermYear.Text = "Show Subject Performance Graph"
        frmSelectSubjectTermYear.Show()
    End Sub
    Private Sub tsbCummulativeRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCummulative.Click
        CummulativeRecordStudents.Tag = "Individual"
        CummulativeRecordStudents.Show()
    End Sub
    Private Sub tsbTerminalReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTerminalReports.Click
        frmSelectYearTerm.PastStudent = False
        frmSelectYearTerm.Tag = "Terminal Report"
        frmSelectYearTerm.Show()
    End Sub
    ''' <summary>
    ''' Saving works only on a student already loaded, so an empty txtStudent_ID shows the message
    ''' instead. EndEdit commits any cell still being edited so the save methods read the typed
    ''' values. If validation or SaveFormData fails, the method returns before the grids, the image
    ''' and the class counts are touched.
    ''' </summary>
    Private Sub tsbSaveDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveDetail.Click

        If Not txtStudent_ID.Text = String.Empty Then

            If Not ValidateFormData() Then Return
            dgvAttendence.EndEdit()
            dgvConduct.EndEdit()
            dgvCredit.EndEdit()

            If SaveFormData() = False Then Return
            ' The grids are reloaded right after saving so they show what is stored.
            SaveAttendance() : GetAttendanceDetails()
            SaveConductInterestRemark() : GetConductInterestRemark()
            SaveCredit() : GetCredit()
            UploadImage()
            ' A class change from cboClass triggers a recount of both the new class and
            ' OriginalClass. UseSingleStudent makes that recount follow cboClass rather than the
            ' move dialog.
            If ClassChange = True Then
                UseSingleStudent = True
                UpdateNumberOnRoll()
                UseSingleStudent = False
            End If
            MsgBox("Student Information updated", MsgBoxStyle.OkOnly, "ElneTec")
        Else
            MsgBox("Students cannot be add here, please the Add Student form", MsgBoxStyle.OkOnly, "ElneTec")
        End If
    End Sub
    ''' <summary>
    ''' Class sizes are recounted from the Student table rather than adjusted by one, so running
    ''' this twice gives the same totals. Which class is updated follows the move dialog's radio
    ''' choice unless UseSingleStudent is set, as the save and delete buttons do.
    ''' </summary>
    Private Sub UpdateNumberOnRoll()
        ' The counts are read before On Error is set. GetNumberOnRoll handles its own errors and
        ' returns 0, and that 0 would then be written.
        Dim newClassSize As Integer
        Dim OriginalClassSize As Integer
        If frmSelectMoveType.rdoClass.Checked And Not UseSingleStudent Then
            newClassSize = GetNumberOnRoll(General.DBCombo(cboSelectClass))
        End If
        If frmSelectMoveType.rdoSingleStudent.Checked Or UseSingleStudent Then
            newClassSize = GetNumberOnRoll(General.DBNum(cboClass.SelectedValue))
        End If
        ' OriginalClass is recounted as well, so the class the students left also shows its
        ' reduced size. For example, moving one student from class 3 to class 5 writes fresh
        ' counts to both rows.
        OriginalClassSize = GetNumberOnRoll(General.DBNum(OriginalClass))
        On Error GoTo ErrorHandler
        Dim sql As String
        Me.Cursor = Cursors.WaitCursor
        If frmSelectMoveType.rdoClass.Checked And Not UseSingleStudent Then
            sql = "UPDATE Class SET no_on_roll =" & General.DBNum(newClassSize) & " WHERE ClassID=" & General.DBCombo(cboSelectClass)
            General.ExecuteSQL(sql)
        End If
        If frmSelectMoveType.rdoSingleStudent.Checked Or UseSingleStudent Then
            sql = "UPDATE Class SET no_on_roll =" & General.DBNum(newClassSize) & " WHERE ClassID=" & General.DBNum(cboClass.SelectedValue)
            General.ExecuteSQL(sql)
        End If
        sql = "UPDATE Class SET no_on_roll =" & General.DBNum(OriginalClassSize) & " WHERE ClassID=" & General.DBNum(OriginalClass)
        General.ExecuteSQL(sql)
        Me.Cursor = Cursors.Default
        Exit Sub
' Reached from any failing UPDATE; it restores the cursor before reporting through
' General.GeneralError.
ErrorHandler:
        Me.Cursor = Cursors.Default
        General.GeneralError("AddStudent.UpdateStudentNo", Err.GetException())
    End Sub
    ''' <summary>
    ''' Count(*) always returns exactly one row, so the loop runs once. TS_Result is a Short, so a
    ''' count above 32767 cannot be stored and ends in the catch, which returns 0.
    ''' </summary>
    Private Function GetNumberOnRoll(ByVal ClassID As Integer) As Integer
        Dim Sql As String
        Dim dr As SqlDataReader
        Dim TS_Result As Short
        Try
            Sql = "SELECT Count(*) As NumberOnRoll FROM Student WHERE Class=" & General.DBNum(ClassID)
            dr = General.CreateReader(Sql)
            While dr.Read()
                TS_Result = General.DBGetInteger(dr("NumberOnRoll"))
            End While
            dr.Close()
            dr = Nothing
            Return TS_Result
        Catch ex As Exception
            ' So we can trace error - do not remove
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim SendErrorToText As String
            SendErrorToText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(SendErrorToText)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The dialog is modal, so its label and radio choices are final when ShowDialog returns. Steps
    ''' run in order: archive, delete from the live tables, recount, then reload the class list. If
    ''' archiving fails, the method stops before anything is deleted. UseSingleStudent is False
    ''' here, so the dialog's Single or Class choice drives the delete and the recount.
    ''' </summary>
    Private Sub tsbMoveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveTo.Click
        Dim createnewStud As Boolean = False
        'This form gets the student class the year group and the 
        'class to which the student or class is to be moved to.
        'It then marks the former class as archived. see MoveFormData()
        frmSelectMoveType.ShowDialog()
        ' Only the label text "Yes" means the user confirmed; any other value leaves the data
        ' untouched.
        If frmSelectMoveType.lblSelectType.Text = "Yes" Then
            If MoveFormData() = False Then Exit Sub
            DeleteRecordFormStudent()
            UpdateNumberOnRoll()
            GetStudentInClass(General.DBCombo(cboSelectClass))
            GroupBox2.Text = "Students: " & lsbStudent.Items.Count()
            ClearControlsOnForm(createnewStud)
        End If
    End Sub

    ''' <summary>
    ''' Any change of ID, including navigation, empties the parent fields before the new student's
    ''' details are loaded.
    ''' </summary>
    Private Sub txtStudent_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStudent_ID.TextChanged
        ClearParentDetails()
    End Sub
    Private Sub ClearParentDetails()
        ' SelectedIndex -1 leaves each title or specify combo box with no selection rather than
        ' its first entry.
        cboFatherTitle.SelectedIndex = -1
        txtFatherFirstName.Text = ""
        txtFatherLastName.Text = ""
        txtFatherOccupation.Text = ""
        txtFatherReligion.Text = ""
        txtFatherEduLevel.Text = ""
        txtFatherResidentialAddress.Text = ""
        txtFatherPostalAddress.Text = ""
        txtFatherPhone.Text = ""
        txtFatherEmailAddress.Text = ""
        cboMotherTitle.SelectedIndex = -1
        txtMotherFirstName.Text = ""
        txtMotherLastName.Text = ""
        txtMotherOccupation.Text = ""
        txtMotherReligion.Text = ""
        txtMotherEduLevel.Text = ""
        txtMotherResidentialAddress.Text = ""
        txtMotherPostalAddress.Text = ""
        txtMotherPhone.Text = ""
        txtMotherEmailAddress.Text = ""
        cboGuardianTitle.SelectedIndex = -1
        txtGuardianFirstName.Text = ""
        txtGuardianLastName.Text = ""
        txtGuardianOccupation.Text = ""
        txtGuardianReligion.Text = ""
        txtGuardianEduLevel.Text = ""
        txtGuardianResidentialAddress.Text = ""
        txtGuardianPostalAddress.Text = ""
        txtGuardianPhone.Text = ""
        txtGuardianEmailAddress.Text = ""
        txtGuardianRelationToStudent.Text = ""
        cboSpecify1.SelectedIndex = -1
        txtSpecify1.Text = ""
        cboSpecify2.SelectedIndex = -1
        txtSpecify2.Text = ""
        cboSpecify3.SelectedIndex = -1
        txtSpecify3.Text = ""
        cboSpecify4.SelectedIndex = -1
        txtSpecify4.Text = ""
        cboSpecify5.SelectedIndex = -1
        txtSpecify5.Text = ""
        cboSpecify6.SelectedIndex = -1
        txtSpecify6.Text = ""
        cboSpecify7.SelectedIndex = -1
        txtSpecify7.Text = ""
        cboSpecify8.SelectedIndex = -1
        txtSpecify8.Text = ""
        cboSpecify9.SelectedIndex = -1
        txtSpecify9.Text = ""
        cboSpecify10.SelectedIndex = -1
        txtSpecify10.Text = ""
    End Sub
    ''' <summary>
    ''' UseSingleStudent is set so only txtStudent_ID is deleted and only cboClass and OriginalClass
    ''' are recounted, even if the move dialog was last left on Class. The flag is reset before the
    ''' DeleteFailed check, so an early exit does not leave it set. The recount runs before that
    ''' check.
    ''' </summary>
    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        Dim createnewStud As Boolean = False
        If MsgBoxResult.Yes = MsgBox("You have selected to delete the student below. Note: This action cannot be undone. Deleting the student will result in deleting every information relating to the student, include financial information, Continuous Assessment, etc. Do you want to continue?", MsgBoxStyle.YesNo, "ElneTec") Then
            UseSingleStudent = True
            DeleteRecordFormStudent()
            UpdateNumberOnRoll()
            UseSingleStudent = False
            If DeleteFailed Then Exit Sub
            GetStudentInClass(General.DBCombo(cboSelectClass))
            GroupBox2.Text = "Students: " & lsbStudent.Items.Count()
            MsgBox("Delete successful.", MsgBoxStyle.OkOnly, "ElneTec")
            GetStudentInClass(General.DBCombo(cboSelectClass))
            ClearControlsOnForm(createnewStud)
            ' Saving stays disabled after the delete because the form no longer shows a stored
            ' student.
            tsbSaveDetail.Enabled = False
        End If
    End Sub

    Private Sub BindingNavigatorPositionItem1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorPositionItem1.TextChanged
        ' Mono moves the navigator before the bound boxes, so the new record's IDs are read in first.
        For Each b As Binding In txtStudent_ID.DataBindings : b.ReadValue() : Next
        For Each b As Binding In txtParentID.DataBindings : b.ReadValue() : Next
        ' Each loader reads the refreshed txtStudent_ID or txtParentID.
        GetindividualStudentDetail()
        GetFatherDetails()
        GetMotherDetails()
        GetGuardianDetails()
        GetOtherStudentInfo()
        ' Both subject lists are emptied first because the subject loaders add items, so moving
        ' between records would otherwise pile up subjects.
        lvwSubStudOffered.Items.Clear()
        lvwSubAvaliable.Items.Clear()
        GetSubjectAvaliable()
        GetSubjectStudentOffers()
        GetAttendanceDetails()
        GetConductInterestRemark()
        GetCredit()
    End Sub

    Private Sub tsbPrintDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintDetails.Click
        ' This runs before the viewer opens; the viewer's Tag names the report to show.
        SaveFormDataForPrinting()
        ReportBuiltinViewer.Tag = "Student Details"
        ReportBuiltinViewer.Show()

    End Sub
    Private Sub tsbAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAccount.Click
        frmStudentGeneralLedger.Tag = "AccountRecord"
        frmStudentGeneralLedger.Show()
    End Sub
    Private Sub txtPhoneSMS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
    ''' <summary>
    ''' Only the amount column (index 2) is checked, and only when the current row already has a
    ''' credit type. The new-row placeholder and empty amounts pass. A non-numeric value such as
    ''' "abc" sets Cancel, which keeps focus in the cell, while "12.50" is accepted.
    ''' </summary>
    Private Sub dgvCredit_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCredit.CellValidating
        If dgvCredit.Rows(dgvCredit.CurrentRow.Index).Cells("colCreditType").Value <> String.Empty Then
            If dgvCredit.CurrentCell.ColumnIndex = 2 Then
                If dgvCredit.Rows(e.RowIndex).IsNewRow Then Return
                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", MsgBoxStyle.OkOnly, "ElneTec")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag is read by tsbSaveDetail_Click to decide whether class sizes must be recounted
    ''' after saving.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        ClassChange = True
    End Sub

    ''' <summary>
    ''' Display-only errors (Formatting and PreferredSize) are not thrown, so a bad stored value
    ''' does not stop the grid from painting. Other contexts keep ThrowException as it arrived.
    ''' </summary>
    Private Sub dgvAttendence_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvAttendence.DataError
        If ((e.Context = DataGridViewDataErrorContexts.Formatting) Or _
                 (e.Context = DataGridViewDataErrorContexts.PreferredSize)) Then
            e.ThrowException = False
        End If
    End Sub

    Private Sub dgvConduct_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvConduct.DataError
        If ((e.Context = DataGridViewDataErrorContexts.Formatting) Or _
                 (e.Context = DataGridViewDataErrorContexts.PreferredSize)) Then
            e.ThrowException = False
        End If
    End Sub
    ''' <summary>
    ''' The label is cleared first, so an ID with no matching row leaves it blank. If several rows
    ''' match, the last one read sets the name.
    ''' </summary>
    Private Sub GetindividualStudentDetail()
        Dim Sql As String
        Dim dr As SqlDataReader
        Dim update As Boolean = False
        lblStudentName.Text = ""
        Try
            ' The name is built from the first, middle and last names joined by single spaces.
            Sql = "SELECT * FROM student WHERE student_id=" & General.DBText(txtStudent_ID.Text)
            dr = General.CreateReader(Sql)
            While dr.Read()
                lblStudentName.Text = General.DBGetText(dr("firstname")) & " " & General.DBGetText(dr("Middlenames")) & " " & General.DBGetText((dr("lastname")))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            ' So we can trace error - do not remove
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendErrorToText As String
            SendErrorToText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' As in the other readers, dr is closed only when it was opened before the failure.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

        End Try
    End Sub


End Class
