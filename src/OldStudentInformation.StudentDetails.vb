Option Compare Text

Imports System.Data.SqlClient

Partial Public Class OldStudentInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one past student into the form in a fixed order. It clears the form, reads the
    ''' oldstudents row for stud_ID into the controls, then shows the photo, and only then fills the
    ''' father, mother, guardian, other-info and subject sections. Those later lookups key on
    ''' txtParentID and txtStudent_ID, which are only set inside the read loop, so they must run
    ''' after it. Any exception, including one from those helpers (which have no Try of their own),
    ''' is logged, emailed, shown in a message box, and the reader is closed.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID As String)
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Dim addImage As Boolean = False
        Dim img As Byte() = Nothing
        Try
            ' Passes False here, while the Load handler and tsbDelete_Click pass True.
            ClearControlsOnForm(addImage)
            ' If no row matches, the controls stay as cleared and the tool strip keeps its earlier
            ' enabled state. If several rows match, each overwrites the controls and the last row
            ' read wins.
            sql = "SELECT * FROM oldstudents WHERE student_id=" & DBText(stud_ID)
            reader = CreateReader(sql)
            While reader.Read()
                Me.ToolStrip1.Enabled = True
                Me.txtStudent_ID.Text = DBGetText(reader("student_id"))
                Me.txtFirstname.Text = DBGetText(reader("firstname"))
                Me.txtMiddlename.Text = DBGetText(reader("Middlenames"))
                Me.txtLastName.Text = DBGetText(reader("lastname"))
                ' In Visual Basic a String compared with Nothing is compared with "", and
                ' DBNull.ToString gives "". A null date therefore leaves the picker's current
                ' value in place instead of CDate failing on empty text.
                If reader("datebirth").ToString <> Nothing Then
                    Me.dtpDOB.Value = CDate(reader("datebirth").ToString())
                End If
                If reader("dateadmitted").ToString <> Nothing Then
                    Me.dtpDOA.Value = CDate(reader("dateadmitted").ToString())
                End If
                ' These SelectedValue assignments only find a match if GetOtherDetails has already
                ' filled the lookup lists, which the Load handler does before any record can be
                ' picked.
                Me.cboClass.SelectedValue = DBGetInteger(reader("class"))
                Me.cboProgramme.SelectedValue = DBGetInteger(reader("program"))
                Me.cboHouse.SelectedValue = DBGetInteger(reader("house"))
                Me.cboSex.SelectedValue = DBGetInteger(reader("sex"))
                Me.txtPostalAddress.Text = DBGetText(reader("postaladdress"))
                Me.txtResidentialAddress.Text = DBGetText(reader("physicaladdress"))
                Me.txtParentID.Text = DBGetText(reader("parentid"))
                If reader("datecommenced").ToString <> Nothing Then
                    Me.dtpDAC.Value = CDate(reader("datecommenced"))
                End If
                ' NumericUpDown.Value throws if the stored year count is outside the control's
                ' Minimum and Maximum. That throw lands in the Catch and skips every step after
                ' it, including the parent and subject lookups.
                Me.nudCourseDuration.Value = DBGetInteger(reader("noofyears"))
                Me.txtEmailAddress.Text = DBGetText(reader("EmailAddress"))
                Me.cboEducationLevel.SelectedValue = DBGetInteger(reader("educationLevel"))
                Me.txtPlaceOfBirth.Text = DBGetText(reader("PlaceOfBirth"))
                Me.cboNationality.SelectedValue = DBGetInteger(reader("Nationality"))
                Me.cboResidenceType.SelectedValue = DBGetInteger(reader("ResidenceType"))
                Me.cboStatus.SelectedValue = DBGetInteger(reader("Status"))
                Me.txtEmailAddress.Text = DBGetText(reader("EmailAddress"))
                ' IIf evaluates both branches and returns Object, which is converted to Byte() on
                ' assignment. A null image gives Nothing, so no photo is drawn, and only the last
                ' row's image is kept.
                img = IIf(reader("image") Is DBNull.Value, Nothing, reader("image"))
            End While
            ' The reader is closed before the helper lookups below open their own readers, so only
            ' one reader is open at a time.
            reader.Close()
            reader = Nothing
            If img IsNot Nothing Then
                ' The stream is left open, as Image.FromStream needs its source stream for as long
                ' as the image is in use.
                Dim photo As New System.IO.MemoryStream(img)
                Me.picPhoto.Image = System.Drawing.Image.FromStream(photo)
            End If
            ' Each parent lookup also writes stu_parentID from its own row back into txtParentID
            ' and txtOldParentID. The mother and guardian queries therefore use whatever value the
            ' previous lookup left there.
            GetFatherDetails()
            GetMotherDetails()
            GetGuardianDetails()
            GetOtherStudentInfo()
            ' The list is cleared here because GetSubjectStudentOffers only ever adds items.
            Me.lvwSubStudOffered.Items.Clear()
            GetSubjectStudentOffers()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_Renamed As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(error_Renamed)
            MsgBox("Student details could not be loaded completely: " & ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Lists the subjects for the ID currently in txtStudent_ID, so the caller must set that box
    ''' first. The counter writes the running count on each row: with three subjects the label ends
    ''' at 3. With none it keeps its previous text.
    ''' </summary>
    Private Sub GetSubjectStudentOffers()
        Dim sql As String
        Dim i As Integer = 1
        Dim reader As SqlDataReader
        sql = "SELECT subjectname FROM vwoldstudentsubject WHERE student_id=" & DBText(txtStudent_ID.Text)
        reader = CreateReader(sql)
        Dim subjectname As String
        While reader.Read
            subjectname = reader("subjectname").ToString
            Me.lvwSubStudOffered.Items.Add(subjectname)
            Me.lblNoSubjectOffered.Text = (i)
            i += 1
        End While
        reader.Close()
        reader = Nothing
    End Sub
    ''' <summary>
    ''' Fills the father fields from tblFather for the ID in txtParentID. There is no Try here, so
    ''' failures go to the caller's handler. If no row matches, the fields keep their values, which
    ''' are normally blank because changing txtStudent_ID runs ClearParentDetails.
    ''' </summary>
    Private Sub GetFatherDetails()
        Dim sql As String
        sql = "SELECT * FROM tblFather WHERE stu_parentID=" & DBText(txtParentID.Text)
        Dim reader As SqlDataReader
        reader = CreateReader(sql)
        While reader.Read
            ' The title goes through DBGetInteger to match the combo's value, while the text
            ' fields use ToString, which turns a DBNull into "".
            Me.cboFatherTitle.SelectedValue = DBGetInteger(reader("f_title"))
            Me.txtFatherFirstName.Text = reader("fatherfirstname").ToString
            Me.txtFatherLastName.Text = reader("fatherlastname").ToString
            Me.txtFatherOccupation.Text = reader("f_occupation").ToString
            Me.txtFatherReligion.Text = reader("f_religion").ToString
            Me.txtFatherEduLevel.Text = reader("f_education").ToString
            Me.txtFatherResidentialAddress.Text = reader("f_physicaladdress").ToString
            Me.txtFatherPostalAddress.Text = reader("f_postaladdress").ToString
            Me.txtFatherPhone.Text = reader("f_cellphone").ToString
            Me.txtFatherEmailAddress.Text = reader("f_emailaddress").ToString
            Me.txtParentID.Text = reader("stu_parentID").ToString
            Me.txtOldParentID.Text = reader("stu_parentID").ToString
        End While
        reader.Close()
        reader = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as GetFatherDetails, against tblMother. It runs after the father lookup, so it
    ''' uses the txtParentID value that lookup may have rewritten.
    ''' </summary>
    Private Sub GetMotherDetails()
        Dim sql As String
        sql = "SELECT * FROM tblMother WHERE stu_parentID=" & DBText(txtParentID.Text)
        Dim reader As SqlDataReader
        reader = CreateReader(sql)
        While reader.Read
            Me.cboMotherTitle.SelectedValue = DBGetInteger(reader("m_title"))
            Me.txtMotherFirstName.Text = reader("motherfirstname").ToString
            Me.txtMotherLastName.Text = reader("motherlastname").ToString
            Me.txtMotherOccupation.Text = reader("m_occupation").ToString
            Me.txtMotherReligion.Text = reader("m_religion").ToString
            Me.txtMotherEduLevel.Text = reader("m_education").ToString
            Me.txtMotherResidentialAddress.Text = reader("m_physicaladdress").ToString
            Me.txtMotherPostalAddress.Text = reader("m_postaladdress").ToString
            Me.txtMotherPhone.Text = reader("m_cellphone").ToString
            Me.txtMotherEmailAddress.Text = reader("m_emailaddress").ToString
            Me.txtParentID.Text = reader("stu_parentID").ToString
            Me.txtOldParentID.Text = reader("stu_parentID").ToString
        End While
        reader.Close()
        reader = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern again for tblGuardian, which also carries the relationship field. Its postal
    ''' address column is read as G_postaddress.
    ''' </summary>
    Private Sub GetGuardianDetails()
        Dim sql As String
        sql = "SELECT * FROM tblGuardian WHERE stu_parentID=" & DBText(txtParentID.Text)
        Dim reader As SqlDataReader
        reader = CreateReader(sql)
        While reader.Read
            Me.cboGuardianTitle.SelectedValue = DBGetInteger(reader("G_title"))
            Me.txtGuardianFirstName.Text = reader("G_firstname").ToString
            Me.txtGuardianLastName.Text = reader("G_lastname").ToString
            Me.txtGuardianOccupation.Text = reader("G_occupation").ToString
            Me.txtGuardianReligion.Text = reader("G_religion").ToString
            Me.txtGuardianEduLevel.Text = reader("G_education").ToString
            Me.txtGuardianResidentialAddress.Text = reader("G_physicaladdress").ToString
            Me.txtGuardianPostalAddress.Text = reader("G_postaddress").ToString
            Me.txtGuardianPhone.Text = reader("G_cellphone").ToString
            Me.txtGuardianEmailAddress.Text = reader("G_emailaddress").ToString
            Me.txtGuardianRelationToStudent.Text = reader("G_relationship").ToString
            Me.txtParentID.Text = reader("stu_parentID").ToString
            Me.txtOldParentID.Text = reader("stu_parentID").ToString
        End While
        reader.Close()
        reader = Nothing
    End Sub
    ''' <summary>
    ''' Matches each Specify code by position in the combo's own Items. IndexOf uses Equals, so a
    ''' stored 2 selects the item only if that item is the Integer 2. With no match the index is -1,
    ''' which leaves nothing selected. Only pairs 1 to 5 are read here.
    ''' </summary>
    Private Sub GetOtherStudentInfo()
        Dim sql As String
        sql = "SELECT * FROM studentotherinfo WHERE student_id=" & DBText(txtStudent_ID.Text)
        Dim reader As SqlDataReader
        reader = CreateReader(sql)
        While reader.Read
            Me.cboSpecify1.SelectedIndex = Me.cboSpecify1.Items.IndexOf(DBGetInteger(reader("Specify1")))
            Me.txtSpecify1.Text = reader("otherinfo1").ToString
            Me.cboSpecify2.SelectedIndex = Me.cboSpecify2.Items.IndexOf(DBGetInteger(reader("Specify2")))
            Me.txtSpecify2.Text = reader("otherinfo2").ToString
            Me.cboSpecify3.SelectedIndex = Me.cboSpecify3.Items.IndexOf(DBGetInteger(reader("Specify3")))
            Me.txtSpecify3.Text = reader("otherinfo3").ToString
            Me.cboSpecify4.SelectedIndex = Me.cboSpecify4.Items.IndexOf(DBGetInteger(reader("Specify4")))
            Me.txtSpecify4.Text = reader("otherinfo4").ToString
            Me.cboSpecify5.SelectedIndex = Me.cboSpecify5.Items.IndexOf(DBGetInteger(reader("Specify5")))
            Me.txtSpecify5.Text = reader("otherinfo5").ToString
        End While
        reader.Close()
        reader = Nothing
    End Sub

    ''' <summary>
    ''' Calls the same Populateform routine as the click and selection handlers below.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Populateform()
    End Sub

    ''' <summary>
    ''' Loads every selected item in turn, so with several items selected the last one stays on
    ''' screen. SelectedIndexChanged also fires when the selection is cleared, and the Count check
    ''' keeps that case from doing anything.
    ''' </summary>
    Private Sub Populateform()
        Dim item As ListViewItem
        Dim selectedListItems As ListView.SelectedListViewItemCollection = Me.lsbStudent.SelectedItems
        If selectedListItems.Count > 0 Then
            For Each item In selectedListItems
                ' Setting this box raises TextChanged, and so runs ClearParentDetails, but only
                ' when the ID actually differs from the current text.
                Me.txtStudent_ID.Text = item.Text
                GetStudentDetail(item.Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills lsbStudent from oldstudents. The "StudentID" mode matches rtbIndexNo; any other value
    ''' searches by name. Under Option Compare Text the mode test ignores case. Errors are logged
    ''' and emailed, with no message to the user.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Dim item As ListViewItem
        Me.lsbStudent.Items.Clear()
        Try
            sql = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents WHERE Student_id=" & DBText(Me.rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                sql = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents WHERE student_id=" & DBText(Me.rtbIndexNo.Text)
            Else

                ' With both names filled, both must match. With only the first name filled, it
                ' alone is used. Every other case, including both boxes empty, searches by last
                ' name alone.
                If Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text <> "" Then
                    ' This query lists the columns in a different order, which does no harm
                    ' because every read below is by column name.
                    sql = "SELECT student_id,FirstName,LastName,middlenames FROM Oldstudents WHERE FirstName like " & DBText(Me.rtbFirstName.Text) & " AND LastName like " & DBText(Me.rtbLastName.Text) & "ORDER BY student_id"
                ElseIf (Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text = "") Then
                    sql = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents WHERE FirstName like " & DBText(Me.rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    sql = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents WHERE LastName like " & DBText(Me.rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            reader = CreateReader(sql)
            While reader.Read
                ' The item text is the student ID and the single subitem is first plus last name.
                ' The middle name is selected but not shown.
                item = Me.lsbStudent.Items.Add(reader("student_id").ToString)
                item.SubItems.Add(reader("FirstName").ToString & " " & reader("LastName").ToString)
            End While
            ' HasRows still reports correctly after the read loop has finished, so the "No Records
            ' found" message appears exactly when the query matched nothing.
            If reader.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_Renamed As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"

            SendEmail(error_Renamed)
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form with False, the same argument GetStudentDetail uses.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearControlsOnForm(False)
    End Sub

    ''' <summary>
    ''' Copies one past student back into the current tables inside a transaction, reading the ID
    ''' from txtStudent_ID. Each old table is copied into its current counterpart, and the
    ''' assessment history goes from CAPastStudents into ContinuousAssessment. It returns True once
    ''' all four inserts have run. On any exception it rolls back, logs, emails and returns False,
    ''' which tsbMoveTo_Click uses to skip the delete.
    ''' </summary>
    Private Function MoveFormData() As Boolean
        Try
            Dim sql As String
            TransactionBegin()
            Cursor = Cursors.WaitCursor

            ' With no column list on either side, student must have the same number and order of
            ' columns as oldstudents. The same holds for the next two copies.
            sql = "INSERT student SELECT * FROM oldstudents WHERE (student_id =" & DBText(Me.txtStudent_ID.Text) & ")"
            General.ExecuteSQLReturn(sql)

            sql = "INSERT studentotherinfo SELECT * FROM oldstudentotherinfo WHERE (student_id =" & DBText(Me.txtStudent_ID.Text) & ")"
            General.ExecuteSQLReturn(sql)

            sql = "INSERT studentsubject SELECT * FROM oldstudentsubject WHERE (student_id =" & DBText(Me.txtStudent_ID.Text) & ")"
            General.ExecuteSQLReturn(sql)

            ' Names 29 columns on both sides in the same order, so only those are copied and any
            ' other ContinuousAssessment columns take their defaults.
            sql = "INSERT INTO ContinuousAssessment(cae1,cae2,cae3,cae4,cae_subtotal,classtest1,classtest2,classtest3,classtest_subtotal,project_homework1,project_homework2,project_homework3,project_homework4,pro_home_subtotal,Totalclassscore,totalclassscorepercentage,endoftermscore,endoftermscorepercentage,overalltotalpercentage,remark,class,subject,positions,term,academicyear,student_id,program,fullname,enteredby) SELECT cae1,cae2,cae3,cae4,cae_subtotal,classtest1,classtest2,classtest3,classtest_subtotal,project_homework1,project_homework2,project_homework3,project_homework4,pro_home_subtotal,Totalclassscore,totalclassscorepercentage,endoftermscore,endoftermscorepercentage,overalltotalpercentage,remark,class,subject,positions,term,academicyear,student_id,program,fullname,enteredby FROM CAPastStudents WHERE (student_id =" & DBText(Me.txtStudent_ID.Text) & ")"
            ExecuteSQLReturn(sql)

            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_Renamed As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(error_Renamed)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the student's rows from oldstudents, oldstudentotherinfo, oldstudentsubject and
    ''' CAPastStudents in one transaction, committing only after all four deletes. A failure rolls
    ''' back, logs and emails. Nothing is returned, so callers cannot tell whether the rows were
    ''' removed.
    ''' </summary>
    Private Sub DeleteRecordFormStudent()
        Try
            Dim sql As String
            TransactionBegin()

            Cursor = Cursors.WaitCursor
            sql = "DELETE FROM oldstudents where student_id =" & DBText(Me.txtStudent_ID.Text)
            ExecuteSQL(sql)
            sql = "DELETE FROM oldstudentotherinfo where student_id =" & DBText(Me.txtStudent_ID.Text)
            ExecuteSQL(sql)
            sql = "DELETE FROM oldstudentsubject where student_id =" & DBText(Me.txtStudent_ID.Text)
            ExecuteSQL(sql)

            sql = "DELETE FROM CAPastStudents where student_id =" & DBText(Me.txtStudent_ID.Text)
            ExecuteSQL(sql)
            Cursor = Cursors.Default
            TransactionCommit()
        Catch ex As Exception
            Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_Renamed As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(error_Renamed)
        End Try
    End Sub

    ''' <summary>
    ''' Both this handler and the SelectedIndexChanged one call Populateform, so a click that also
    ''' changes the selection loads the record twice.
    ''' </summary>
    Private Sub lsbStudent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Populateform()
    End Sub

    ''' <summary>
    ''' Enables the navigation buttons on every selection change, including one that clears the
    ''' selection.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Me.btnNext.Enabled = True
        Me.btnPrevious.Enabled = True
        Populateform()
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Enter in the index box runs the ID search. In the first-name box, Enter only moves focus on;
    ''' Enter in the last-name box runs the name search.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub tsbCummulative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' frmSelectYearTerm is a shared default instance, so the PastStudent, Tag and Text values set
    ''' here stay on it until the next caller changes them.
    ''' </summary>
    Private Sub mnuGraphClassReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphClassReport.Click
        frmSelectYearTerm.PastStudent = True
        frmSelectYearTerm.Tag = "Class Performance"
        frmSelectYearTerm.Text = "Show Class Performance Graph"
        frmSelectYearTerm.Show()
    End Sub

    Private Sub mnuGraphSubjectReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphSubjectReport.Click
        frmSelectSubjectTermYear.PastStudent = True
        frmSelectSubjectTermYear.Tag = "Subject Performance"
        frmSelectSubjectTermYear.Text = "Show Subject Performance Graph"
        frmSelectSubjectTermYear.Show()
    End Sub

    Private Sub tsbCummulativeRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCummulativeRec.Click
        frmSelectYearTerm.PastStudent = True
        frmSelectYearTerm.Tag = "Cummulative"
        frmSelectYearTerm.Text = "Find Cummulative Record"
        frmSelectYearTerm.Show()
    End Sub

    ''' <summary>
    ''' Text is not set here, so the selection form keeps whatever caption the previous caller gave
    ''' it.
    ''' </summary>
    Private Sub tsbTerminalReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbTerminalReports.Click
        frmSelectYearTerm.PastStudent = True
        frmSelectYearTerm.Tag = "Terminal Report"
        frmSelectYearTerm.Show()
    End Sub

    ''' <summary>
    ''' Only shows a confirmation message; nothing is written to the database here.
    ''' </summary>
    Private Sub tsbSaveDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Student Information updated", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub

    ''' <summary>
    ''' Asks through frmSelectMoveType and reads the answer from its label. Under Option Compare
    ''' Text, "yes" in any case counts. The copy must succeed before the delete runs; on failure the
    ''' old rows are left untouched. After deleting, it refreshes the year-group list and clears the
    ''' form.
    ''' </summary>
    Private Sub tsbMoveTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbMoveTo.Click
        Dim MoveStudent As Boolean = False
        frmSelectMoveType.Tag = "old"
        frmSelectMoveType.ShowDialog()
        If frmSelectMoveType.lblSelectType.Text = "Yes" Then
            If MoveFormData() = False Then
                Exit Sub
            End If
            DeleteRecordFormStudent()
            GetStudentInYearGroup(cboYearGroup.Text)
            ClearControlsOnForm(MoveStudent)
        End If

    End Sub

    ''' <summary>
    ''' Any change to the ID box, whether typed, picked from the list or set by binding, blanks the
    ''' parent, guardian and other-info sections before new data arrives.
    ''' </summary>
    Private Sub txtStudent_ID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStudent_ID.TextChanged
        ClearParentDetails()
    End Sub
    ''' <summary>
    ''' Resets the three title combos to no selection and empties the father, mother and guardian
    ''' text fields, plus Specify pairs 1 to 10. txtParentID and txtOldParentID are left as they
    ''' are.
    ''' </summary>
    Private Sub ClearParentDetails()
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
    ''' Runs without a confirmation prompt. It clears the form whether or not the delete succeeded,
    ''' since DeleteRecordFormStudent reports nothing.
    ''' </summary>
    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        DeleteRecordFormStudent()
        ClearControlsOnForm(True)
    End Sub

    Private Sub tsbPrintDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintDetails.Click
    End Sub

    Private Sub BindingNavigatorPositionItem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorPositionItem.TextChanged
        ' Mono moves the navigator before the bound boxes, so the new record's IDs are read in first.
        For Each b As Binding In txtStudent_ID.DataBindings : b.ReadValue() : Next
        ' Both IDs are read in before the lookups because those queries use txtStudent_ID and
        ' txtParentID. Reading the student ID also fires TextChanged, which blanks the parent
        ' fields first. The main record fields are left to the binding, so GetStudentDetail is not
        ' called here.
        For Each b As Binding In txtParentID.DataBindings : b.ReadValue() : Next
        GetFatherDetails()
        GetMotherDetails()
        GetGuardianDetails()
        GetOtherStudentInfo()
        Me.lvwSubStudOffered.Items.Clear()
        GetSubjectStudentOffers()
    End Sub

    ''' <summary>
    ''' Adds every academic year to both combos, highest ID first. Only cboAcademicYear is cleared
    ''' beforehand; cboYearGroup just receives additions. Adding items changes no selection, so
    ''' cboYearGroup's SelectedIndexChanged does not fire from here.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Try
            cboAcademicYear.Items.Clear()
            sql = "SELECT * FROM tblAcademicYear ORDER BY ID DESC"
            reader = CreateReader(sql)
            While reader.Read
                Me.cboAcademicYear.Items.Add(reader("academicyear"))
                Me.cboYearGroup.Items.Add(reader("academicyear"))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim error_Renamed As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(error_Renamed)
        End Try
    End Sub


    ''' <summary>
    ''' Reloads the year-group list for the text of the chosen entry whenever the selection changes.
    ''' </summary>
    Private Sub cboYearGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYearGroup.SelectedIndexChanged
        GetStudentInYearGroup(Me.cboYearGroup.Text)
    End Sub


End Class
