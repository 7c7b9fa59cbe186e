' Loads the staff editing form, fills its lookup lists from the database, finds staff records by
' ID, by name or by department into the lsbStaff list, and validates and saves edits. On load the
' form is cleared, the auto_ID value is read into txtStaff_ID and General.CurrentStaffID, and then
' classes, departments, other info and subjects are loaded in that order. UpdateFormData writes
' the staff row, the matching UserName full name, the staffotherinfo row and the subject links
' between TransactionBegin and TransactionCommit, and calls TransactionRollback on any exception.
' Option Compare Text makes every = and <> string comparison in this file case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class EditStaffInfo

#Region "Events"
    ''' <summary>
    ''' Clears both department combos, the subject grid and the other controls before loading, so
    ''' each load starts from empty lists. Any runtime error in this method, or in a called method
    ''' that has no handler of its own such as GetDepartment, jumps to ErrorHandler.
    ''' </summary>
    Private Sub EditStaffInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        Dim LoadCombo As Boolean = True
        Dim strSQL As String
        Dim dtrStafff As SqlDataReader
        On Error GoTo ErrorHandler
        ToolStrip1.Enabled = False
        AddHandler mnuDelete.Click, AddressOf mnuDelete_Click
        clbSubjects.Enabled = False
        IntialTree = True
        cboDepartment.Items.Clear()
        cboSelectDepartment.Items.Clear()
        ClearDataGridViewContent()
        ClearControlsOnForm(LoadCombo)
        strSQL = "SELECT auto_ID FROM auto_staff_ID"
        dtrStafff = General.CreateReader(strSQL)
        ' Each row overwrites the previous one, so the last auto_ID read wins. If the table is
        ' empty, txtStaff_ID keeps whatever ClearControlsOnForm left in it and CurrentStaffID is
        ' not changed.
        Do While dtrStafff.Read
            txtStaff_ID.Text = CInt(dtrStafff.Item("auto_ID"))
            General.CurrentStaffID = CInt(txtStaff_ID.Text)
        Loop
        dtrStafff.Close()
        dtrStafff = Nothing
        GetClass()
        GetDepartment()
        GetOtherStaffInfo()
        GetSubjects()
        Exit Sub

' Resume Next stops a failing Close from raising again inside the handler. dtrStafff is still
' Nothing when the error happened before CreateReader returned, so the check skips Close.
ErrorHandler:
        GeneralError("AddStaff_Load.FillFormWithData", Err.GetException)
        On Error Resume Next
        If Not dtrStafff Is Nothing Then
            dtrStafff.Close()
            dtrStafff = Nothing
        End If
    End Sub

#End Region

#Region "Method"
    Private Sub btnSearchName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStaff("StaffName")

    End Sub
    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStaff("StaffID")
    End Sub
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStaff("StaffID")
            Exit Sub
        End If
    End Sub
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStaff("StaffName")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Adds a 26-pixel image column showing the delete icon to the subject grid. Errors are logged
    ''' and emailed but not rethrown, so the form carries on without the column.
    ''' </summary>
    Private Sub GetIcons()
        Try
            Dim imgc As New DataGridViewImageColumn
            imgc.ImageLayout = DataGridViewImageCellLayout.Normal
            imgc.Image = My.Resources.delete_on
            imgc.Width = 26
            dgvSubjectTaught.Columns.Add(imgc)

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim NL As String = ControlChars.NewLine
            Dim strErrorMessage As String
            strErrorMessage = ex.Message & NL & ex.StackTrace & NL & "Error"
            SendEmail(strErrorMessage)

        End Try
    End Sub
    ''' <summary>
    ''' Each department is added to both combos as a ListItemData holding the name and the integer
    ''' ID; for example, the row (3, "Science") gives "Science" with 3 in each list. There is no
    ''' handler here, so an exception goes up to the caller.
    ''' </summary>
    Private Sub GetDepartment()
        Dim strSQL As String
        Dim dtrDepartments As SqlDataReader
        strSQL = "SELECT id,deptname FROM department ORDER BY deptname asc"
        dtrDepartments = General.CreateReader(strSQL)
        Do While dtrDepartments.Read
            cboDepartment.Items.Add(New ListItemData(dtrDepartments.Item("deptname"), CInt(dtrDepartments.Item("ID"))))
            cboSelectDepartment.Items.Add(New ListItemData(dtrDepartments.Item("deptname"), CInt(dtrDepartments.Item("ID"))))
        Loop
        dtrDepartments.Close()
        dtrDepartments = Nothing
    End Sub
    ''' <summary>
    ''' The checklist is cleared first so a repeated call does not duplicate subjects.
    ''' </summary>
    Private Sub GetSubjects()
        clbSubjects.Items.Clear()
        Dim strSQL As String
        Dim dtrSubject As SqlDataReader
        On Error GoTo ErrorHandler
        strSQL = "SELECT * from subject"
        dtrSubject = General.CreateReader(strSQL)
        Do While dtrSubject.Read
            clbSubjects.Items.Add(dtrSubject.Item("subjectname"))
        Loop
        dtrSubject.Close()
        dtrSubject = Nothing
        ' Width / 2 is floating-point division converted back to Integer with banker's rounding,
        ' so a width of 301 gives 150.5, which becomes 150. ColumnWidth only takes effect when
        ' MultiColumn is set.
        clbSubjects.ColumnWidth = clbSubjects.Width / 2
        Exit Sub

ErrorHandler:
        General.GeneralError("GetSubject.AddStaff", Err.GetException())
        On Error Resume Next
        If Not dtrSubject Is Nothing Then
            dtrSubject.Close()
            dtrSubject = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns the SubjectID of the last row whose name matches, or 0 when no row matches or the
    ''' query fails. The ToString value is converted back to Integer when it is assigned.
    ''' </summary>
    Private Function GetSubjectID(ByVal strSubjectName As String) As Integer
        Dim dtrSubject As SqlDataReader = Nothing
        Dim intSubjectID As Integer
        Try
            Dim strSQL As String
            strSQL = "SELECT SubjectID FROM subject WHERE SubjectName=" & DBText(strSubjectName)
            dtrSubject = General.CreateReader(strSQL)
            Do While dtrSubject.Read
                intSubjectID = dtrSubject.Item("SubjectID").ToString
            Loop
            dtrSubject.Close()
            dtrSubject = Nothing
            Return intSubjectID
        Catch ex As Exception
            If Not dtrSubject Is Nothing Then
                dtrSubject.Close()
                dtrSubject = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim NL As String = ControlChars.NewLine
            Dim strErrorMessage As String
            strErrorMessage = ex.Message & NL & ex.StackTrace & NL & "Error"
            SendEmail(strErrorMessage)
            Return intSubjectID
        End Try
    End Function
    ''' <summary>
    ''' Only acts when the grid has rows. Setting AllowUserToAddRows back to True makes the grid
    ''' show its blank entry row again after the clear.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            If Me.dgvSubjectTaught.RowCount > 0 Then
                Me.dgvSubjectTaught.Rows.Clear()
                Me.dgvSubjectTaught.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim NL As String = ControlChars.NewLine
            Dim strErrorMessage As String
            strErrorMessage = ex.Message & NL & ex.StackTrace & NL & "Error"
            SendEmail(strErrorMessage)
        End Try

    End Sub
    ''' <summary>
    ''' These handlers have no Handles clause, so they run only if attached elsewhere with
    ''' AddHandler.
    ''' </summary>
    Private Sub cboSex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ValidateComboBoxes("cboSex")
    End Sub
    Private Sub cboHouse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ValidateComboBoxes("cboDepartment")
    End Sub
    Private Sub cboSex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValidateComboBoxes("cboSex")
    End Sub
    Private Sub dtpDOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Today has no time part, so choosing today's date passes and only a later day sets the
        ' error. On failure, focus is kept on the picker and the method exits before the error is
        ' cleared.
        If CDate(Trim(dtpDOB.Text)) > Today() Then
            Me.DOBErrorProvider.SetError(dtpDOB, "Invalid date selection. Date of birth cannot be a date in the future")
            dtpDOB.Focus()
            Exit Sub
        End If
        DOBErrorProvider.Clear()
    End Sub
    Private Sub cboClass_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ValidateComboBoxes("cboClass")
    End Sub
    ''' <summary>
    ''' FilterIndex is 1-based, so 4 preselects the fourth filter pair, JPEGs.
    ''' </summary>
    Private Sub btnOpenDialog_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|" & "GIFs|*.gif|JPEGs|*.jpg"
            .FilterIndex = 4
        End With
        If ofdSelectPhoto.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The previous image is disposed only after the new one is in place. Image.FromFile
            ' holds its source file open until the image is disposed, so this also releases the
            ' old file.
            Dim oldImage As Image = picPhoto.Image
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            ' This path is what UpdateFormData saves into the staff image column.
            txtFilePath.Text = ofdSelectPhoto.FileName
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, which gets a message and focus; the name
    ''' boxes are also turned yellow. Trim makes text that is only spaces count as blank.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(txtFirstname.Text) = "" Then
            MsgBox("Please supply a First Name", vbExclamation, "ElneTec")
            txtFirstname.Focus()
            txtFirstname.BackColor = Color.Yellow
            Return False
        ElseIf Trim(txtLastName.Text) = "" Then
            MsgBox("Please supply a Last Name", vbExclamation, "ElneTec")
            txtLastName.Focus()
            txtLastName.BackColor = Color.Yellow
            Return False
        ElseIf (dtpDOB.Value > dtpDOE.Value) Then
            MsgBox("Date of birt cannot be greater than date of admission", vbExclamation, "ElneTec")
            dtpDOB.Focus()
            Return False
        ElseIf Trim(txtPhone.Text) = "" Then
            MsgBox("Please supply phone number", vbExclamation, "ElneTec")
            txtPhone.Focus()
            Return False
        ElseIf (cboSex.SelectedIndex = -1) Then
            MsgBox("Select Gender", vbExclamation, "ElneTec")
            cboSex.Focus()
            Return False
        ElseIf (cboMaritalStatus.SelectedIndex = -1) Then
            MsgBox("Select Marital Status", vbExclamation, "ElneTec")
            cboMaritalStatus.Focus()
            Return False
        ElseIf (cboDepartment.SelectedIndex = -1) Then
            MsgBox("Select Department", vbExclamation, "ElneTec")
            cboDepartment.Focus()
            Return False
        ElseIf (dtpDOB.Value > dtpDOE.Value) Then
            MsgBox("Date of birth cannot be greater than date of admission", vbExclamation, "ElneTec")
            dtpDOB.Focus()
            Return False
        End If
        ' Email is optional, so it is checked only when something is typed.
        If Trim(txtEmail.Text) <> "" Then
            If General.IsValidEmail(txtEmail.Text) = False Then
                MsgBox("Please supply a valid email address", vbExclamation, "ElneTec")
                txtEmail.Focus()
                Return False
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' whichControl is compared as a string, so only "cboSex" and "cboDepartment" trigger a check;
    ''' any other value returns True.
    ''' </summary>
    Private Function ValidateComboBoxes(ByVal whichControl As Object) As Boolean
        Dim intPosition As Integer
        If whichControl = "cboSex" Then
            ' Tracing the cases: "Female" clears the error, and "Male" skips both branches and
            ' returns True. Any other text sets the error and returns False; because of Option
            ' Compare Text, "male" is accepted as well.
            If Trim(cboSex.Text) <> "Male" Then
                If Trim(cboSex.Text) <> "Female" Then
                    Me.SexErrorProvider.SetError(Me.cboSex, "Invalid sex selection. Select either 'F' or 'M'")
                    Return False
                Else
                    SexErrorProvider.Clear()
                End If
            End If
        End If
        If whichControl = "cboDepartment" Then
            ' Empty department text is accepted without a search. Array.BinarySearch returns a
            ' negative number when the text is not found. It only gives a correct answer if
            ' cboDepartmentTextArray is sorted in the order of the default comparer.
            If cboDepartment.Text <> "" Then
                intPosition = Array.BinarySearch(cboDepartmentTextArray, Me.cboDepartment.Text)
                If intPosition >= 0 Then
                    HouseErrorProvider.Clear()
                Else
                    Me.HouseErrorProvider.SetError(Me.cboDepartment, "Invalid Department selection.")
                    Return False
                End If
            End If
        End If

        Return True
    End Function
    Private Function UpdateFormData() As Boolean
        Try
            Dim strSQL As String
            ' The wait cursor is reset on both the success path and the error path.
            Cursor = Cursors.WaitCursor
            TransactionBegin()
            ' Sex and marital status are stored as the combos' selected indexes, not as their
            ' text. The WHERE clause uses the ID shown in txtStaff_ID.
            strSQL = "UPDATE staff SET firstname = " & DBText(txtFirstname.Text) & _
                                    ",middlename = " & DBText(txtMiddleName.Text) & _
                                    ",lastname = " & DBText(txtLastName.Text) & _
                                    ",datebirth = " & DBDate(dtpDOB.Value) & _
                                    ",dateemployed = " & DBDate(dtpDOE.Value) & _
                                    ",sex = " & DBNum(cboSex.SelectedIndex) & _
                                    ",department = " & DBCombo(cboDepartment) & _
                                    ",physicaladdress = " & DBText(txtResidentialAddress.Text) & _
                                    ",postaladdress = " & DBText(txtPostalAddress.Text) & _
                                    ",image = " & DBText(txtFilePath.Text) & _
                                    ",salary = " & DBText(txtSalary.Text) & _
                                    ",email = " & DBText(txtEmail.Text) & _
                                    ",position = " & DBText(txtPosition.Text) & _
                                    ",phone = " & DBText(txtPhone.Text) & _
                                    ",isshow = " & DBText(cboActive.Text) & _
                                    ",qualifications = " & DBText(rtbQualification.Text) & _
                                    ",MaritalStatus = " & DBNum(CStr(cboMaritalStatus.SelectedIndex)) & _
                                    " WHERE StaffID =" & DBText(txtStaff_ID.Text)
            ExecuteSQL(strSQL)

            Dim strFullName As String

            ' The three parts are always joined with single spaces, so an empty middle name gives
            ' a double space; for example, "Ann", "" and "Lee" become "Ann  Lee".
            strFullName = txtFirstname.Text & " " & txtMiddleName.Text & " " & txtLastName.Text
            strSQL = "UPDATE UserName SET FullName= " & DBText(strFullName) & " WHERE Staff_StudentID=" & DBText(txtStaff_ID.Text)
            ExecuteSQL(strSQL)
            '' Reopen and insert the staff other info
            Dim dtrOther As SqlDataReader
            Dim intCountStaffOtherInfo As Integer

            ' The row count decides between inserting and updating, so each staff ID ends up with
            ' one staffotherinfo row written through this path.
            strSQL = "SELECT count(*) noofstudentid FROM staffotherinfo where StaffID=" & DBText(txtStaff_ID.Text)
            dtrOther = CreateReader(strSQL)
            Do While dtrOther.Read
                intCountStaffOtherInfo = dtrOther.Item("noofstudentid")
            Loop
            dtrOther.Close()
            dtrOther = Nothing
            ' A count of 0 inserts a new row holding all ten specify/otherinfo pairs and the staff
            ' ID. Any other count updates the existing rows in place.
            If intCountStaffOtherInfo = 0 Then
                strSQL = "INSERT INTO staffotherinfo (specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,specify6,otherinfo6,specify7,otherinfo7,specify8,otherinfo8,specify9,otherinfo9,specify10,otherinfo10,StaffID) VALUES (" & _
                         DBCombo(cboSpecify1) & _
                         "," & DBText(txtSpecify1.Text) & _
                         "," & DBCombo(cboSpecify2) & _
                         "," & DBText(txtSpecify2.Text) & _
                         "," & DBCombo(cboSpecify3) & _
                         "," & DBText(txtSpecify3.Text) & _
                         "," & DBCombo(cboSpecify4) & _
                         "," & DBText(txtSpecify4.Text) & _
                         "," & DBCombo(cboSpecify5) & _
                         "," & DBText(txtSpecify5.Text) & _
                         "," & DBCombo(cboSpecify6) & _
                         "," & DBText(txtSpecify6.Text) & _
                         "," & DBCombo(cboSpecify7) & _
                         "," & DBText(txtSpecify7.Text) & _
                         "," & DBCombo(cboSpecify8) & _
                         "," & DBText(txtSpecify8.Text) & _
                         "," & DBCombo(cboSpecify9) & _
                         "," & DBText(txtSpecify9.Text) & _
                         "," & DBCombo(cboSpecify10) & _
                         "," & DBText(txtSpecify10.Text) & _
                         "," & DBText(txtStaff_ID.Text) & _
                         ")"
                ExecuteSQLReturn(strSQL)
            Else
                'Update other info
                strSQL = "UPDATE staffotherinfo SET specify1 = " & DBCombo(cboSpecify1) & _
                        ",otherinfo1 = " & DBText(txtSpecify1.Text) & _
                        ",specify2 = " & DBCombo(cboSpecify2) & _
                        ",otherinfo2 = " & DBText(txtSpecify2.Text) & _
                        ",specify3 = " & DBCombo(cboSpecify3) & _
                        ",otherinfo3 = " & DBText(txtSpecify3.Text) & _
                        ",specify4 = " & DBCombo(cboSpecify4) & _
                        ",otherinfo4 = " & DBText(txtSpecify4.Text) & _
                        ",specify5 = " & DBCombo(cboSpecify5) & _
                        ",otherinfo5 = " & DBText(txtSpecify5.Text) & _
                        ",specify6 = " & DBCombo(cboSpecify6) & _
                        ",otherinfo6 = " & DBText(txtSpecify6.Text) & _
                        ",specify7 = " & DBCombo(cboSpecify7) & _
                        ",otherinfo7 = " & DBText(txtSpecify7.Text) & _
                        ",specify8 = " & DBCombo(cboSpecify8) & _
                        ",otherinfo8 = " & DBText(txtSpecify8.Text) & _
                        ",specify9 = " & DBCombo(cboSpecify9) & _
                        ",otherinfo9 = " & DBText(txtSpecify9.Text) & _
                        ",specify10 = " & DBCombo(cboSpecify10) & _
                        ",otherinfo10 = " & DBText(txtSpecify10.Text) & _
                        " WHERE StaffID =" & DBText(txtStaff_ID.Text)

                ExecuteSQL(strSQL)
            End If

            ' The old subject links are deleted before the current ones are inserted, so subjects
            ' removed on the form do not remain. Both steps run inside the same transaction as the
            ' staff update.
            DeleteStaffSubject()
            InsertStaffClassSubject()

            TransactionCommit()
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim NL As String = ControlChars.NewLine
            Dim strErrorMessage As String
            strErrorMessage = ex.Message & NL & ex.StackTrace & NL & "Error"
            SendEmail(strErrorMessage)
            Return False
        End Try

    End Function
    Private Sub cboSelectDepartment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectDepartment.SelectedIndexChanged
        ' The value returned by DBCombo for the selected department is converted with CInt and
        ' used as the department ID filter.
        GetStaffInDepartment(CInt(DBCombo(cboSelectDepartment)))
    End Sub
    Private Sub DeleteStaffSubject()
        Dim strSQL As String
        strSQL = "DELETE FROM StaffSubject where staffID =" & DBText(txtStaff_ID.Text)
        General.ExecuteSQL(strSQL)
    End Sub
    ''' <summary>
    ''' Fills the list with one entry per staff member in the department, ordered by last name. Each
    ''' entry has the ID as its text and "Last   First" as a subitem, with three spaces between; for
    ''' example, "Lee   Ann". A null name cannot be converted to String, so it raises an error and
    ''' goes to ErrorHandler.
    ''' </summary>
    Private Sub GetStaffInDepartment(ByVal DeptID As Integer)
        lsbStaff.Items.Clear()
        Dim strSQL As String
        Dim strStaffName As String
        Dim strStaffID As String
        Dim dtrStudent As SqlDataReader
        Dim strFirstName As String
        Dim strLastName As String
        On Error GoTo ErrorHandler
        strSQL = "SELECT firstname,lastname,staffID FROM staff WHERE department=" & DBNum(DeptID) & " ORDER BY lastname asc"
        dtrStudent = CreateReader(strSQL)
        Do While dtrStudent.Read
            strStaffID = dtrStudent.Item("staffID")
            strFirstName = dtrStudent.Item("firstname")
            strLastName = dtrStudent.Item("lastname")
            strStaffName = strLastName & "   " & strFirstName
            With lsbStaff.Items.Add(strStaffID)
                .SubItems.Add(strStaffName)
            End With
        Loop
        dtrStudent.Close()
        dtrStudent = Nothing
        Exit Sub

ErrorHandler:
        GeneralError("Get Student in Class.EditStudentInfo", Err.GetException)
        On Error Resume Next
        If Not dtrStudent Is Nothing Then
            dtrStudent.Close()
            dtrStudent = Nothing
        End If
    End Sub
    ''' <summary>
    ''' The list is cleared first, so it stays empty when the search fails or finds nothing.
    ''' </summary>
    Private Sub GetStaff(ByVal StaffType As String)
        lsbStaff.Items.Clear()
        Dim dtrstaff As SqlDataReader = Nothing
        Try
            Dim strSQL As String
            strSQL = "SELECT StaffID,firstname,middlename,lastname FROM Staff WHERE StaffID=" & DBText(rtbIndexNo.Text)
            ' "StaffID" searches by the ID box. Any other value searches by name: both boxes
            ' filled uses both LIKE conditions, and only the first-name box filled uses FirstName.
            ' Every other case uses LastName, including both boxes empty. LIKE matches the typed
            ' text as a pattern, so a first name of "Jo%" finds every name that starts with Jo.
            If StaffType = "StaffID" Then
                strSQL = "SELECT StaffID,firstname,middlename,lastname FROM Staff WHERE StaffID=" & DBText(Me.rtbIndexNo.Text)
            Else
                If Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text <> "" Then
                    strSQL = "SELECT StaffID,FirstName,LastName,middlename FROM Staff WHERE FirstName like " & DBText(Me.rtbFirstName.Text) & " AND LastName like " & DBText(Me.rtbLastName.Text) & "ORDER BY StaffID"
                ElseIf Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text = "" Then
                    strSQL = "SELECT StaffID,firstname,middlename,lastname FROM Staff WHERE FirstName like " & DBText(Me.rtbFirstName.Text) & " ORDER BY StaffID"
                Else
                    strSQL = "SELECT StaffID,firstname,middlename,lastname FROM Staff WHERE LastName like " & DBText(Me.rtbLastName.Text) & " ORDER BY StaffID"
                End If
            End If
            dtrstaff = CreateReader(strSQL)
            Do While dtrstaff.Read
                ' ToString turns a null value into an empty string, so a missing name does not
                ' raise an error here.
                With lsbStaff.Items.Add(dtrstaff.Item("StaffID").ToString)
                    .SubItems.Add(dtrstaff.Item("FirstName").ToString & " " & dtrstaff.Item("LastName").ToString)
                End With
            Loop
            ' HasRows still reports whether the result had any rows after Read has consumed them
            ' all, so the message appears only for an empty result.
            If dtrstaff.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            dtrstaff.Close()
            dtrstaff = Nothing
            Exit Sub
        Catch ex As Exception
            ' Errors are logged and emailed rather than shown to the user. The reader is closed
            ' here because the Exit Sub above is never reached when an error occurs.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim NL As String = ControlChars.NewLine
            Dim strErrorMessage As String
            strErrorMessage = ex.Message & NL & ex.StackTrace & NL & "Error"
            SendEmail(strErrorMessage)
            If Not dtrstaff Is Nothing Then
                dtrstaff.Close()
                dtrstaff = Nothing
            End If
        End Try
    End Sub

#End Region

End Class
