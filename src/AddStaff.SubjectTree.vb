' Keeps the staff form's class-and-subject tree, subject checklist and subject grid in step, and
' saves the edited staff record. InitializeTreeView fills the shared ClassArray and ClassCount
' with the staff member's distinct classes, so it must run before ReLoadTreeView. ReLoadTreeView
' then builds one root, a node per class and subject nodes from the database, and resets
' ClassCount afterwards. Selecting, right-clicking and pressing Space change only the controls.
' ModifyFormData writes the staff, subject and other-info tables inside one transaction.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class AddStaff
    Inherits System.Windows.Forms.Form

#Region " Dims "
#End Region

#Region "Methods"

    ''' <summary>
    ''' For the root or a class node, the checklist is made to show exactly that node's children:
    ''' everything is unchecked first, then each child whose text matches a checklist item is
    ''' checked. Subject nodes at level 2 leave the checks as they are.
    ''' </summary>
    Private Sub tvwClassSubject_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwClassSubject.AfterSelect

        ' Any error is reported through GeneralError, then control resumes at Exit_Sub so the
        ' cursor is still reset to default.
        On Error GoTo Err_Renamed
        blnFromTreeview = True
        ' Index is the position among the node's siblings, not in the whole tree. For example, the
        ' second subject under any class gives 1.
        NodesLevelCounter = tvwClassSubject.SelectedNode.Index

        Dim x As Integer
        Dim intRange As Integer
        Dim NewCounter As Integer
        intSelectedNode = tvwClassSubject.SelectedNode.Index

        If tvwClassSubject.SelectedNode.Level <> 2 Then

            UncheckAllItems()
            cboClass.Text = tvwClassSubject.SelectedNode.Text

            ' With no child nodes intRange is -1, so the loop does not run and everything stays
            ' unchecked.
            intRange = tvwClassSubject.SelectedNode.Nodes.Count - 1

            For x = 0 To intRange
                If clbSubjects.Items.Contains(tvwClassSubject.SelectedNode.Nodes(x).Text) Then
                    NewCounter = clbSubjects.Items.IndexOf(tvwClassSubject.SelectedNode.Nodes(x).Text)
                    clbSubjects.SetItemChecked(NewCounter, True)
                End If

            Next
        End If


Exit_Sub:
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Renamed:
        GeneralError("tvwClassSubject_AfterSelect.AddStaffInfo", Err.GetException)
        Resume Exit_Sub
    End Sub
    Private Sub tvwClassSubject_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwClassSubject.DoubleClick

    End Sub
    ''' <summary>
    ''' Each top-level node is passed to ClearRecursive, which recolours only descendants, so the
    ''' top-level node's own colour is not changed.
    ''' </summary>
    Private Sub ClearBackColor()
        ' Clear the back color of all nodes in the tree.
        For Each node As TreeNode In tvwClassSubject.Nodes
            ClearRecursive(node)
        Next
    End Sub
    Private Sub ClearRecursive(ByVal treeNode As TreeNode)
        ' Clear the back color of the node's children.
        For Each child_node As TreeNode In treeNode.Nodes
            ' The node is set to white before recursing, so the whole subtree below the starting
            ' node ends up white.
            child_node.BackColor = Color.White
            ClearRecursive(child_node)
        Next
    End Sub
    ''' <summary>
    ''' Requires ClassArray and ClassCount from InitializeTreeView. Nodes are appended without
    ''' clearing the tree, and class nodes always go under Nodes(0). Example: classes "1A" and "2B"
    ''' give a root with two class nodes, each holding the subjects this staff member teaches in
    ''' that class.
    ''' </summary>
    Private Sub ReLoadTreeView()

        Dim strQuery As String
        Dim rsCalen As SqlDataReader
        tvwClassSubject.BeginUpdate()
        tvwClassSubject.Nodes.Add("Class and Subject Taught")
        Dim x As Integer
        For x = 0 To ClassCount - 1
            Dim strClass As String = ClassArray(x)
            tvwClassSubject.Nodes(0).Nodes.Add(strClass)
            ' The join takes subject names from Subject, filtered to the current class and
            ' staffID.
            strQuery = "SELECT subjectID,subject FROM staffsubject INNER JOIN Subject ON Subject.SubjectID = staffsubject.Subject where Form = " & DBText(strClass) & " And staffID = " & DBNum(staffID)
            rsCalen = CreateReader(strQuery)
            While rsCalen.Read
                ' The loop index x is passed as the class position; it matches the class node
                ' added just above. The subjectID text is converted to the Integer parameter
                ' implicitly.
                ChildNode(rsCalen.Item("subject").ToString, x, rsCalen.Item("subjectID").ToString)
            End While
            rsCalen.Close()
            rsCalen = Nothing
        Next
        ' Resetting ClassCount means a second call without re-running InitializeTreeView adds only
        ' a new root with no classes.
        ClassCount = 0
        tvwClassSubject.EndUpdate()
    End Sub
    ''' <summary>
    ''' x must be a valid class index under the first root, or the Nodes(x) lookup fails.
    ''' </summary>
    Private Sub ChildNode(ByVal newMonth As String, ByVal x As Integer, ByVal SubjectID As Integer)
        Dim newNode As TreeNode = tvwClassSubject.Nodes(0).Nodes(x).Nodes.Add(newMonth)
        ' Name is set on the new subject node, so each subject keeps its own ID.
        newNode.Name = SubjectID
    End Sub
    ''' <summary>
    ''' Reads the distinct classes twice: the first pass only counts rows to size ClassArray, and
    ''' the second fills it in reader order.
    ''' </summary>
    Private Sub InitializeTreeView()
        Dim sqlQuery As String
        Dim rsCalen As SqlDataReader
        Dim x As Integer
        Dim Ctr As Integer
        Ctr = 1

        On Error GoTo Err_Renamed
        sqlQuery = "SELECT distinct form FROM staffsubject where staffID=" & DBNum(staffID)
        rsCalen = CreateReader(sqlQuery)
        While rsCalen.Read
            ' After n rows ClassCount equals n. With no rows it keeps its previous value, for
            ' example 0 after ReLoadTreeView, and ReDim(-1) then gives an empty array.
            ClassCount = Ctr
            Ctr = Ctr + 1
        End While
        rsCalen.Close()
        rsCalen = Nothing
        ' ReDim without Preserve discards any classes left from an earlier call.
        ReDim ClassArray(ClassCount - 1)

        sqlQuery = "SELECT distinct form FROM staffsubject where staffID=" & DBNum(staffID)
        rsCalen = CreateReader(sqlQuery)
        While rsCalen.Read
            ClassArray(x) = rsCalen.Item("form").ToString
            x += 1
        End While
        rsCalen.Close()
        rsCalen = Nothing
Exit_Sub:
        Exit Sub
Err_Renamed:
        GeneralError("ProgrammeRegistration_load.LoadParticipants", Err.GetException)
        ' Errors are ignored from here on, so closing the reader cannot raise again inside the
        ' handler.
        On Error Resume Next
        If Not rsCalen Is Nothing Then
            rsCalen.Close()
            rsCalen = Nothing
        End If
        Resume Exit_Sub
    End Sub

    ''' <summary>
    ''' Returns True only after commit. On any error it rolls back everything done since
    ''' TransactionBegin, restores the cursor, reports the error and returns False.
    ''' </summary>
    Private Function ModifyFormData() As Boolean
        Dim strQuery As String
        Dim Counter As Integer
        Dim rsTemp As SqlDataReader
        On Error GoTo Err_Renamed
        TransactionBegin()

        Me.Cursor = Cursors.WaitCursor
        ' Sex and marital status are stored as the combo's SelectedIndex, so the column holds the
        ' list position, or -1 when nothing is selected.
        strQuery = "UPDATE staff SET firstname = " & DBText(txtFirstname.Text) & ",middlename = " _
                              & DBText(txtMiddleName.Text) & ",lastname = " & DBText(txtLastName.Text) _
                              & ",sex = " & DBNum(cboSex.SelectedIndex) & ",maritalstatus = " & DBNum(cboMaritalStatus.SelectedIndex) _
                              & ",datebirth = " & DBDate(dtpDOB.Text) & ",dateemployed = " & DBDate(dtpDOE.Text) _
                              & ",department = " & DBCombo(cboDepartment) & ",physicaladdress = " & DBText(txtResidentialAddress.Text) _
                              & ",postaladdress = " & DBText(txtPostalAddress.Text) & ",image = " & DBText(txtFilePath.Text) _
                              & ",salary = " & DBText(txtSalary.Text) & ",email = " & DBText(txtEmail.Text) & ",position = " _
                              & DBText(txtPosition.Text) & ",phone = " & DBText(txtPhone.Text) _
                              & ",qualifications = " & DBText(rtbQualification.Text) & " WHERE staffID =" & DBText(txtStaff_ID.Text)
        ExecuteSQL(strQuery)

        ' All subject rows for this staff member are deleted before InsertStaffClassSubject writes
        ' the current set. Doing it in the other order would duplicate rows, and the transaction
        ' restores the old rows if the insert fails.
        strQuery = "DELETE FROM staffsubject where staffID=" & DBText(txtStaff_ID.Text)
        ExecuteSQL(strQuery)
        InsertStaffClassSubject()

        ' Counter stays 0 when the reader yields nothing. A count of 0 chooses the INSERT branch,
        ' and any other count chooses the UPDATE, so exactly one write reaches staffotherinfo.
        strQuery = "SELECT count(*) noofstaffID FROM staffotherinfo where staffID=" & DBText(txtStaff_ID.Text)
        rsTemp = CreateReader(strQuery)
        While rsTemp.Read
            Counter = rsTemp.Item("noofstaffID")
        End While
        rsTemp.Close()
        rsTemp = Nothing
        If Counter = 0 Then
            strQuery = "INSERT INTO staffotherinfo (specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,staffID) " & _
                       "VALUES (" & DBCombo(cboSpecify1) & _
                       "," & DBText(txtSpecify1.Text) & "," & DBCombo(cboSpecify2) & _
                       "," & DBText(txtSpecify2.Text) & "," & DBCombo(cboSpecify3) & _
                       "," & DBText(txtSpecify3.Text) & "," & DBCombo(cboSpecify4) & _
                       "," & DBText(txtSpecify4.Text) & "," & DBCombo(cboSpecify5) & _
                       "," & DBText(txtSpecify5.Text) & "," & DBCombo(cboSpecify6) & _
                       "," & DBText(txtSpecify6.Text) & "," & DBCombo(cboSpecify7) & _
                       "," & DBText(txtSpecify7.Text) & "," & DBCombo(cboSpecify8) & _
                       "," & DBText(txtSpecify8.Text) & "," & DBCombo(cboSpecify9) & _
                       "," & DBText(txtSpecify9.Text) & "," & DBCombo(cboSpecify10) & _
                       "," & DBText(txtSpecify10.Text) & "," & _
                       DBText(txtStaff_ID.Text) & ")"
            ExecuteSQLReturn(strQuery)
        Else
            strQuery = "UPDATE staffotherinfo SET specify1 = " & DBCombo(cboSpecify1) & ",otherinfo1 = " _
                              & DBText(txtSpecify1.Text) & ",specify2 = " & DBCombo(cboSpecify2) & ",otherinfo2 = " _
                              & DBText(txtSpecify2.Text) & ",specify3 = " & DBCombo(cboSpecify3) & ",otherinfo3 = " _
                              & DBText(txtSpecify3.Text) & ",specify4 = " & DBCombo(cboSpecify4) & ",otherinfo4 = " _
                              & DBText(txtSpecify4.Text) & ",specify5 = " & DBCombo(cboSpecify5) & ",otherinfo5 = " _
                              & DBText(txtSpecify5.Text) & ",specify6 = " & DBCombo(cboSpecify6) & ",otherinfo6 = " _
                              & DBText(txtSpecify6.Text) & ",specify7 = " & DBCombo(cboSpecify7) & ",otherinfo7 = " _
                              & DBText(txtSpecify7.Text) & ",specify8 = " & DBCombo(cboSpecify8) & ",otherinfo8 = " _
                              & DBText(txtSpecify8.Text) & ",specify9 = " & DBCombo(cboSpecify9) & ",otherinfo9 = " _
                              & DBText(txtSpecify9.Text) & ",specify10 = " & DBCombo(cboSpecify10) & ",otherinfo10 = " _
                              & DBText(txtSpecify10.Text) & " WHERE staffID =" & DBText(txtStaff_ID.Text)
            ExecuteSQL(strQuery)
        End If

        TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True

Exit_Function:
        Exit Function

Err_Renamed:
        TransactionRollback()
        Me.Cursor = Cursors.Default
        GeneralError("AddStaff.ModifyFormData", Err.GetException)
        Return False
    End Function
    ''' <summary>
    ''' Saving happens only when validation passes. ModifyFormData reports its own errors, so only
    ''' success shows a message here.
    ''' </summary>
    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'modify
        If Not ValidateFormData() Then Exit Sub

        If Not ModifyFormData() Then Exit Sub

        MsgBox("Staff Information updated", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub
    ''' <summary>
    ''' Only right clicks away from the root node open the menu. The clicked node is selected first
    ''' so mnuDelete_Click acts on it; pt is in tree coordinates, as Show expects for that control.
    ''' </summary>
    Private Sub tvwClassSubject_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwClassSubject.MouseUp
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then Exit Sub

        Dim pt As New Point(e.X, e.Y)
        Dim TheNode As TreeNode
        Dim SelectedNode As TreeNode

        TheNode = tvwClassSubject.GetNodeAt(pt)
        If TheNode Is Nothing Then
            Exit Sub
        End If
        If TheNode.Text = "Class and Subject Taught" Then Exit Sub

        SelectedNode = tvwClassSubject.SelectedNode
        tvwClassSubject.SelectedNode = TheNode
        cxtmnuDelete.Show(tvwClassSubject, pt)
    End Sub
    ''' <summary>
    ''' Removing a class node takes its subject nodes with it. Only the removed node's own text is
    ''' unchecked in the checklist, and nothing reaches the database until ModifyFormData runs.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SelectedNode As TreeNode
        Dim NewCounter As Integer

        If tvwClassSubject.SelectedNode.Level = 0 Then Exit Sub

        SelectedNode = tvwClassSubject.SelectedNode
        tvwClassSubject.Nodes.Remove(SelectedNode)
        If clbSubjects.Items.Contains(SelectedNode.Text) Then
            NewCounter = clbSubjects.Items.IndexOf(SelectedNode.Text)
            clbSubjects.SetItemChecked(NewCounter, False)
        End If

    End Sub
    Private Sub clbSubjects_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles clbSubjects.KeyUp
        Dim NewRow As DataGridViewRow
        If e.KeyCode = Keys.Space Then

            ' On KeyUp the Space key has already toggled the item, so the checked state here is
            ' the new one: checked adds a grid row and unchecked removes one.
            If clbSubjects.GetItemChecked(clbSubjects.SelectedIndex) Then

                NewRow = New DataGridViewRow()
                NewRow.CreateCells(dgvSubjectTaught)
                With NewRow
                    .Cells(0).Value = cboClass.Text
                    .Cells(1).Value = clbSubjects.SelectedItem.ToString
                    .Cells(2).Value = GetSubjectID(clbSubjects.SelectedItem.ToString)
                    ' Column 3 stores DBCombo's value for the class combo, while column 0 keeps
                    ' its display text.
                    .Cells(3).Value = DBCombo(cboClass)
                End With
                dgvSubjectTaught.Rows.Add(NewRow)
            Else

                Dim x As Integer

                ' The bound is taken once before the loop. Exit For after RemoveAt stops the loop
                ' before it indexes past the shortened row collection.
                Dim intRange As Integer = dgvSubjectTaught.RowCount - 1

                For x = 0 To intRange
                    ' With Option Compare Text this match ignores case, and only the first row
                    ' with this subject for the current class is removed.
                    If dgvSubjectTaught.Rows(x).Cells(1).Value = clbSubjects.SelectedItem.ToString _
                        AndAlso dgvSubjectTaught.Rows(x).Cells(0).Value = cboClass.Text Then
                        dgvSubjectTaught.Rows.RemoveAt(x)
                        Exit For
                    End If
                Next
            End If
        Else
            Exit Sub
        End If
    End Sub

#End Region
End Class
