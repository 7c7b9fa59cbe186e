' Saves edits to a staff record, deletes a staff member or one of their class-subject assignments,
' moves the selection through the staff list and picks which report to show. ModifyFormData runs
' one transaction that updates the staff row, rebuilds the staffsubject rows by deleting them and
' calling InsertStaffClassSubject, then inserts or updates the single staffotherinfo row depending
' on whether one already exists. Every statement is keyed on txtStaff_ID.Text, so that box must
' hold the current staff ID before any save or delete. Option Compare Text makes the string
' comparisons below case-insensitive, so "Next" and "next" match.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Net.Mime.MediaTypeNames
Imports Microsoft.Reporting.WinForms

Partial Public Class EditStaffInfo
    Inherits System.Windows.Forms.Form

    Private Function ModifyFormData() As Boolean
        ' Any runtime error from here on jumps to EditStaffInfoError, which rolls back and returns
        ' False instead of letting the exception reach the click handler.
        On Error GoTo EditStaffInfoError
        ' The transaction opens before the first statement so the staff update, the subject
        ' rebuild and the other-info write commit or roll back together.
        Call TransactionBegin()

        Me.Cursor = Cursors.WaitCursor
        Dim strSQL As String

        'Update Staff table
        strSQL = "UPDATE staff SET firstname = " & DBText(txtFirstname.Text) _
            & ",middlename = " & DBText(txtMiddleName.Text) _
            & ",lastname = " & DBText(txtLastName.Text) _
            & ",sex = " & DBNum(cboSex.SelectedIndex) _
            & ",maritalstatus = " & DBNum(CStr(cboMaritalStatus.SelectedIndex)) _
            & ",datebirth = " & DBDate(dtpDOB.Text) _
            & ",dateemployed = " & DBDate(dtpDOE.Text) _
            & ",department = " & DBCombo(cboDepartment) _
            & ",physicaladdress = " & DBText(txtResidentialAddress.Text) _
            & ",postaladdress = " & DBText(txtPostalAddress.Text) _
            & ",image = " & DBText(txtFilePath.Text) _
            & ",salary = " & DBText(txtSalary.Text) _
            & ",email = " & DBText(txtEmail.Text) _
            & ",position = " & DBText(txtPosition.Text) _
            & ",phone = " & DBText(txtPhone.Text) _
            & ",qualifications = " & DBText(rtbQualification.Text) _
            & " WHERE staffID =" & DBText(txtStaff_ID.Text)
        ExecuteSQL(strSQL)

        ' Subject assignments are replaced wholesale: all rows for this staff member are deleted,
        ' then InsertStaffClassSubject writes back what the form now holds, so an assignment
        ' removed in the form disappears from the table.
        strSQL = "DELETE FROM staffsubject where staffID=" & DBText(txtStaff_ID.Text)
        ExecuteSQL(strSQL)
        InsertStaffClassSubject()

        Dim noofstaffID As Int32
        ' The count decides between INSERT and UPDATE for staffotherinfo, since a staff member may
        ' not yet have a row there.
        strSQL = "SELECT count(*) noofstaffID FROM staffotherinfo where staffID=" & DBText(txtStaff_ID.Text)
        Dim dtrStaffInfo As SqlDataReader = CreateReader(strSQL)

        ' count(*) returns exactly one row, so after the loop noofstaffID holds the number of
        ' matching rows, for example 0 for a staff member with no other-info row yet.
        While dtrStaffInfo.Read
            noofstaffID = CInt(dtrStaffInfo("noofstaffID"))
        End While
        ' The reader is closed before the next command runs, because SqlClient will not run
        ' another command on a connection that still has an open reader unless multiple active
        ' result sets are enabled.
        dtrStaffInfo.Close()
        dtrStaffInfo = Nothing

        ' A count of 0 inserts a fresh row with all ten specify/otherinfo pairs plus the staff ID;
        ' any other count updates the existing row(s) in place.
        If noofstaffID = 0 Then
            strSQL = "INSERT INTO staffotherinfo (specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,staffID) VALUES (" _
                & DBCombo(cboSpecify1) & "," _
                & DBText(txtSpecify1.Text) & "," _
                & DBCombo(cboSpecify2) & "," _
                & DBText(txtSpecify2.Text) & "," _
                & DBCombo(cboSpecify3) & "," _
                & DBText(txtSpecify3.Text) & "," _
                          & DBCombo(cboSpecify4) & "," _
                & DBText(txtSpecify4.Text) & "," _
                & DBCombo(cboSpecify5) & "," _
                & DBText(txtSpecify5.Text) & "," _
                                    & DBCombo(cboSpecify6) & "," _
                & DBText(txtSpecify6.Text) & "," _
                & DBCombo(cboSpecify7) & "," _
                & DBText(txtSpecify7.Text) & "," _
                & DBCombo(cboSpecify8) & "," _
                & DBText(txtSpecify8.Text) & "," _
                & DBCombo(cboSpecify9) & "," _
                & DBText(txtSpecify9.Text) & "," _
                & DBCombo(cboSpecify10) & "," _
                & DBText(txtSpecify10.Text) & "," _
                & DBText(txtStaff_ID.Text) & ")"
            ExecuteSQLReturn(strSQL)
        Else
            strSQL = "UPDATE staffotherinfo SET specify1 = " & DBCombo(cboSpecify1) _
                & ",otherinfo1 = " & DBText(txtSpecify1.Text) _
                & ",specify2 = " & DBCombo(cboSpecify2) _
                 & ",otherinfo2 = " & DBText(txtSpecify2.Text) _
                 & ",specify3 = " & DBCombo(cboSpecify3) _
                 & ",otherinfo3 = " & DBText(txtSpecify3.Text) _
                 & ",specify4 = " & DBCombo(cboSpecify4) _
                 & ",otherinfo4 = " & DBText(txtSpecify4.Text) _
                          & ",specify5 = " & DBCombo(cboSpecify5) _
                          & ",otherinfo5 = " & DBText(txtSpecify5.Text) _
                          & ",specify6 = " & DBCombo(cboSpecify6) _
                          & ",otherinfo6 = " & DBText(txtSpecify6.Text) _
                          & ",specify7 = " & DBCombo(cboSpecify7) _
                          & ",otherinfo7 = " & DBText(txtSpecify7.Text) _
                          & ",specify8 = " & DBCombo(cboSpecify8) _
                       & ",otherinfo8 = " & DBText(txtSpecify8.Text) _
                          & ",specify9 = " & DBCombo(cboSpecify9) _
                          & ",otherinfo9 = " & DBText(txtSpecify9.Text) _
                          & ",specify10 = " & DBCombo(cboSpecify10) _
                          & ",otherinfo10 = " & DBText(txtSpecify10.Text) _
                          & " WHERE staffID =" & DBText(txtStaff_ID.Text)
            ExecuteSQL(strSQL)
        End If

        ' Reached only when every statement succeeded; Return True stops execution before the
        ' error label below.
        TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True
' Reached only through On Error; the rollback undoes any partial writes and the False result stops
' the caller from showing the success message.
EditStaffInfoError:
        TransactionRollback()
        Me.Cursor = Cursors.Default
        GeneralError("AddStaff.ModifyFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Validation runs first so an incomplete form never starts a transaction; the message box
    ''' appears only when the save returned True.
    ''' </summary>
    Private Sub tsbEdit_Click(sender As Object, e As EventArgs) Handles tsbEdit.Click

        'Ensure all the required fields are entered
        If Not ValidateFormData() Then Exit Sub

        If Not ModifyFormData() Then Exit Sub
        MsgBox("Staff Information updated", MsgBoxStyle.OkOnly, "ElneTec")

    End Sub

    ''' <summary>
    ''' Right-clicking a node selects it and opens the delete menu for it; the top node, whose text
    ''' is "Class and Subject Taught", gets no menu.
    ''' </summary>
    Private Sub tvwClassSubject_MouseUp(sender As Object, e As MouseEventArgs) Handles tvwClassSubject.MouseUp

        Dim objSelectedNode As TreeNode

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim ClickedPoint As Point = New Point(e.X, e.Y)
            Dim TargetNode As TreeNode = tvwClassSubject.GetNodeAt(ClickedPoint)
            If Not TargetNode Is Nothing Then
                If TargetNode.Text <> "Class and Subject Taught" Then

                    objSelectedNode = tvwClassSubject.SelectedNode
                    ' The clicked node is made the selected node because the delete handler acts
                    ' on SelectedNode, not on the point that was clicked.
                    tvwClassSubject.SelectedNode = TargetNode
                    cxtmnuDelete.Show(tvwClassSubject, ClickedPoint)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Level 0 is the top node, which is never removed; after removing a child, the matching entry
    ''' in clbSubjects is unchecked so the list and the tree agree.
    ''' </summary>
    Private Sub mnuDelete_Click(sender As Object, e As EventArgs)
        If tvwClassSubject.SelectedNode.Level = 0 Then Exit Sub
        Dim selectedNode As TreeNode = tvwClassSubject.SelectedNode

        tvwClassSubject.Nodes.Remove(selectedNode)

        'Change the checkbox state to unchecked if the node added to the tree view is not selected.
        If clbSubjects.Items.Contains(selectedNode.Text) Then
            Dim index As Integer = clbSubjects.Items.IndexOf(selectedNode.Text)
            clbSubjects.SetItemChecked(index, False)
        End If

    End Sub

    ''' <summary>
    ''' Column index 4 is the delete link; cell 1 gives the name shown in the prompt, cell 2 the
    ''' subject ID and cell 3 the class ID passed on to DeleteSubject.
    ''' </summary>
    Private Sub dgvSubjectTaught_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSubjectTaught.CellContentClick

        ' Check to see if the Delete (hyperlink column) was clicked.
        If dgvSubjectTaught.Columns(e.ColumnIndex).Index = 4 Then
            Dim intResult As Integer
            intResult = MsgBox("You have selected to delete " & dgvSubjectTaught.CurrentRow.Cells(1).Value & " from the list of subjects" & vbNewLine _
                & "To continue click Yes otherwise click No. Note: This action is irreversible !!!.", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "ElneTec")
            ' No is the default button, so pressing Enter cancels; on Yes the grid is cleared and
            ' reloaded from the database, which needs txtStaff_ID.Text to convert with CInt.
            If vbYes = intResult Then
                DeleteSubject(CType(dgvSubjectTaught.CurrentRow.Cells(2).Value, String), CType(dgvSubjectTaught.CurrentRow.Cells(3).Value, String), txtStaff_ID.Text)
                ClearDataGridViewContent()
                GetStaffClassSubject(CInt(txtStaff_ID.Text))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes the single StaffSubject row matching the staff ID in txtStaff_ID, the class (stored
    ''' in the Form column) and the subject, outside any transaction.
    ''' </summary>
    Private Sub DeleteSubject(ByVal SubjectID As String, ByVal ClassID As String, ByVal StaffID As String)

        'Sql Statement to delete a staffname
        Dim strSQL As String = "DELETE FROM StaffSubject where staffID =" & DBText(txtStaff_ID.Text) & " AND Form=" & DBText(ClassID) & " AND Subject=" & DBText(SubjectID)
        ExecuteSQL(strSQL)
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the selection one step in lsbStaff. With 5 items and index 4, "next" does nothing
    ''' because index equals Count - 1; with index 0, "previous" does nothing; only the first
    ''' selected index is used.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbStaff.SelectedItems.Count = 0 Then Exit Sub
        Dim index As Integer = lsbStaff.SelectedIndices.Item(0)
        Dim intPrevious, intNext As Integer
        If index = -1 Then Exit Sub
        If index <> 0 Then
            If move = "previous" Then
                intPrevious = index - 1
                lsbStaff.Items(intPrevious).Selected() = True
            End If
        End If
        If index <> lsbStaff.Items.Count - 1 Then
            If move = "next" Then
                intNext = index + 1
                lsbStaff.Items(intNext).Selected() = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both jump buttons exit early on an empty list, since Items(0) or Items(Count - 1) would
    ''' otherwise be out of range.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If lsbStaff.Items.Count = 0 Then Exit Sub
        Dim index As Integer = lsbStaff.Items.Count - 1
        lsbStaff.Items(index).Selected() = True
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If lsbStaff.Items.Count = 0 Then Exit Sub
        lsbStaff.Items(0).Selected() = True
    End Sub

    ''' <summary>
    ''' Follows the same validate-then-save pattern as tsbEdit_Click, but saves through
    ''' UpdateFormData.
    ''' </summary>
    Private Sub tsbModify_Click(sender As Object, e As EventArgs) Handles tsbModify.Click

        'DO VALIDATION OF THE DATA ENTERED BELOW
        If Not ValidateFormData() Then Exit Sub

        'UPDATE THE RECORDS
        If Not UpdateFormData() Then Exit Sub

        MsgBox("Staff Information updated", MsgBoxStyle.OkOnly, "ElneTec")

    End Sub

    Private Sub tsbPrintDetails_Click(sender As Object, e As EventArgs) Handles tsbPrintDetails.Click

        ' More than one grid row selects the teaching report, otherwise the non-teaching one; the
        ' choice is passed to ReportBuiltinViewer in its Tag before it is shown.
        If dgvSubjectTaught.RowCount > 1 Then
            ReportBuiltinViewer.Tag = "TeachingStudentInfo"
            ReportBuiltinViewer.Show()
        Else
            ReportBuiltinViewer.Tag = "NonTeachingStudentInfo"
            ReportBuiltinViewer.Show()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, the staff row, their subject assignments and their UserName entry are
    ''' deleted in one transaction, then the form is cleared with question set to False.
    ''' </summary>
    Private Sub frmDelete_Click(sender As Object, e As EventArgs) Handles frmDelete.Click
        Try
            If MsgBoxResult.Yes = MsgBox("Do you really want delete the selected staff", MsgBoxStyle.YesNo, "ElneTec") Then
                Call TransactionBegin()

                Dim strSQL As String
                strSQL = "DELETE FROM Staff WHERE staffID =" & DBText(txtStaff_ID.Text)
                Call ExecuteSQL(strSQL)

                strSQL = "DELETE FROM StaffSubject WHERE staffID =" & DBText(txtStaff_ID.Text)
                Call ExecuteSQL(strSQL)

                strSQL = "DELETE FROM UserName WHERE Staff_StudentID =" & DBText(txtStaff_ID.Text)
                Call ExecuteSQL(strSQL)

                Call TransactionCommit()

                Dim question As Boolean = False
                Call ClearControlsOnForm(question)
            End If
        Catch ex As Exception
            Call TransactionRollback()
            Me.Cursor = Cursors.Default
            Call GeneralError("AddStaff.ModifyFormData", Err.GetException)
        End Try

    End Sub

End Class
