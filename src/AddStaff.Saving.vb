Option Compare Text

Imports System.Data.SqlClient
Partial Public Class AddStaff
    Inherits Form

    Private el As New ErrorLogger
    Private strlist As New List(Of String)
    ''' <summary>
    ''' Holds the connection string that SaveFormData uses for the connection that runs the
    ''' parameterised staff insert; the other statements go through General's helpers.
    ''' </summary>
    Dim connectionString As String = My.Settings.DBConnection
    Dim sortColumn As Integer = -1
    Dim IntialCombo As Boolean = True
    Dim FromTreeviewDoubleClick As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the focused text box. If the user answers No to the prompt, the
    ''' selection is collapsed to its end so the text goes in after it. For example, with "abcdef"
    ''' and "cd" selected (start 2, length 2), No moves the caret to 4 and the paste lands after
    ''' "d". Yes leaves the selection in place, and Paste replaces it.
    ''' </summary>
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        ' Paste the contents of the Clipboard.
        Try
            ' DirectCast throws when the active control is not a TextBox, so the Catch shows the
            ' "select a Text Box" message instead of pasting.
            Dim CurrentTextBox As TextBox = DirectCast(Me.ActiveControl, TextBox)

            ' GetDataPresent(DataFormats.Text) lets only text, not images or files, reach the text
            ' box.
            Dim MyTestData As IDataObject = Clipboard.GetDataObject()

            ' Determine if the data is in a format you can use.
            If MyTestData.GetDataPresent(DataFormats.Text) Then

                ' Yes it is, so paste it into the text box.

                If CurrentTextBox.SelectionLength > 0 Then
                    'prompt user if they want to overwrite current selection
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        'set the insertion point to the end of the selection and paste
                        CurrentTextBox.SelectionStart = CurrentTextBox.SelectionStart + CurrentTextBox.SelectionLength
                        CurrentTextBox.SelectionLength = 0
                    End If
                End If

                CurrentTextBox.Paste()

            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")


        End Try

    End Sub

    ''' <summary>
    ''' Copies only the selected part of the focused text box. An empty selection leaves the
    ''' clipboard unchanged, and a non-TextBox active control ends in the Catch message.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim objfrm As Form = Me.ActiveMdiChild
        Try
            Dim txt As TextBox = DirectCast(Me.ActiveControl, TextBox)
            If Not txt Is Nothing Then
                If txt.SelectionLength > 0 Then
                    Clipboard.SetDataObject(txt.SelectedText)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")

        End Try

    End Sub

    ''' <summary>
    ''' Does the same work as btnOpenDialog_Click_1. The old image is disposed before the new one is
    ''' loaded, because Image.FromFile keeps its file open while the image is in use. txtFilePath
    ''' receives the chosen path, which SaveFormData later reads.
    ''' </summary>
    Private Sub btnChangePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePhoto.Click
        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg" ' Filter list
            .FilterIndex = 4 ' Select a certain filter.
        End With
        If ofdSelectPhoto.ShowDialog = Windows.Forms.DialogResult.OK Then
            If picPhoto.Image IsNot Nothing Then picPhoto.Image.Dispose()
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName) 'Retrieves Image
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage 'Stretches the image in the picBox
            picPhoto.BorderStyle = BorderStyle.Fixed3D 'Adds a border style of Fixed3D
            txtFilePath.Text = ofdSelectPhoto.FileName
        End If
    End Sub

    Private Sub txtFirstname_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFirstname.TextChanged

    End Sub

    ''' <summary>
    ''' Reverts the last edit of the focused text box when it can be undone. Any cast failure is
    ''' swallowed silently, so nothing happens when another control has focus.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objfrm As Form = Me.ActiveMdiChild
        Try
            Dim txt As TextBox = DirectCast(Me.ActiveControl, TextBox)
            If Not txt Is Nothing Then
                If txt.CanUndo Then
                    txt.Undo()
                End If
            End If
        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' ClearUndo empties the focused text box's undo buffer, so a later Undo has nothing to revert.
    ''' Exceptions are swallowed, as in tsbUndo_Click.
    ''' </summary>
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objfrm As Form = Me.ActiveMdiChild
        Try
            Dim RTB As TextBox = DirectCast(Me.ActiveControl, TextBox)

            If Not RTB Is Nothing Then
                RTB.ClearUndo()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cuts only when some text is selected, so an empty selection never touches the clipboard.
    ''' </summary>
    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim objfrm As Form = Me.ActiveMdiChild
        Try
            Dim txtbox As TextBox = DirectCast(Me.ActiveControl, TextBox)
            If Not txtbox Is Nothing Then
                If txtbox.SelectedText <> "" Then
                    txtbox.Cut()
                End If
            End If
        Catch ex As Exception


        End Try

    End Sub


    ''' <summary>
    ''' Loads the whole of a fixed text file in the print folder into documentContents and
    ''' stringToPrint, and names the print job after the file.
    ''' </summary>
    Private Sub ReadDocument()

        Dim strFilename As String = "trash.txt"

        Dim strPath As String = My.Settings.PrintFolder

        PrintDocument1.DocumentName = strFilename

        ' The folder setting and file name are joined with no separator, so PrintFolder must end
        ' with one. FileMode.Open throws if the file does not exist.
        Using fsInput As New System.IO.FileStream(strPath & strFilename, System.IO.FileMode.Open)

            Using srInput As New System.IO.StreamReader(fsInput)

                documentContents = srInput.ReadToEnd

            End Using

        End Using

        stringToPrint = documentContents

    End Sub

    Private Sub tsbTerminalReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSelectYearTerm.Show()

    End Sub

    ''' <summary>
    ''' Starts a move drag of all selected list items. sender is late bound, so it must be a control
    ''' with SelectedItems and DoDragDrop.
    ''' </summary>
    Private Sub lvwClassInfo_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs)
        Dim item As ListViewItem
        ' The upper bound is Count - 1, so the array holds exactly the selected items; three
        ' selected items fill indexes 0 to 2.
        Dim items(sender.SelectedItems.Count - 1) As ListViewItem
        Dim i As Integer = 0
        For Each item In sender.SelectedItems
            items(i) = item
            i += 1
        Next

        ' The format name string is the key a drop target must ask for to get the ListViewItem
        ' array back.
        sender.DoDragDrop(New DataObject("System.Windows.Forms.ListViewItem()", items), DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Passing False clears only the typed values and keeps the loaded department, class and
    ''' subject lists. Save is then enabled again for a fresh entry.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim showmessage As Boolean = False
        ClearControlsOnForm(showmessage)
        tsbSave.Enabled = True
    End Sub

#Region "Attempt to have Transcations"
    ''' <summary>
    ''' Copies the form into oldstaff and oldstaffotherinfo inside one General transaction, so
    ''' either both rows are written or neither is. On any error it rolls back, restores the cursor,
    ''' reports the error and returns False.
    ''' </summary>
    Private Function MoveFormData() As Boolean
        On Error GoTo ErrorHandler
        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()

        Dim insSQL As String
        ' Sex and marital status are stored as their list positions, so the first item in each
        ' combo box is stored as 0. txtFilePath holds a path, not the picture bytes.
        insSQL = "INSERT INTO oldstaff " & _
            "(firstname,middlename,lastname,datebirth,dateemployed,sex,department,physicaladdress,maritalstatus,staffID,position,qualifications,phone,postaladdress,email,image,salary) " & _
            "VALUES (" & _
            General.DBText(txtFirstname.Text) & "," & _
            General.DBText(txtMiddleName.Text) & "," & _
            General.DBText(txtLastName.Text) & "," & _
            General.DBDate(dtpDOB.Value) & "," & _
            General.DBDate(dtpDOE.Value) & "," & _
            General.DBNum(cboSex.SelectedIndex) & "," & _
            General.DBCombo(cboDepartment) & "," & _
            General.DBText(txtResidentialAddress.Text) & "," & _
            General.DBNum(cboMaritalStatus.SelectedIndex) & "," & _
            General.DBText(txtStaff_ID.Text) & "," & _
            General.DBText(txtPosition.Text) & "," & _
            General.DBText(rtbQualification.Text) & "," & _
            General.DBText(txtPhone.Text) & "," & _
            General.DBText(txtPostalAddress.Text) & "," & _
            General.DBText(txtEmail.Text) & "," & _
            General.DBText(txtFilePath.Text) & "," & _
            General.DBText(txtSalary.Text) & ")"
        General.ExecuteSQLReturn(insSQL)

        ' The staff number from txtStaff_ID goes into the student_id column of this table.
        insSQL = "INSERT INTO oldstaffotherinfo " & _
            "(specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,student_id) " & _
            "VALUES (" & _
            General.DBCombo(cboSpecify1) & "," & _
            General.DBText(txtSpecify1.Text) & "," & _
            General.DBCombo(cboSpecify2) & "," & _
            General.DBText(txtSpecify2.Text) & "," & _
            General.DBCombo(cboSpecify3) & "," & _
            General.DBText(txtSpecify3.Text) & "," & _
            General.DBCombo(cboSpecify4) & "," & _
            General.DBText(txtSpecify4.Text) & "," & _
            General.DBCombo(cboSpecify5) & "," & _
            General.DBText(txtSpecify5.Text) & "," & _
            General.DBCombo(cboSpecify6) & "," & _
            General.DBText(txtSpecify6.Text) & "," & _
            General.DBCombo(cboSpecify7) & "," & _
            General.DBText(txtSpecify7.Text) & "," & _
            General.DBCombo(cboSpecify8) & "," & _
            General.DBText(txtSpecify8.Text) & "," & _
            General.DBCombo(cboSpecify9) & "," & _
            General.DBText(txtSpecify9.Text) & "," & _
            General.DBCombo(cboSpecify10) & "," & _
            General.DBText(txtSpecify10.Text) & "," & _
            General.DBText(txtStaff_ID.Text) & ")"
        General.ExecuteSQLReturn(insSQL)

        ' Commit runs only after both inserts succeed. Any failure before this jumps to
        ' ErrorHandler and rolls back.
        General.TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True
ErrorHandler:
        General.TransactionRollback()
        Me.Cursor = Cursors.Default
        General.GeneralError("Move Staff Info.AddStaffInfo", Err.GetException)
        Return False
    End Function

#End Region

    ''' <summary>
    ''' Saves a new staff member in this order: a duplicate-number check, the parameterised staff
    ''' insert, other info, class subjects, the login name row, and finally the next auto number. It
    ''' returns True only if every step finishes. On an exception it rolls back, logs the error and
    ''' returns False, and tsbSave_Click then keeps the form contents.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim CheckSQL, Fullname, staffid As String
            Dim sqlconninsert As New SqlConnection(connectionString)
            Fullname = txtFirstname.Text & " " & txtMiddleName.Text & " " & txtLastName.Text
            ' staffid holds the number GetStaffID passed to General, while every statement below
            ' uses txtStaff_ID.Text.
            staffid = General.CurrentStaffID

            'Check that we are creating a non-existing Staff_StudentID
            CheckSQL = "SELECT * FROM staff WHERE staffid=" & General.DBText(txtStaff_ID.Text)
            ' HasRows only tells whether any staff row already has this number; the reader is
            ' closed before the inserts start.
            Dim CheckReader As SqlDataReader = General.CreateReader(CheckSQL)
            Dim CheckSearch As Boolean = CheckReader.HasRows
            CheckReader.Close()
            CheckReader = Nothing
            ' If the number is already taken, it is raised by one step only, for example from 57
            ' to 58. The new number is not checked again.
            If CheckSearch Then
                txtStaff_ID.Text = Val(txtStaff_ID.Text) + 1
            End If

            General.TransactionBegin()
            ' This command runs on its own SqlConnection built from connectionString, which is
            ' opened just before ExecuteNonQuery and disposed right after.
            Dim cmdstaff As SqlCommand = _
                New SqlCommand("INSERT INTO staff " & _
                "(firstname,middlename,lastname,sex,maritalstatus,datebirth,dateemployed,department,physicaladdress,postaladdress,salary,email,position,phone,qualifications,staffID,image) " & _
                "VALUES (@txtFirstname," & _
                                "@txtMiddleName," & _
                                "@txtLastName," & _
                                "@cboSex," & _
                                "@cboMaritalStatus," & _
                                "@dtpDOB," & _
                                "@dtpDOE," & _
                                "@cboDepartment," & _
                                "@txtResidentialAddress," & _
                                "@txtPostalAddress," & _
                                "@txtSalary," & _
                                "@txtEmail," & _
                                "@txtPosition," & _
                                "@txtPhone," & _
                                "@rtbQualification," & _
                                "@txtStaff_ID,@Image)", sqlconninsert)

            ' Each parameter has a fixed type and size. Text longer than the size, such as a
            ' qualification over 50 characters, is cut to that size when sent.
            Dim par_txtFirstname As SqlParameter = New SqlParameter("@txtFirstname", SqlDbType.VarChar, 4000)
            par_txtFirstname.Value = txtFirstname.Text
            cmdstaff.Parameters.Add(par_txtFirstname)

            Dim par_txtMiddleName As SqlParameter = New SqlParameter("@txtMiddleName", SqlDbType.VarChar, 225)
            par_txtMiddleName.Value = txtMiddleName.Text
            cmdstaff.Parameters.Add(par_txtMiddleName)

            Dim par_txtLastName As SqlParameter = New SqlParameter("@txtLastName", SqlDbType.VarChar, 225)
            par_txtLastName.Value = txtLastName.Text
            cmdstaff.Parameters.Add(par_txtLastName)

            Dim par_dtpDOB As SqlParameter = New SqlParameter("@dtpDOB", SqlDbType.DateTime)
            par_dtpDOB.Value = dtpDOB.Value
            cmdstaff.Parameters.Add(par_dtpDOB)

            Dim par_dtpDOE As SqlParameter = New SqlParameter("@dtpDOE", SqlDbType.DateTime)
            par_dtpDOE.Value = dtpDOE.Value
            cmdstaff.Parameters.Add(par_dtpDOE)

            ' Sex and marital status are sent as SelectedIndex. ValidateFormData has already
            ' rejected -1 for both.
            Dim par_cboSex As SqlParameter = New SqlParameter("@cboSex", SqlDbType.Int)
            par_cboSex.Value = cboSex.SelectedIndex
            cmdstaff.Parameters.Add(par_cboSex)

            ' The department goes in as Int, using the value General.DBCombo gives for the
            ' selected ListItemData.
            Dim par_cboDepartment As SqlParameter = New SqlParameter("@cboDepartment", SqlDbType.Int)
            par_cboDepartment.Value = General.DBCombo(cboDepartment)
            cmdstaff.Parameters.Add(par_cboDepartment)

            Dim par_cboMaritalStatus As SqlParameter = New SqlParameter("@cboMaritalStatus", SqlDbType.Int)
            par_cboMaritalStatus.Value = cboMaritalStatus.SelectedIndex
            cmdstaff.Parameters.Add(par_cboMaritalStatus)

            Dim par_txtResidentialAddress As SqlParameter = New SqlParameter("@txtResidentialAddress", SqlDbType.VarChar, 4000)
            par_txtResidentialAddress.Value = txtResidentialAddress.Text
            cmdstaff.Parameters.Add(par_txtResidentialAddress)

            Dim par_txtSalary As SqlParameter = New SqlParameter("@txtSalary", SqlDbType.VarChar, 4000)
            par_txtSalary.Value = txtSalary.Text
            cmdstaff.Parameters.Add(par_txtSalary)

            Dim par_txtPostalAddress As SqlParameter = New SqlParameter("@txtPostalAddress", SqlDbType.VarChar, 4000)
            par_txtPostalAddress.Value = txtPostalAddress.Text
            cmdstaff.Parameters.Add(par_txtPostalAddress)

            Dim par_txtPhone As SqlParameter = New SqlParameter("@txtPhone", SqlDbType.VarChar, 4000)
            par_txtPhone.Value = txtPhone.Text
            cmdstaff.Parameters.Add(par_txtPhone)

            Dim par_rtQualification As SqlParameter = New SqlParameter("@rtbQualification", SqlDbType.VarChar, 50)
            par_rtQualification.Value = rtbQualification.Text
            cmdstaff.Parameters.Add(par_rtQualification)

            Dim par_txtRegistrationNO As SqlParameter = New SqlParameter("@txtPosition", SqlDbType.VarChar, 200)
            par_txtRegistrationNO.Value = txtPosition.Text
            cmdstaff.Parameters.Add(par_txtRegistrationNO)

            Dim par_txtEmail As SqlParameter = New SqlParameter("@txtEmail", SqlDbType.VarChar, 200)
            par_txtEmail.Value = txtEmail.Text
            cmdstaff.Parameters.Add(par_txtEmail)

            Dim par_txtStaff_ID As SqlParameter = New SqlParameter("@txtStaff_ID", SqlDbType.VarChar, 200)
            par_txtStaff_ID.Value = txtStaff_ID.Text
            cmdstaff.Parameters.Add(par_txtStaff_ID)

            ' With a photo chosen, the @Image value is the path text. Without one, @Image is sent
            ' as a database null.
            If txtFilePath.Text <> "" Then
                Dim fs As System.IO.FileInfo = New System.IO.FileInfo(txtFilePath.Text)
                Dim photo_stream As System.IO.Stream = fs.OpenRead()
                ' VB array bounds give the upper index, so the array has Length + 1 elements; a
                ' 100-byte file gives indexes 0 to 100.
                Dim photo_arr(photo_stream.Length) As Byte
                photo_stream.Read(photo_arr, 0, fs.Length)

                Dim photo_par As SqlParameter = New SqlParameter("@Image", SqlDbType.VarChar, 400)
                photo_par.Value = txtFilePath.Text
                cmdstaff.Parameters.Add(photo_par)
            Else
                Dim par_Image As SqlParameter = New SqlParameter("@Image", SqlDbType.VarBinary, -1)
                par_Image.Value = System.DBNull.Value
                cmdstaff.Parameters.Add(par_Image)

            End If

            sqlconninsert.Open()
            cmdstaff.ExecuteNonQuery()
            sqlconninsert.Close()
            sqlconninsert.Dispose()

            ' The ten specify combo boxes and text boxes are saved in pairs, with the staff number
            ' last.
            CheckSQL = "INSERT INTO staffotherinfo " & _
            "(specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,staffID) " & _
            "VALUES (" & _
            General.DBCombo(cboSpecify1) & "," & _
            General.DBText(txtSpecify1.Text) & "," & _
            General.DBCombo(cboSpecify2) & "," & _
            General.DBText(txtSpecify2.Text) & "," & _
            General.DBCombo(cboSpecify3) & "," & _
            General.DBText(txtSpecify3.Text) & "," & _
            General.DBCombo(cboSpecify4) & "," & _
            General.DBText(txtSpecify4.Text) & "," & _
            General.DBCombo(cboSpecify5) & "," & _
            General.DBText(txtSpecify5.Text) & "," & _
            General.DBCombo(cboSpecify6) & "," & _
            General.DBText(txtSpecify6.Text) & "," & _
            General.DBCombo(cboSpecify7) & "," & _
            General.DBText(txtSpecify7.Text) & "," & _
            General.DBCombo(cboSpecify8) & "," & _
            General.DBText(txtSpecify8.Text) & "," & _
            General.DBCombo(cboSpecify9) & "," & _
            General.DBText(txtSpecify9.Text) & "," & _
            General.DBCombo(cboSpecify10) & "," & _
            General.DBText(txtSpecify10.Text) & "," & _
            General.DBText(txtStaff_ID.Text) & ")"
            General.ExecuteSQLReturn(CheckSQL)

            ' Writes one staffsubject row for each class-subject row in the grid.
            InsertStaffClassSubject()

            ' The full name is first, middle and last joined with single spaces, so an empty
            ' middle name leaves two spaces, as in "Ann  Lee".
            CheckSQL = "INSERT INTO UserName" & _
                    " (FullName,Staff_StudentID)" & _
                    " VALUES (" & _
                    General.DBText(Fullname) & ", " & _
                    General.DBText(txtStaff_ID.Text) & ")"
            General.ExecuteSQLReturn(CheckSQL)
            'begin auto_generate_id
            Dim next_text_id As Integer = CInt(CDbl(txtStaff_ID.Text) + 1)
            CheckSQL = "UPDATE auto_staff_ID SET auto_ID = " & next_text_id
            General.ExecuteSQL(CheckSQL)
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            'Exception as ExceptionObject
            Dim ExOb As Exception = ex
            el.WriteToErrorLog(ExOb.Message, ExOb.StackTrace, "Error")
            Dim s As String = ExOb.Message + vbNewLine + ExOb.StackTrace + vbNewLine + "Error"

            Return False
        End Try
    End Function

    ''' <summary>
    ''' The loop stops at RowCount - 2 to skip the grid's blank new row. For example, three subject
    ''' rows plus the new row give RowCount 4, so rows 0 to 2 are saved.
    ''' </summary>
    Private Sub InsertStaffClassSubject()
        Dim insSQL As String
        For row As Integer = 0 To (dgvSubjectTaught.RowCount - 2) Step 1
            ' Cell 3 holds the class value and cell 2 holds the subject ID, in the order
            ' clbSubjects_Click and GetStaffClassSubject fill them.
            insSQL = "INSERT INTO staffsubject (form,subject,staffID) VALUES (" & _
                General.DBNum(dgvSubjectTaught.Rows(row).Cells(3).Value) & "," & _
                General.DBNum(dgvSubjectTaught.Rows(row).Cells(2).Value) & "," & _
                General.DBText(txtStaff_ID.Text) & ")"
            General.ExecuteSQLReturn(insSQL)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the staff row, its subject rows and its other-info rows for the number in
    ''' txtStaff_ID inside one transaction. On an error it rolls back and logs the error, and the
    ''' user sees no message.
    ''' </summary>
    Private Sub DeleteRecordFormStaff()

        Try
            General.TransactionBegin()
            Me.Cursor = Cursors.WaitCursor
            Dim DeleteSQL As String

            DeleteSQL = "DELETE FROM staff where staffID =" & General.DBText(txtStaff_ID.Text)
            General.ExecuteSQL(DeleteSQL)
            DeleteSQL = "DELETE FROM staffsubject where staffID =" & General.DBText(txtStaff_ID.Text)
            General.ExecuteSQL(DeleteSQL)

            DeleteSQL = "DELETE FROM staffotherinfo where staffID =" & General.DBText(txtStaff_ID.Text)
            General.ExecuteSQL(DeleteSQL)
            Me.Cursor = Cursors.Default
            General.TransactionCommit()


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            'Exception as ExceptionObject
            Dim ExOb As Exception = ex
            el.WriteToErrorLog(ExOb.Message, ExOb.StackTrace, "Error")
            Dim s As String = ExOb.Message + vbNewLine + ExOb.StackTrace + vbNewLine + "Error"
        End Try

    End Sub

    ''' <summary>
    ''' Reads the other-info choices once and adds each one to all ten specify combo boxes, so they
    ''' all offer the same list in name order. Load calls this after ClearControlsOnForm(True) has
    ''' emptied them, so the choices are not doubled.
    ''' </summary>
    Private Sub GetOtherStaffInfo()
        On Error GoTo ErrorHandler
        Dim strSQL As String
        strSQL = "SELECT id,otherinfo FROM other_instru_info ORDER BY otherinfo asc"
        Dim rst As SqlDataReader = General.CreateReader(strSQL)
        While rst.Read
            ' Each combo box gets its own ListItemData object built from the same row values.
            cboSpecify1.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify2.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify3.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify4.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify5.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify6.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify7.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify8.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify9.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
            cboSpecify10.Items.Add(New ListItemData(rst("otherinfo"), rst("id")))
        End While
        rst.Close()
        rst = Nothing

        Exit Sub
ErrorHandler:
        General.GeneralError("AddStaff.GetOtherStaffInfo", Err.GetException)
        On Error Resume Next
        If rst IsNot Nothing Then
            rst.Close()
            rst = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Shows which subjects the grid already holds for the chosen class. All ticks are cleared
    ''' first. A subject is ticked again when a grid row's class value in cell 3 equals
    ''' General.DBCombo for this class and its name in cell 1 is in the list. The subject list is
    ''' enabled from here on.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        'Tick the subjects already recorded for the selected class
        UncheckAllItems()
        clbSubjects.Enabled = True
        Dim index As Integer
        ' RowCount - 2 skips the blank new row, as in InsertStaffClassSubject.
        For row As Integer = 0 To (dgvSubjectTaught.RowCount - 2) Step 1
            If dgvSubjectTaught.Rows(row).Cells(3).Value = General.DBCombo(cboClass) Then
                If clbSubjects.Items.Contains(dgvSubjectTaught.Rows(row).Cells(1).Value) Then
                    index = clbSubjects.Items.IndexOf(dgvSubjectTaught.Rows(row).Cells(1).Value)
                    clbSubjects.SetItemChecked(index, True)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Used before re-ticking, so ticks left over from a previous class do not carry over.
    ''' </summary>
    Private Sub UncheckAllItems()
        Dim i As Integer
        For i = 0 To clbSubjects.Items.Count - 1
            clbSubjects.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Keeps the grid in step with the ticks. When the clicked item reads as unticked here, a row
    ''' is added with the class text, the subject name, its ID looked up by name, and the class
    ''' value. Otherwise, the rows matching both that subject name and class text are removed.
    ''' </summary>
    Private Sub clbSubjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clbSubjects.Click
        'Description: Record selected classes and subjects into datagridview
        If clbSubjects.GetItemChecked(clbSubjects.SelectedIndex) = False Then
            Dim row As New DataGridViewRow
            row.CreateCells(dgvSubjectTaught)
            With row
                .Cells(0).Value = cboClass.Text
                .Cells(1).Value = clbSubjects.SelectedItem.ToString
                ' GetSubjectID returns 0 when no subject has this name, so a 0 here means no match
                ' was found.
                .Cells(2).Value = GetSubjectID(clbSubjects.SelectedItem.ToString)
                .Cells(3).Value = General.DBCombo(cboClass)
            End With
            dgvSubjectTaught.Rows.Add(row)
        Else
            For i As Integer = 0 To (dgvSubjectTaught.RowCount - 2) Step 1
                If dgvSubjectTaught.Rows(i).Cells(1).Value = clbSubjects.SelectedItem.ToString _
                    AndAlso dgvSubjectTaught.Rows(i).Cells(0).Value = cboClass.Text Then
                    dgvSubjectTaught.Rows.RemoveAt(i)
                End If
            Next
        End If
    End Sub

End Class
