' Loads lookup data into the staff entry form, checks what the user typed, and resets the form
' after a save. On load the form takes the system font and theme, empties the grid, field values
' and item lists, and then calls GetStaffID, GetClass, GetDepartment, GetOtherStaffInfo and
' GetSubjects in that order. Each reader comes from General.CreateReader and is closed after
' reading. Saving runs ValidateFormData and then SaveFormData, and only if both succeed does it
' clear the field values (keeping the lists) and read the next staff ID. Option Compare Text makes
' string comparisons with = and <> case-insensitive, which the combo box checks rely on.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class AddStaff
    Inherits System.Windows.Forms.Form

#Region "LOADING/INTITIAL DATA ENTRY STAFF"

    ''' <summary>
    ''' The order matters here: ClearControlsOnForm(True) empties every combo list, the subject list
    ''' and the tree before the Get routines refill them, so loading the form again does not add
    ''' duplicate items. Any error jumps to ERRORHANDLER, which reports through
    ''' General.GeneralError.
    ''' </summary>
    Private Sub AddStaffDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.SystemFont
        General.ChangeFontName(Me, My.Settings.SystemFont) 'use this sub becuase it usesthe recuvise method of changing the controls font
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme 'set backcolor for form
        Dim readerstudent As SqlDataReader
        Dim CLEARALL As Boolean = True
        On Error GoTo ERRORHANDLER
        ' The delete menu handler is attached here in code because mnuDelete_Click has no Handles
        ' clause in this file.
        AddHandler mnuDelete.Click, AddressOf mnuDelete_Click
        ' The subject list stays disabled until other code enables it.
        clbSubjects.Enabled = False
        IntialTree = True
        cboDepartment.Items.Clear()
        ClearDataGridViewContent()
        ClearControlsOnForm(CLEARALL)
        ' Runs before the lookups, so the ID box and General.CurrentStaffID are set even if a
        ' later lookup fails.
        GetStaffID()
        GetClass()
        GetDepartment()
        GetOtherStaffInfo()
        GetSubjects()
        Exit Sub
ERRORHANDLER:
        General.GeneralError("AddStaff_Load.FillFormWithData", Err.GetException)
        On Error Resume Next
        If Not readerstudent Is Nothing Then
            readerstudent.Close()
            readerstudent = Nothing
        End If
    End Sub
    Private Sub GetStaffID()
        Dim myReader As System.Data.SqlClient.SqlDataReader
        Dim strSQL As String
        ' Every row is read. If there are several, the last auto_ID wins. If there are none, the
        ' text box and General.CurrentStaffID keep their old values.
        strSQL = "SELECT auto_ID FROM auto_staff_ID"
        myReader = General.CreateReader(strSQL)
        While myReader.Read
            txtStaff_ID.Text = CInt(myReader("auto_ID"))
            ' CurrentStaffID is parsed back from the text box, so both always hold the same number
            ' after each row.
            General.CurrentStaffID = CInt(txtStaff_ID.Text) 'pass the what will be ID to the General sub
        End While
        myReader.Close()
        myReader = Nothing
    End Sub
    Private Sub GetDepartment()
        Dim readerdepartment As SqlDataReader
        Dim strSQL As String

        ' Sorted by name, so the combo lists departments alphabetically. Each ListItemData pairs
        ' the shown name with the department ID, which later code can read back from the selected
        ' item.
        strSQL = "SELECT id,deptname FROM department ORDER BY deptname asc"
        readerdepartment = General.CreateReader(strSQL)
        While readerdepartment.Read
            cboDepartment.Items.Add(New ListItemData(readerdepartment("deptname"), _
            CInt(readerdepartment("ID"))))
        End While
        readerdepartment.Close()
        readerdepartment = Nothing
    End Sub
    Private Sub GetSubjects()
        Dim SubjectsData As SqlDataReader
        Dim strSQL As String
        Dim strSubjectnamefromDB As String

        ' The list is cleared before the error handler is set, so a failure part way through
        ' leaves only the subjects already added.
        clbSubjects.Items.Clear()
        On Error GoTo ERRORHANDLER

        ' Subjects are added by name only, in the order the database returns them, so GetSubjectID
        ' is needed later to turn a checked name back into an ID.
        strSQL = "SELECT * from subject"
        SubjectsData = General.CreateReader(strSQL)
        While SubjectsData.Read
            strSubjectnamefromDB = SubjectsData("subjectname")
            clbSubjects.Items.Add(SubjectsData("subjectname"))
        End While

        SubjectsData.Close()
        SubjectsData = Nothing

        ' Half the box width means two columns fit side by side when the list is in multi-column
        ' mode.
        clbSubjects.ColumnWidth = CInt(clbSubjects.Width / 2)
        Exit Sub

ERRORHANDLER:
        General.GeneralError("GetSubject.AddStaff", Err.GetException)
        On Error Resume Next
        If Not SubjectsData Is Nothing Then
            SubjectsData.Close()
            SubjectsData = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns the SubjectID of the last row that matches the name. If nothing matches, or an error
    ''' is logged and emailed, it returns 0, the default of intSubjectID.
    ''' </summary>
    Private Function GetSubjectID(ByVal strSubjectName As String) As Integer
        Dim SubjectRDR As SqlDataReader
        Dim strSQL As String
        Dim intSubjectID As Integer
        Try
            ' The name goes through General.DBText before it is joined into the SQL text.
            strSQL = "SELECT SubjectID FROM subject WHERE SubjectName=" & General.DBText(strSubjectName)
            SubjectRDR = General.CreateReader(strSQL)

            While SubjectRDR.Read()
                intSubjectID = CInt(SubjectRDR("SubjectID").ToString)
            End While

            SubjectRDR.Close()
            SubjectRDR = Nothing

            Return intSubjectID
        Catch ex As Exception
            If Not SubjectRDR Is Nothing Then
                SubjectRDR.Close()
                SubjectRDR = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(errorMsg)
            Return intSubjectID
        End Try
    End Function
    Private Sub ClearDataGridViewContent()
        Try
            ' Rows are cleared only when some exist. Adding rows is then switched back on so the
            ' grid shows its new-row line again.
            If dgvSubjectTaught.RowCount > 0 Then
                dgvSubjectTaught.Rows.Clear()
                dgvSubjectTaught.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(errorMsg)
        End Try

    End Sub
#End Region '------------------- End Load region

#Region "VALIDATING COMBOBOXES"
    Private Sub cboSex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call ValidateComboBoxes("cboSex")
    End Sub

    Private Sub cboHouse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Despite its name, this handler checks the department combo box.
        Call ValidateComboBoxes("cboDepartment")
    End Sub
    Private Sub cboSex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ValidateComboBoxes("cboSex")
    End Sub
#End Region ' --------------------End of the Validating combo Boxes region

#Region "Date of birth lost focus "
    Private Sub dtpDOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If the date text parses to a day after today, an error icon is shown and focus is pulled
        ' back, so the user stays on the picker until it is fixed. Any valid date clears the icon.
        If CDate(Trim(dtpDOB.Text)) > Today Then
            DOBErrorProvider.SetError(dtpDOB, "Invalid date selection. Date of birth cannot be a date in the future")
            dtpDOB.Focus()
        Else
            DOBErrorProvider.Clear()
        End If
    End Sub
#End Region 'Lost focus on data of birth

#Region "Class Lost focus"
    Private Sub cboClass_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Call ValidateComboBoxes("cboClass")
    End Sub
#End Region ' --------------------End of the Class LostFocus region

#Region "OPEN PHOTO DIALOGUE SELECT STAFF PHOTO"

    'Finding and selecting a photo

    Private Sub btnOpenDialog_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Add Filters to the dialog box
        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg" '-----will select only bmp, gif and jpgs(pictures)
            ' FilterIndex counts filter pairs from 1: All Files is 1, Bitmaps 2, GIFs 3, JPEGs 4.
            ' So the dialog opens showing JPEG files.
            .FilterIndex = 4 ' Sets the inial file filter
        End With

        If ofdSelectPhoto.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The old image is disposed first. An image loaded with Image.FromFile keeps its file
            ' locked and holds memory until it is disposed.
            If picPhoto.Image IsNot Nothing Then picPhoto.Image.Dispose()
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName)
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            txtFilePath.Text = ofdSelectPhoto.FileName 'Save the filepath as text box Value to be saved to databse as text
        End If

    End Sub
#End Region '-----------------END OPEN DIALOG BOX FOR SELECT PHOTO


#Region "VALIDATING FORM DATA"
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message, moves focus and returns
    ''' False, so only one problem is reported per save. The yellow colour on the name boxes is
    ''' never reset here. Example: date of birth 1 May and employment date 1 May compare equal,
    ''' which is 0, so that check passes.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        'Validate staff Data
        If Trim(txtFirstname.Text) = "" Then
            MsgBox("Please supply a First Name", MsgBoxStyle.Exclamation, "ElneTec")
            txtFirstname.Focus()
            txtFirstname.BackColor = Color.Yellow
            Return False
        End If
        If Trim(txtLastName.Text) = "" Then
            MsgBox("Please supply a Last Name", MsgBoxStyle.Exclamation, "ElneTec")
            txtLastName.Focus()
            txtLastName.BackColor = Color.Yellow
            Return False
        End If

        If Date.Compare(dtpDOB.Value, dtpDOE.Value) > 0 Then
            MsgBox("Date of birt cannot be greater than date of admission", MsgBoxStyle.Exclamation, "ElneTec")
            dtpDOB.Focus()
            Return False
        End If

        If Trim(txtPhone.Text) = "" Then
            MsgBox("Please supply phone number", MsgBoxStyle.Exclamation, "ElneTec")
            txtPhone.Focus()
            Return False
        End If

        If cboSex.SelectedIndex = -1 Then
            MsgBox("Select Sex", MsgBoxStyle.Exclamation, "ElneTec")
            cboSex.Focus()
            Return False
        End If

        If cboMaritalStatus.SelectedIndex = -1 Then
            MsgBox("Select Marital Status", MsgBoxStyle.Exclamation, "ElneTec")
            cboMaritalStatus.Focus()
            Return False
        End If
        If cboDepartment.SelectedIndex = -1 Then
            MsgBox("Select Department", MsgBoxStyle.Exclamation, "ElneTec")
            cboDepartment.Focus()
            Return False
        End If

        ' Email is optional. It is checked with General.IsValidEmail only when something other
        ' than spaces was typed.
        If Trim(txtEmail.Text) <> "" Then
            If Not General.IsValidEmail(txtEmail.Text) Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                txtEmail.Focus()
                Return False
            End If
        End If

        Return True
    End Function
#End Region 'Validate StaffForm data

#Region "VALIDATE COMBOBOXES"
    ''' <summary>
    ''' whichControl is an Object compared to a string, so the comparison is late-bound and
    ''' case-insensitive under Option Compare Text. Names other than cboSex and cboDepartment, such
    ''' as cboClass, fall through and return True.
    ''' </summary>
    Private Function ValidateComboBoxes(ByVal whichControl As Object) As Boolean
        'Test for Valid Combo Box Items. Lost Focus of Combo Box
        'pass combo box name to parameter "whichControl"
        Dim intFind As Integer


        If whichControl = "cboSex" Then
            ' After Trim, "male" or " FEMALE " is accepted because of Option Compare Text.
            ' Anything else, including an empty box, shows the error and returns False.
            If Trim(cboSex.Text) <> "Male" Then
                If Trim(cboSex.Text) <> "Female" Then
                    SexErrorProvider.SetError(cboSex, "Invalid sex selection. Select either 'F' or 'M'")
                    Return False
                Else
                    SexErrorProvider.Clear()
                End If
            Else
                SexErrorProvider.Clear()
            End If
        End If

        If whichControl = "cboDepartment" Then
            ' An empty department box skips the check and returns True, leaving any earlier error
            ' icon in place.
            If cboDepartment.Text <> "" Then
                ' Array.BinarySearch needs cboDepartmentTextArray sorted with the same comparer,
                ' and it returns a negative number when the text is not found. It uses the
                ' framework comparer, so Option Compare Text does not make it case-insensitive.
                intFind = Array.BinarySearch(cboDepartmentTextArray, cboDepartment.Text)
                If intFind < 0 Then
                    HouseErrorProvider.SetError(cboDepartment, "Invalid Department selection.")
                    Return False
                Else
                    HouseErrorProvider.Clear()
                End If
            Else
            End If
        Else

        End If

        Return True
    End Function
#End Region 'Validate ComboBoxes

#Region "CLEARING THE FORM CONTENTS"
    Private Sub GetStaffClassSubject(ByVal staffID As Integer)
        Dim strSQL As String
        Dim classReader As SqlDataReader
        Try
            ' The staff ID is turned into a string and passed through General.DBText before it is
            ' joined into the query.
            strSQL = "SELECT * FROM vwStaffSubject WHERE StaffID=" & General.DBText(CStr(staffID))
            classReader = General.CreateReader(strSQL)
            While classReader.Read
                Dim classRow As New DataGridViewRow()
                ' CreateCells builds the cells from the grid's own columns, so the grid needs at
                ' least four columns for the four cell indexes below.
                classRow.CreateCells(dgvSubjectTaught)
                With classRow
                    .Cells(0).Value = classReader.Item("ClassName").ToString
                    .Cells(1).Value = classReader.Item("SubjectName").ToString
                    .Cells(2).Value = classReader.Item("Subject").ToString
                    .Cells(3).Value = classReader.Item("Form").ToString
                End With
                dgvSubjectTaught.Rows.Add(classRow)
            End While
            classReader.Close()
            classReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(errorMsg)
            If Not classReader Is Nothing Then
                classReader.Close()
                classReader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' cleartype False resets only the values the user entered and keeps the loaded lists for the
    ''' next entry. True also empties the lists and the class/subject tree, so the lookups must be
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub ClearControlsOnForm(ByVal cleartype As Boolean)
        txtFirstname.Text = ""
        txtMiddleName.Text = ""
        txtLastName.Text = ""
        dtpDOB.Value = Today()
        dtpDOE.Value = Today()
        txtPostalAddress.Text = ""
        txtResidentialAddress.Text = ""
        ' The department text is blanked and its index is also set to -1 below, so both a typed
        ' and a chosen value are removed.
        cboDepartment.Text = ""
        txtPhone.Text = ""
        txtPosition.Text = ""
        txtSalary.Text = ""
        txtEmail.Text = ""
        rtbQualification.Text = ""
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
#End Region ' ---------------END CLEAR REGION

#Region "GETTING CLASS SUBJECTS"
    Private Sub GetClass()
        Dim readerClass As SqlDataReader
        Dim strSQL As String

        On Error GoTo ERRORHANDLER

        ' Only classes flagged ISSHOW = 'Yes' are offered, sorted by name, each paired with its
        ' ClassID.
        strSQL = "SELECT ClassID,ClassName FROM Class WHERE ISSHOW='Yes' ORDER BY classname asc"
        readerClass = General.CreateReader(strSQL)

        While readerClass.Read
            cboClass.Items.Add(New ListItemData(readerClass("classname"), CInt(readerClass("ClassID"))))
        End While

        readerClass.Close()
        readerClass = Nothing
        Exit Sub

ERRORHANDLER:
        General.GeneralError("GetClass.AddStaff", Err.GetException)
        On Error Resume Next
        If Not readerClass Is Nothing Then
            readerClass.Close()
            readerClass = Nothing
        End If
    End Sub
#End Region

#Region "CLICK ON SAVE/UPDATE/DELETE BUTTONS"

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click

        Dim SAVERESULT As Boolean
        ' False keeps the department, class and subject lists loaded after a save, so they are not
        ' read from the database again.
        Dim CLEARALL As Boolean = False

        If Not ValidateFormData() Then Exit Sub 'Validate Data and get a true result to save data 
        SAVERESULT = SaveFormData()
        If SAVERESULT = False Then Exit Sub

        MsgBox("Staff Information added", MsgBoxStyle.OkOnly, "ElneTec")
        ClearDataGridViewContent()
        ClearControlsOnForm(CLEARALL)
        ' The ID is read again after clearing, so the box and General.CurrentStaffID show whatever
        ' auto_staff_ID now holds for the next staff member.
        GetStaffID()
    End Sub
#End Region

End Class
