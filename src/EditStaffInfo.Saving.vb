Option Compare Text
Imports System.Data.SqlClient
Partial Public Class EditStaffInfo
    Inherits System.Windows.Forms.Form

#Region "TreeView Function"
#End Region

#Region "SaveData"
    ''' <summary>
    ''' Saves a new staff member inside one transaction opened by TransactionBegin. It inserts the
    ''' staff row through a parameterised command, then one staffotherinfo row, then a staffsubject
    ''' row per grid entry, and finally moves the stored staff counter on. Returns True only when
    ''' every step ran and TransactionCommit was reached. Any exception rolls back, writes the
    ''' message and stack trace to the error log and returns False without showing a message.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim SQL As String
        Dim Result As Boolean
        ' The staff insert runs on this connection of its own, built from connectionString. The
        ' later steps go through ExecuteSQL and ExecuteSQLReturn instead.
        Dim cnSQLConnect As New SqlConnection(connectionString)

        Try

            Me.Cursor = Cursors.WaitCursor
            TransactionBegin()

            ' Every placeholder in the VALUES list must match the name of a SqlParameter added
            ' below. SqlClient binds them by name, so the order of the Add calls does not matter.
            Dim StaffCommandInsert As New SqlCommand("INSERT INTO staff " & _
                                        "(firstname,middlename,lastname,sex,maritalstatus,datebirth,dateemployed,department,physicaladdress,postaladdress,salary,email,position,phone,qualifications,staffID) " & _
                                        " VALUES " & _
                                        "(@txtFirstname,@txtMiddleName,@txtLastName,@cboSex,@cboMaritalStatus,@dtpDOB,@dtpDOE,@cboDepartment,@txtResidentialAddress,@txtPostalAddress,@txtSalary,@txtEmail,@txtPosition,@txtPhone,@rtbQualification,@txtStaff_ID)", cnSQLConnect)

            Dim param0000 As New SqlParameter("@txtFirstname", SqlDbType.VarChar, 4000)
            param0000.Value = txtFirstname.Text
            StaffCommandInsert.Parameters.Add(param0000)

            Dim param0001 As New SqlParameter("@txtMiddleName", SqlDbType.VarChar, 225)
            param0001.Value = txtMiddleName.Text
            StaffCommandInsert.Parameters.Add(param0001)

            Dim param0002 As New SqlParameter("@txtLastName", SqlDbType.VarChar, 225)
            param0002.Value = txtLastName.Text
            StaffCommandInsert.Parameters.Add(param0002)

            ' Both date pickers pass their Value as a DateTime parameter, so the dates are not
            ' formatted as text here, unlike the DBDate calls in ModifyFormData.
            Dim param0003 As New SqlParameter("@dtpDOB", SqlDbType.DateTime)
            param0003.Value = dtpDOB.Value
            StaffCommandInsert.Parameters.Add(param0003)

            Dim param0004 As New SqlParameter("@dtpDOE", SqlDbType.DateTime)
            param0004.Value = dtpDOE.Value
            StaffCommandInsert.Parameters.Add(param0004)

            ' Sex and marital status are stored as the combo boxes' zero-based SelectedIndex.
            ' Reordering the combo items therefore changes what the stored numbers mean, and an
            ' unselected box stores -1.
            Dim param0005 As New SqlParameter("@cboSex", SqlDbType.Int)
            param0005.Value = cboSex.SelectedIndex
            StaffCommandInsert.Parameters.Add(param0005)

            ' The department goes into an Int parameter, so the value DBCombo returns for
            ' cboDepartment must convert to an integer. Otherwise the command fails and the whole
            ' save is rolled back.
            Dim param0006 As New SqlParameter("@cboDepartment", SqlDbType.Int)
            param0006.Value = DBCombo(cboDepartment)
            StaffCommandInsert.Parameters.Add(param0006)

            Dim param0007 As New SqlParameter("@txtResidentialAddress", SqlDbType.VarChar, 4000)
            param0007.Value = txtResidentialAddress.Text
            StaffCommandInsert.Parameters.Add(param0007)

            Dim param0008 As New SqlParameter("@rtbQualification", SqlDbType.VarChar)
            param0008.Value = rtbQualification.Text
            StaffCommandInsert.Parameters.Add(param0008)

            Dim param0009 As New SqlParameter("@txtPosition", SqlDbType.VarChar)
            param0009.Value = txtPosition.Text
            StaffCommandInsert.Parameters.Add(param0009)

            Dim param0011 As New SqlParameter("@cboMaritalStatus", SqlDbType.Int)
            param0011.Value = cboMaritalStatus.SelectedIndex
            StaffCommandInsert.Parameters.Add(param0011)

            Dim param0012 As New SqlParameter("@txtPostalAddress", SqlDbType.VarChar, 4000)
            param0012.Value = txtPostalAddress.Text
            StaffCommandInsert.Parameters.Add(param0012)

            Dim param0013 As New SqlParameter("@txtSalary", SqlDbType.VarChar, 4000)
            param0013.Value = txtSalary.Text
            StaffCommandInsert.Parameters.Add(param0013)

            Dim param0014 As New SqlParameter("@txtEmail", SqlDbType.VarChar, 200)
            param0014.Value = txtEmail.Text
            StaffCommandInsert.Parameters.Add(param0014)

            Dim param0015 As New SqlParameter("@txtPhone", SqlDbType.VarChar, 4000)
            param0015.Value = txtPhone.Text
            StaffCommandInsert.Parameters.Add(param0015)

            Dim param0016 As New SqlParameter("@txtStaff_ID", SqlDbType.VarChar, 200)
            param0016.Value = txtStaff_ID.Text
            StaffCommandInsert.Parameters.Add(param0016)

            ' With an empty picture path @Image is sent as a database null. Otherwise the file's
            ' bytes are read and sent as VarBinary.
            If txtFilePath.Text <> "" Then
                Dim PictureFilePaths As IO.FileInfo
                'Set the path and open the stream for reading the image
                PictureFilePaths = New IO.FileInfo(txtFilePath.Text)
                ' The buffer is declared with upper bound Length - 1, which gives exactly Length
                ' bytes. For example, a 2048-byte file fills indices 0 to 2047.
                Dim stream As IO.Stream = PictureFilePaths.OpenRead()
                'create buffer to hold the picture 
                Dim photo_Buffer(stream.Length - 1) As Byte
                'read stream into byte array
                stream.Read(photo_Buffer, 0, PictureFilePaths.Length)
                stream.Close()
                Dim param0010 As New SqlParameter("@Image", SqlDbType.VarBinary)
                param0010.Value = photo_Buffer
                StaffCommandInsert.Parameters.Add(param0010)
            Else
                Dim param0010 As New SqlParameter("@Image", SqlDbType.VarBinary, -1)
                param0010.Value = System.DBNull.Value
                StaffCommandInsert.Parameters.Add(param0010)
            End If

            ' The connection is opened only for this one command and is closed and disposed right
            ' after it.
            cnSQLConnect.Open()
            StaffCommandInsert.ExecuteNonQuery()
            cnSQLConnect.Close()
            cnSQLConnect.Dispose()

            ' Each newly saved staff member gets exactly one staffotherinfo row here, even when
            ' all ten specify boxes are empty. This is the row ModifyFormData later finds with its
            ' count and updates.
            SQL = "INSERT INTO staffotherinfo " _
                    & "(specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,staffID) VALUES (" _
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
            ExecuteSQLReturn(SQL)


            ' Runs after the staff row is written and reads the same txtStaff_ID value, so every
            ' subject row carries that staff ID.
            Call InsertStaffClassSubject()

            ' The stored counter becomes one more than intStaffID. For example, if intStaffID is
            ' 57, auto_ID is set to 58.
            Dim lngID As Integer
            lngID = intStaffID + 1

            'UPDATE THE AUTO INCREMENT
            SQL = "UPDATE auto_staff_ID" & " SET auto_ID = " & lngID
            ExecuteSQL(SQL)

            TransactionCommit()
            Me.Cursor = Cursors.Default
            Result = True
        Catch ex As Exception
            ' Restores the cursor, rolls back and logs the failure. The connection is disposed
            ' here as well, in case the exception came before the Dispose call above. The caller
            ' only sees the False result.
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            cnSQLConnect.Dispose()
            Result = False
        End Try

        Return Result
    End Function


#End Region
    ''' <summary>
    ''' Writes one staffsubject row per grid row, taking form from cell 3 (the class ID) and subject
    ''' from cell 2 (the subject ID). ModifyFormData deletes the staff member's existing rows before
    ''' calling this, so the rows replace the old ones rather than adding to them.
    ''' </summary>
    Private Sub InsertStaffClassSubject()
        Dim strsql As String
        ' The loop stops at RowCount - 2, which leaves out the grid's last row (the blank new-row
        ' line when the grid allows adding rows). For example, with three subject rows plus that
        ' line, RowCount is 4 and i runs 0 to 2.
        For i = 0 To dgvSubjectTaught.RowCount - 2
            strsql = "INSERT INTO staffsubject " & _
                            "(form,subject,staffID) " & _
                        "VALUES " & _
                        "(" & _
                          DBNum(CStr(dgvSubjectTaught.Rows(i).Cells(3).Value)) & "," _
                          & DBNum(CStr(dgvSubjectTaught.Rows(i).Cells(2).Value)) & "," _
                          & DBText(txtStaff_ID.Text) & ")"
            ExecuteSQLReturn(strsql)
        Next
    End Sub

    ''' <summary>
    ''' Removes the staff member's staff, staffsubject and staffotherinfo rows in one transaction.
    ''' An exception rolls all three back and is only written to the log, with no message to the
    ''' user.
    ''' </summary>
    Private Sub DeleteRecordFormStaff()
        Try


            Dim SQL As String
            TransactionBegin()

            Me.Cursor = Cursors.WaitCursor
            SQL = "DELETE FROM staff where staffID =" & DBText(txtStaff_ID.Text)
            ExecuteSQL(SQL)

            SQL = "DELETE FROM staffsubject where staffID =" & DBText(txtStaff_ID.Text)
            ExecuteSQL(SQL)

            SQL = "DELETE FROM staffotherinfo where staffID =" & DBText(txtStaff_ID.Text)
            ExecuteSQL(SQL)

            Me.Cursor = Cursors.Default
            TransactionCommit()

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"

        End Try
    End Sub

    ''' <summary>
    ''' Fills all ten specify combo boxes with the same list from other_instru_info, sorted by
    ''' otherinfo text. Each entry pairs the shown text with its id. Items are added without
    ''' clearing the boxes first, so a second call lists every entry twice.
    ''' </summary>
    Private Sub GetOtherStaffInfo()
        Dim SQL As String
        Dim dtr As SqlDataReader
        On Error GoTo Error_Handler
        SQL = "SELECT id,otherinfo FROM other_instru_info ORDER BY otherinfo asc"
        dtr = CreateReader(SQL)

        Do While dtr.Read = True
            cboSpecify1.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify2.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify3.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify4.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify5.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify6.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify7.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify8.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify9.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
            cboSpecify10.Items.Add(New ListItemData(CStr(dtr.Item("otherinfo")), CInt(dtr.Item("id"))))
        Loop
        dtr.Close()
        dtr = Nothing

Error_Handler:
        GeneralError("AddStaff.GetOtherStaffInfo", Err.GetException)
        ' Resume Next stops a failing Close from raising again during cleanup. After a normal
        ' finish dtr is already Nothing, so Close is not called a second time.
        On Error Resume Next
        If dtr IsNot Nothing Then
            dtr.Close()
            dtr = Nothing
        End If
    End Sub
    ''' <summary>
    ''' When a class other than All is chosen, every subject is unchecked and the list is enabled.
    ''' Then each grid row whose class ID in cell 3 equals the class's DBCombo value has its subject
    ''' name from cell 1 checked. Option Compare Text makes the "All" test case-insensitive.
    ''' Choosing All leaves the list and its enabled state as they were.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        If cboClass.Text <> "All" Then
            UncheckAllItems()
            clbSubjects.Enabled = True
            Dim Index As Integer
            For intRow = 0 To dgvSubjectTaught.RowCount - 2
                If dgvSubjectTaught.Rows(intRow).Cells(3).Value = DBCombo(cboClass) Then
                    If clbSubjects.Items.Contains(dgvSubjectTaught.Rows(intRow).Cells(1).Value) Then
                        Index = clbSubjects.Items.IndexOf(dgvSubjectTaught.Rows(intRow).Cells(1).Value)
                        clbSubjects.SetItemChecked(Index, True)
                    End If
                End If

            Next


        End If
    End Sub

    ''' <summary>
    ''' An empty list gives the loop an upper bound of -1, so nothing runs.
    ''' </summary>
    Private Sub UncheckAllItems()
        Dim index As Integer
        For index = 0 To clbSubjects.Items.Count - 1
            clbSubjects.SetItemChecked(index, False)
        Next
    End Sub
    ''' <summary>
    ''' A click reads the clicked subject's check state. If it reads unchecked, a grid row is added
    ''' with the class text, subject name, its ID from GetSubjectID and the class ID. Otherwise
    ''' every grid row with that subject name is removed, whatever class it belongs to.
    ''' </summary>
    Private Sub clbSubjects_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbSubjects.Click
        If clbSubjects.GetItemChecked(clbSubjects.SelectedIndex) = False Then
            Dim objDataGridViewRow As New DataGridViewRow
            objDataGridViewRow.CreateCells(dgvSubjectTaught)
            With objDataGridViewRow
                .Cells(0).Value = cboClass.Text
                .Cells(1).Value = clbSubjects.SelectedItem.ToString
                .Cells(2).Value = GetSubjectID(clbSubjects.SelectedItem.ToString)
                .Cells(3).Value = DBCombo(cboClass)

            End With
            dgvSubjectTaught.Rows.Add(objDataGridViewRow)
        Else
            ' Walking backwards means RemoveAt never shifts a row that is still to be checked. A
            ' forward walk would skip the row that follows each removal.
            For index = dgvSubjectTaught.RowCount - 2 To 0 Step -1
                If dgvSubjectTaught.Rows(index).Cells(1).Value = clbSubjects.SelectedItem.ToString Then
                    dgvSubjectTaught.Rows.RemoveAt(index)

                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Only the Space key is handled. A checked item adds a row in the same four-cell layout as the
    ''' click handler. An unchecked item removes only the first grid row with that subject name,
    ''' because of Exit For.
    ''' </summary>
    Private Sub clbSubjects_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles clbSubjects.KeyUp
        If e.KeyCode = Keys.Space Then
            If clbSubjects.GetItemChecked(clbSubjects.SelectedIndex) = True Then
                Dim objDataGridViewRow As New DataGridViewRow
                objDataGridViewRow.CreateCells(dgvSubjectTaught)
                With objDataGridViewRow
                    .Cells(0).Value = cboClass.Text
                    .Cells(1).Value = clbSubjects.SelectedItem.ToString
                    .Cells(2).Value = GetSubjectID(clbSubjects.SelectedItem.ToString)
                    .Cells(3).Value = DBCombo(cboClass)

                End With
                dgvSubjectTaught.Rows.Add(objDataGridViewRow)

            Else
                ' Exit For right after RemoveAt ends the forward walk at the removed row, so the
                ' shifted indexes are never visited.
                For index = 0 To dgvSubjectTaught.RowCount - 2
                    If dgvSubjectTaught.Rows(index).Cells(1).Value = clbSubjects.SelectedItem.ToString Then
                        dgvSubjectTaught.Rows.RemoveAt(index)
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets blnFromTreeview and stores the selected node's Index within its parent (not its level)
    ''' in both NodesLevelCounter and intSelectedNode, for other code on the form to read. For root
    ''' and class nodes, cboClass then takes the node's text, and each child node whose text appears
    ''' in clbSubjects is checked there.
    ''' </summary>
    Private Sub tvwClassSubject_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwClassSubject.AfterSelect
        On Error GoTo Error_Handler
        blnFromTreeview = True
        NodesLevelCounter = tvwClassSubject.SelectedNode.Index
        intSelectedNode = tvwClassSubject.SelectedNode.Index

        'CHECK IF YOU ARE NOT ON THE TREEVIEW ITEM SUBJECT
        If tvwClassSubject.SelectedNode.Level <> 2 Then
            ' Reached only for root and class nodes. Level 2 nodes are subjects, and selecting one
            ' leaves the class box and the check marks unchanged.
            UncheckAllItems()
            cboClass.Text = tvwClassSubject.SelectedNode.Text

            Dim count As Integer
            Dim Index As Integer
            Dim strValue As String
            For count = 0 To tvwClassSubject.SelectedNode.Nodes.Count - 1
                'if the checkListBox items contains the subject in the TreeView items that matches
                strValue = tvwClassSubject.SelectedNode.Nodes.Item(count).Text
                If clbSubjects.Items.Contains(strValue) Then

                    'Get the index of that Item in the checkedListbox
                    Index = clbSubjects.Items.IndexOf(strValue)
                    clbSubjects.SetItemChecked(Index, True)
                End If
            Next
        End If
Error_Handler:
        Me.Cursor = Cursors.Default
        GeneralError("tvwClassSubject_AfterSelect.AddStaffInfo", Err.GetException)
    End Sub

    Private Sub tvwClassSubject_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwClassSubject.DoubleClick
    End Sub

    ''' <summary>
    ''' Paints every node below the top level white. The top-level nodes are passed to
    ''' ClearRecursive but keep their own colour, since it only paints the children it visits.
    ''' </summary>
    Private Sub ClearBackColor()
        For Each tvi As TreeNode In tvwClassSubject.Nodes
            ClearRecursive(tvi)
        Next
    End Sub

    ''' <summary>
    ''' Depth-first: each child is painted before its own children, and the recursion stops at nodes
    ''' that have no children.
    ''' </summary>
    Private Sub ClearRecursive(ByVal treeNode As TreeNode)
        For Each subnode As TreeNode In treeNode.Nodes
            subnode.BackColor = Color.White
            ClearRecursive(subnode)
        Next
    End Sub



    ''' <summary>
    ''' The staff list's first column holds the ID and its second column the name. With several
    ''' items selected, the last one wins. CInt throws if the first column is not a number.
    ''' </summary>
    Private Sub lsbStaff_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStaff.SelectedIndexChanged
        For Each c As ListViewItem In lsbStaff.SelectedItems
            staffID = CInt(c.Text)
            Text = "Details of " & c.SubItems(1).Text
        Next
        ' Puts the form in modify mode: Edit is enabled, Save is disabled, and the subject list
        ' stays locked until a class other than All is chosen in cboClass.
        bolModifyMode = True
        tsbEdit.Enabled = True
        tsbSave.Enabled = False
        clbSubjects.Enabled = False

        ' The grid is emptied before GetStaffDetail so the chosen staff member's rows do not join
        ' those of the previously selected one.
        ClearDataGridViewContent()
        GetStaffDetail(CStr(staffID))

    End Sub

    ''' <summary>
    ''' Builds the class and subject tree for staffID from ClassArray and ClassCount, so
    ''' InitializeTreeView must fill those first. Each class becomes a node under the root, with one
    ''' child per subject read from staffsubject joined with Subject.
    ''' </summary>
    Private Sub ReLoadTreeView()
        Dim x As Integer
        Dim [myClass] As String
        Dim ClassSQL As String
        Dim myReader As SqlDataReader
        tvwClassSubject.BeginUpdate()
        tvwClassSubject.Nodes.Add("Class and Subject Taught")
        For x = 0 To ClassCount - 1
            ' Define the Parent Nodes
            [myClass] = ClassArray(x)
            tvwClassSubject.Nodes(0).Nodes.Add([myClass])

            'SECTION FOR CHILD NODE
            'FIRST GET THE NUMBER OF CHILD NODE TO KNOW HOW MANY SUBJECTS A STUDENT HAS IN A PARTICULAR CLASS
            ClassSQL = "SELECT subjectID,subject FROM staffsubject INNER JOIN Subject ON Subject.SubjectID = staffsubject.Subject where Form = " & DBText([myClass]) & " And staffID = " & DBNum(CStr(staffID))
            ' For each subject read, ChildNode is given x so it finds the class node added at that
            ' same position under Nodes(0) in this loop pass.
            myReader = CreateReader(ClassSQL)
            Do While myReader.Read
                'Calls the Procedure to Fill the Child Nodes of the TreeView Control
                Call ChildNode(myReader.Item("subject").ToString, x, CInt(myReader.Item("subjectID").ToString))

            Loop
            myReader.Close()
            myReader = Nothing
        Next

        ' ClassCount is reset so the next InitializeTreeView starts from zero. If that staff
        ' member then has no classes, the count stays 0.
        ClassCount = 0
        tvwClassSubject.EndUpdate()
    End Sub
    ''' <summary>
    ''' Adds a subject node under the class node at position x. The subject ID goes into the node's
    ''' Name, so the tree shows the subject as Text while still holding its ID.
    ''' </summary>
    Private Sub ChildNode(ByVal newMonth As String, ByVal x As Integer, ByVal SubjectID As Integer)
        Dim subjectNode As TreeNode = tvwClassSubject.Nodes(0).Nodes(x).Nodes.Add(newMonth)
        subjectNode.Name = CStr(SubjectID)
    End Sub
    ''' <summary>
    ''' Reads the staff member's distinct forms twice: the first pass only counts them to size
    ''' ClassArray, and the second stores each form in read order. For example, with forms 1, 3 and
    ''' 4, the first pass ends with ClassCount 3 and ClassID 4, ClassArray gets bounds 0 to 2, and
    ''' the second pass fills them.
    ''' </summary>
    Private Sub InitializeTreeView()
        Dim ClassSQL As String
        Dim myReader As SqlDataReader
        Dim x As Integer
        Dim ClassID As Integer
        ClassID = 1


        On Error GoTo Error_Handler
        'FIRST GET THE NUMBER OF PARENTS NODE TO KNOW HOW MANY CLASSES A STAFF MEMBER HAS
        ClassSQL = "SELECT distinct form" & _
                    " FROM staffsubject where staffID=" & DBNum(CStr(staffID))
        myReader = CreateReader(ClassSQL)

        ' ClassCount is set before ClassID is incremented, so after n rows ClassCount equals n.
        Do While myReader.Read = True
            ClassCount = ClassID
            ClassID = ClassID + 1
        Loop

        myReader.Close()
        myReader = Nothing

        ' With no rows ClassCount keeps its earlier value. When that value is 0, ReDim with upper
        ' bound -1 gives an empty array.
        ReDim ClassArray(ClassCount - 1)

        ClassSQL = "SELECT distinct form" & _
            " FROM staffsubject where staffID=" & DBNum(CStr(staffID))
        myReader = CreateReader(ClassSQL)

        Do While myReader.Read = True
            ClassArray(x) = myReader.Item("form").ToString
            x = x + 1
        Loop

        myReader.Close()
        myReader = Nothing
Error_Handler:
        GeneralError("ProgrammeRegistration_load.LoadParticipants", Err.GetException)
        ' Same cleanup as in GetOtherStaffInfo: errors while closing are ignored, and the reader
        ' is closed only if it is still set.
        On Error Resume Next
        If myReader IsNot Nothing Then
            myReader.Close()
            myReader = Nothing
        End If

    End Sub

End Class
