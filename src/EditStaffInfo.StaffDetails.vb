Option Compare Text

Imports System.Data.SqlClient
Imports System.IO

Partial Public Class EditStaffInfo
    Inherits System.Windows.Forms.Form

    Private connectionString As String = My.Settings.DBConnection
    Private el As New ErrorLogger
    Private strlist As New List(Of String)
    Private IntialCombo As Boolean = True
    Private FromTreeviewDoubleClick As Boolean = False

    ''' <summary>
    ''' Loads one staff member into the form from the staff row, the staffotherinfo row and the
    ''' class/subject view. Controls are reset with clrTypes False, so values are cleared but combo
    ''' item lists stay; the department and Specify lookups below search those lists. If any step
    ''' throws, the remaining steps are skipped, the error is logged and emailed, and the open
    ''' reader is closed, leaving the form partly filled.
    ''' </summary>
    Private Sub GetStaffDetail(ByVal staffID As String)
        Dim sql As String
        Dim dr As SqlDataReader = Nothing
        Dim clrTypes As Boolean = False

        Try
            ClearControlsOnForm(clrTypes)

            sql = "SELECT * FROM staff WHERE staffID=" & DBText(staffID)

            dr = General.CreateReader(sql)

            ' If more than one row matches, each row overwrites the controls, so the last row read
            ' stays shown. With no row the loop never runs and the cleared values remain.
            While dr.Read

                txtStaff_ID.Text = CStr(dr("staffID"))
                txtFirstname.Text = dr("firstname").ToString
                txtMiddleName.Text = dr("Middlename").ToString
                txtLastName.Text = dr("lastname").ToString

                ' sex and maritalStatus are stored as the combo's item index, the same value
                ' MoveFormData writes from SelectedIndex; a stored 1 selects the second item. A
                ' value outside the item range throws and jumps to the catch.
                cboSex.SelectedIndex = CInt(dr("sex"))
                cboMaritalStatus.SelectedIndex = CInt(dr("maritalStatus"))

                ' CDate on a null database value throws, so a row without a birth or employment
                ' date stops loading here.
                dtpDOB.Value = CDate(dr("datebirth"))
                dtpDOE.Value = CDate(dr("dateemployed"))
                ' IndexOf looks for an item equal to the boxed integer; when none matches it
                ' returns -1, which leaves the combo with nothing selected instead of failing.
                cboDepartment.SelectedIndex = cboDepartment.Items.IndexOf(CInt(dr.Item("department")))

                txtResidentialAddress.Text = dr("physicaladdress").ToString
                txtPostalAddress.Text = dr("postaladdress").ToString

                ' The stored path is loaded by the picture box and also kept in txtFilePath, which
                ' MoveFormData later writes to the image column.
                picPhoto.ImageLocation = dr("image").ToString
                txtFilePath.Text = dr("image").ToString
                txtSalary.Text = dr("salary").ToString
                txtEmail.Text = dr("email").ToString
                txtPosition.Text = dr("position").ToString
                txtPhone.Text = dr("phone").ToString
                rtbQualification.Text = dr("qualifications").ToString
                txtPosition.Text = dr("position").ToString
            End While

            ' HasRows is read before Close. The toolbar is only enabled here, never disabled, so
            ' it keeps its previous state when no staff row exists.
            If dr.HasRows Then
                ToolStrip1.Enabled = True
            End If
            dr.Close()
            dr = Nothing


            sql = "SELECT * FROM staffotherinfo WHERE staffID=" & DBText(staffID)
            dr = General.CreateReader(sql)

            While dr.Read
                ' Each Specify combo is matched like the department, with -1 for an unmatched
                ' value; a null Specify column makes CInt throw.
                cboSpecify1.SelectedIndex = cboSpecify1.Items.IndexOf(CInt(dr.Item("Specify1")))

                txtSpecify1.Text = dr("otherinfo1").ToString

                cboSpecify2.SelectedIndex = cboSpecify2.Items.IndexOf(CInt(dr.Item("Specify2")))

                txtSpecify2.Text = dr("otherinfo2").ToString

                cboSpecify3.SelectedIndex = cboSpecify3.Items.IndexOf(CInt(dr.Item("Specify3")))

                txtSpecify3.Text = dr("otherinfo3").ToString

                cboSpecify4.SelectedIndex = cboSpecify4.Items.IndexOf(CInt(dr.Item("Specify4")))

                txtSpecify4.Text = dr("otherinfo4").ToString

                cboSpecify5.SelectedIndex = cboSpecify5.Items.IndexOf(CInt(dr.Item("Specify5")))

                txtSpecify5.Text = dr("otherinfo5").ToString

                cboSpecify6.SelectedIndex = cboSpecify6.Items.IndexOf(CInt(dr.Item("Specify6")))

                txtSpecify6.Text = dr("otherinfo6").ToString

                cboSpecify7.SelectedIndex = cboSpecify7.Items.IndexOf(CInt(dr.Item("Specify7")))

                txtSpecify7.Text = dr("otherinfo7").ToString

                cboSpecify8.SelectedIndex = cboSpecify8.Items.IndexOf(CInt(dr.Item("Specify8")))

                txtSpecify8.Text = dr("otherinfo8").ToString

                cboSpecify9.SelectedIndex = cboSpecify9.Items.IndexOf(CInt(dr.Item("Specify9")))

                txtSpecify9.Text = dr("otherinfo9").ToString

                cboSpecify10.SelectedIndex = cboSpecify10.Items.IndexOf(CInt(dr.Item("Specify10")))

                txtSpecify10.Text = dr("otherinfo10").ToString


            End While
            dr.Close()
            dr = Nothing


            ''Class and subjects

            cboClass.Items.Clear()
            clbSubjects.Items.Clear()
            tvwClassSubject.Nodes.Clear()
            ' GetClass appends without clearing, which is why cboClass was emptied just above;
            ' otherwise every reload would duplicate the class list.
            GetClass()
            GetSubjects()

            ' CInt needs a numeric staffID; a non-numeric one throws here, after the personal
            ' details are already shown.
            GetStaffClassSubject(CInt(staffID))

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String
            message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"

            General.SendEmail(message)

            If dr Is Nothing = False Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Fills the subjects-taught grid with one row per vwStaffSubject row for the staff member. The
    ''' grid is emptied first so rows from a previously shown person do not remain.
    ''' </summary>
    Private Sub GetStaffClassSubject(ByVal staffID As Integer)
        Dim sql As String
        Dim dr As SqlDataReader = Nothing

        Try
            sql = "SELECT * FROM vwStaffSubject WHERE StaffID=" & DBText(CStr(staffID))
            dr = General.CreateReader(sql)

            dgvSubjectTaught.Rows.Clear()

            While dr.Read

                Dim dgvrSajala As New DataGridViewRow

                ' CreateCells builds cells from the grid's columns, so the grid needs at least
                ' four columns for indexes 0 to 3.
                dgvrSajala.CreateCells(dgvSubjectTaught)

                With dgvrSajala
                    .Cells(0).Value = dr("ClassName").ToString
                    .Cells(1).Value = dr("SubjectName").ToString
                    .Cells(2).Value = dr("Subject").ToString
                    .Cells(3).Value = dr("Form").ToString
                End With

                dgvSubjectTaught.Rows.Add(dgvrSajala)

            End While
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String
            message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"

            General.SendEmail(message)

            If dr Is Nothing = False Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the text fields, sets both dates to today and deselects every combo. With cleartype
    ''' False the item lists, staff list and class tree are kept so the form can be refilled without
    ''' reloading lookups; True also empties them, and they must be reloaded before department or
    ''' Specify values can be matched again. txtStaff_ID, txtPosition, txtFilePath and the photo are
    ''' left as they were in both modes.
    ''' </summary>
    Private Sub ClearControlsOnForm(ByVal cleartype As Boolean)
        txtFirstname.Text = ""
        txtMiddleName.Text = ""
        txtLastName.Text = ""
        dtpDOB.Value = Today
        dtpDOE.Value = Today
        txtPostalAddress.Text = ""
        txtResidentialAddress.Text = ""
        cboDepartment.Text = ""
        txtPhone.Text = ""
        rtbQualification.Text = ""
        txtSalary.Text = ""
        txtEmail.Text = ""
        txtEmail.Text = ""
        cboMaritalStatus.SelectedIndex = -1
        cboSex.SelectedIndex = -1
        cboDepartment.SelectedIndex = -1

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

        If cleartype = True Then

            clbSubjects.Items.Clear()
            cboClass.Items.Clear()
            lsbStaff.Items.Clear()
            cboDepartment.Items.Clear()
            cboSpecify1.Items.Clear()
            cboSpecify2.Items.Clear()
            cboSpecify3.Items.Clear()
            cboSpecify4.Items.Clear()
            cboSpecify5.Items.Clear()
            cboSpecify6.Items.Clear()
            cboSpecify7.Items.Clear()
            cboSpecify8.Items.Clear()
            cboSpecify9.Items.Clear()
            cboSpecify10.Items.Clear()
            tvwClassSubject.Nodes.Clear()
        Else

        End If
    End Sub
    ''' <summary>
    ''' Adds one ListItemData, carrying class name and ClassID, per class flagged ISSHOW='Yes',
    ''' ordered by name. On error the failure goes to General.GeneralError, and On Error Resume Next
    ''' lets the close attempt run without raising again.
    ''' </summary>
    Private Sub GetClass()
        On Error GoTo L0


        Dim sSQL As String
        Dim oReaderLocal As SqlDataReader

        sSQL = "SELECT ClassID,ClassName FROM Class WHERE ISSHOW='Yes' ORDER BY classname asc"
        oReaderLocal = General.CreateReader(sSQL)
        While oReaderLocal.Read
            cboClass.Items.Add(New ListItemData(CStr(oReaderLocal("classname")), CInt(oReaderLocal("ClassID"))))
        End While
        oReaderLocal.Close()
        oReaderLocal = Nothing
        Exit Sub

L0:
        General.GeneralError("Get Subject Avaliable.EditStudentInfo", Err.GetException())
        On Error Resume Next
        If Not oReaderLocal Is Nothing Then
            oReaderLocal.Close()
            oReaderLocal = Nothing
        End If

    End Sub
    ''' <summary>
    ''' ActiveControl is converted to TextBox implicitly; a focused control that is not a TextBox
    ''' makes the conversion throw, and no focused control makes the first member access throw, both
    ''' ending in the prompt. Nothing happens when the clipboard holds no text.
    ''' </summary>
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            ' Assign the active control to a TextBox control.
            Dim activeTextBox As TextBox = ActiveControl
            ' Determine if there is any text in the Clipboard to paste into the text box. 
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) = True Then

                ' Determine if any text is selected in the text box.
                If activeTextBox.SelectionLength > 0 Then
                    ' Ask user if the text box contents should be replaced with the Clipboard contents. 
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Move the current insertion point to the end if it was decided not to replace selected text with Clipboard contents.
                        activeTextBox.SelectionStart = activeTextBox.SelectionStart + activeTextBox.SelectionLength
                        ' Collapsing the selection at its end makes Paste insert after the
                        ' selected text instead of replacing it.
                        activeTextBox.SelectionLength = 0
                    End If
                End If
                ' Paste current text in Clipboard into text box.
                activeTextBox.Paste()
            End If

        Catch
            ' There is no active TextBox control to paste text into. 
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    ''' <summary>
    ''' A focused non-TextBox fails the conversion and shows the prompt, while a Nothing
    ''' ActiveControl is skipped silently by the check below.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim activeChild As Form = ActiveMdiChild

        Try
            ' Assign the active control to a TextBox control.
            Dim activeTextBox As TextBox = ActiveControl

            ' Determine if there is any text selected in the text box.
            If Not activeTextBox Is Nothing Then
                If activeTextBox.SelectionLength > 0 Then
                    ' Copy the selected text to the Clipboard.
                    Clipboard.SetDataObject(activeTextBox.SelectedText)
                End If
            End If

        Catch
            ' There is no active TextBox control to copy text from.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' FilterIndex is 1-based, so 4 preselects JPEGs. The new image is assigned before the old one
    ''' is disposed, so the picture box never shows a disposed image; Image.FromFile keeps the file
    ''' open while the image is in use.
    ''' </summary>
    Private Sub btnChangePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePhoto.Click
        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            .FilterIndex = 4
        End With

        If ofdSelectPhoto.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim oldImage As Image = picPhoto.Image
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            txtFilePath.Text = ofdSelectPhoto.FileName
        End If
    End Sub
    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before other code here
    ''' touches them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub txtFirstname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirstname.TextChanged

    End Sub
    ''' <summary>
    ''' Errors and non-TextBox controls are ignored without any message.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim activeChild As Form = ActiveMdiChild

        Try
            ' Assign the active control to a TextBox control.
            Dim activeTextBox As TextBox = ActiveControl

            If Not activeTextBox Is Nothing Then
                If activeTextBox.CanUndo Then
                    activeTextBox.Undo()
                End If
            End If

        Catch
            ' Eat The Exception
        End Try
    End Sub

    ''' <summary>
    ''' Calls Undo just like tsbUndo_Click; a standard TextBox keeps a single undo step that a
    ''' second Undo reverses, so after an undo this restores the undone edit.
    ''' </summary>
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim activeChild As Form = ActiveMdiChild

        Try
            ' Assign the active control to a TextBox control.
            Dim activeTextBox As TextBox = ActiveControl

            If Not activeTextBox Is Nothing Then
                If activeTextBox.CanUndo Then
                    activeTextBox.Undo()
                End If
            End If

        Catch
            ' Eat The Exception
        End Try
    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim activeChild As Form = ActiveMdiChild

        Try
            ' Assign the active control to a TextBox control.
            Dim activeTextBox As TextBox = ActiveControl

            ' Determine if there is any text selected in the text box.
            If Not activeTextBox Is Nothing Then
                ' With nothing selected Cut is skipped and the clipboard keeps its contents.
                If Not activeTextBox.SelectedText = "" Then
                    activeTextBox.Cut()
                End If
            End If

        Catch
            ' Eat The Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads all of trash.txt from the print folder into documentContents, copies it to
    ''' stringToPrint and names the print job after the file. PrintFolder is joined by plain
    ''' concatenation, so it must end with a path separator; a missing file makes FileMode.Open
    ''' throw, and nothing here catches it.
    ''' </summary>
    Private Sub ReadDocument()

        Dim fileToPrint As String = "trash.txt"
        Dim filePath As String = My.Settings.PrintFolder

        PrintDocument1.DocumentName = fileToPrint
        Using streamToPrint As New FileStream(filePath & fileToPrint, FileMode.Open)
            Using streamReader As New StreamReader(streamToPrint)
                documentContents = streamReader.ReadToEnd()
            End Using
        End Using
        stringToPrint = documentContents

    End Sub
    Private Sub tsbTerminalReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' My.Forms gives the default instance, so repeated clicks show the same form, and Show
        ' returns without waiting.
        My.Forms.frmSelectYearTerm.Show()
    End Sub
    ''' <summary>
    ''' sender is used late bound and must be a ListView at runtime. The selected items are copied
    ''' in selection order; a drop target must request the same format string to get them back.
    ''' </summary>
    Private Sub lvwClassInfo_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs)
        ' Create an array of ListViewItem objects which will be filled with
        ' the selected items to drag.
        Dim array(sender.SelectedItems.Count - 1) As ListViewItem
        Dim counter As Integer = 0
        Dim item As ListViewItem
        For Each item In sender.SelectedItems
            array(counter) = item
            counter += 1
        Next
        ' Initiate the drag-and-drop operation.
        sender.DoDragDrop(New DataObject("System.Windows.Forms.ListViewItem()", array), _
            DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Blanks the entries but keeps the lookup lists, then disables Edit and enables Save for
    ''' entering a new record.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cleartype As Boolean = False

        ClearControlsOnForm(cleartype)
        tsbEdit.Enabled = False
        tsbSave.Enabled = True

    End Sub

    ''' <summary>
    ''' The copy into the old tables must succeed before the live record is deleted, so a failed
    ''' copy returns early and the staff record stays. The list is then reloaded for
    ''' cboSelectDepartment, whose text must be numeric for CInt.
    ''' </summary>
    Private Sub tsbMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cleartype As Boolean = False
        If MoveFormData() = False Then
            Exit Sub
        End If

        DeleteRecordFormStaff()
        GetStaffInDepartment(CInt(cboSelectDepartment.Text))
        ClearControlsOnForm(cleartype)
    End Sub

    ''' <summary>
    ''' Copies the form into oldstaff and oldstaffotherinfo inside one transaction and returns True
    ''' after commit. Any error jumps to L0, which rolls back so neither insert is kept, restores
    ''' the cursor, reports the error and returns False.
    ''' </summary>
    Private Function MoveFormData() As Boolean
        On Error GoTo L0

        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()


        Dim sSQL As String

        ' Sex and marital status are written as combo indexes, matching how GetStaffDetail reads
        ' them back; with nothing selected -1 is written.
        sSQL = "INSERT INTO oldstaff (firstname,middlename,lastname,datebirth,dateemployed,sex,department,physicaladdress,maritalstatus,staffID,position,qualifications,phone,postaladdress,email,image,salary) VALUES (" & _
                   DBText(txtFirstname.Text) & "," & _
                   DBText(txtMiddleName.Text) & "," & _
                   DBText(txtLastName.Text) & "," & _
                   DBDate(dtpDOB.Value) & "," & _
                   DBDate(dtpDOE.Value) & "," & _
                   DBNum(CStr(cboSex.SelectedIndex)) & "," & _
                   DBCombo(cboDepartment) & "," & _
                   DBText(txtResidentialAddress.Text) & "," & _
                   DBNum(CStr(cboMaritalStatus.SelectedIndex)) & "," & _
                   DBText(txtStaff_ID.Text) & "," & _
                   DBText(txtPosition.Text) & "," & _
                   DBText(rtbQualification.Text) & "," & _
                   DBText(txtPhone.Text) & "," & _
                   DBText(txtPostalAddress.Text) & "," & _
                   DBText(txtEmail.Text) & "," & _
                   DBText(txtFilePath.Text) & "," & _
                   DBText(txtSalary.Text) & ")"


        General.ExecuteSQLReturn(sSQL)


        ' The student_id column receives txtStaff_ID, the same ID written to oldstaff, linking the
        ' two archived rows.
        sSQL = "INSERT INTO oldstaffotherinfo (specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,student_id) VALUES (" & _
                   DBCombo(cboSpecify1) & "," & _
                   DBText(txtSpecify1.Text) & "," & _
                   DBCombo(cboSpecify2) & "," & _
                   DBText(txtSpecify2.Text) & "," & _
                   DBCombo(cboSpecify3) & "," & _
                   DBText(txtSpecify3.Text) & "," & _
                   DBCombo(cboSpecify4) & "," & _
                   DBText(txtSpecify4.Text) & "," & _
                   DBCombo(cboSpecify5) & "," & _
                   DBText(txtSpecify5.Text) & "," & _
                   DBCombo(cboSpecify6) & "," & _
                   DBText(txtSpecify6.Text) & "," & _
                   DBCombo(cboSpecify7) & "," & _
                   DBText(txtSpecify7.Text) & "," & _
                   DBCombo(cboSpecify8) & "," & _
                   DBText(txtSpecify8.Text) & "," & _
                   DBCombo(cboSpecify9) & "," & _
                   DBText(txtSpecify9.Text) & "," & _
                   DBCombo(cboSpecify10) & "," & _
                   DBText(txtSpecify10.Text) & "," & _
                   DBText(txtStaff_ID.Text) & ")"

        General.ExecuteSQLReturn(sSQL)

        General.TransactionCommit()

        Me.Cursor = Cursors.Default

        ' Return leaves before L0, so the rollback runs only when an error jumped there.
        Return True

L0:

        General.TransactionRollback()
        Me.Cursor = Cursors.Default
        General.GeneralError("Move Staff Info.AddStaffInfo", Err.GetException())
        Return False
    End Function
End Class
