' Builds and saves a new student record from a Windows form, with each lookup list loaded from its
' own database table. On load, ClearFormContent runs first, then the combo boxes, the subject list
' and the next parent and student ID counters are filled. Choosing a class looks up that class's
' subjects into the shared SubjectText field, and CheckSubjects ticks them. Saving runs in a fixed
' order: validation, SaveFormData, a parent lookup across three tables, a class head-count
' rewrite, a counter increment, and a reset and reload of the IDs. The lookup methods share one
' error pattern: write to the error log, close any open reader, and email the message and stack
' trace. Option Compare Text makes the file's string comparisons case-insensitive, so "reload"
' matches "Reload".
Option Compare Text

Public Class AddStudent
    Dim cboHouseTextArray As String()
    ''' <summary>
    ''' Comma-led list of subject IDs for the selected class, built by GetSubjectClass and read by
    ''' CheckSubjects, for example ",3,7"; an empty value means no subject gets ticked.
    ''' </summary>
    Dim SubjectText As String
    Dim cboProgrammeTextArray As String()
    Dim cboClassTextArray As String()
    ''' <summary>
    ''' Holds the counter value from the last row GetAutoStudentID read; the save path takes the ID
    ''' from the text box instead.
    ''' </summary>
    Dim intStudentID As Integer
    Dim intParentID As Integer
    Dim el As ErrorLogger
    ''' <summary>
    ''' Prefix from the studentIDPrefix table; it goes in front of the student ID text in
    ''' studentsubject rows and also fills lblPrefix.
    ''' </summary>
    Dim stud_ID_Prefix As String
    Dim connectionString As String = My.Settings.DBConnection
    Dim bytBLOBData() As Byte
    Dim imgDataNew As Byte
    ''' <summary>
    ''' Created again on each Start Camera click and bound to picPhoto; the capture, stop and
    ''' video-source handlers call into it, so they rely on the start handler having run first.
    ''' </summary>
    Dim webcam As WebCam
    ''' <summary>
    ''' ClearFormContent has to run before the fills, because it blanks txtParentID and
    ''' txtStudent_ID; if it ran after GetAutoParentID and GetAutoStudentID, it would wipe the IDs
    ''' they just loaded.
    ''' </summary>
    Private Sub AddStudent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        cboClass.Items.Clear()
        cboHouse.Items.Clear()
        cboProgramme.Items.Clear()
        ClearFormContent()
        GetHouse("")
        GetProgramme("")
        GetClass("")
        GetAutoParentID()
        GetAutoStudentID()
        GetSubjects()
        GetAcademicYear()
        GetStudentIDPrefix()
        GetNationality("")
        GetGender()
        GetResidenceType()
        GetEducationalLevel()
        GetResidentialArea()

    End Sub

    ''' <summary>
    ''' Inserts one studentsubject row per ticked subject and returns at once when none is ticked.
    ''' Each insert runs on its own, so an exception part way through stops the loop and leaves the
    ''' rows already written in place.
    ''' </summary>
    Private Sub GetWhichSubject()

        Dim strSQL As String
        Dim index As Integer
        Try
            If (lsbSubjects.CheckedItems.Count = 0) Then
                Return
            Else
                For index = 0 To lsbSubjects.CheckedItems.Count - 1 Step 1
                    ' The ticked item's text is turned back into an ID through a name lookup in
                    ' GetSubjectID. A name with no match gives 0, and duplicate names resolve to
                    ' the last row read.
                    strSQL = "INSERT INTO studentsubject (subject,student_id) VALUES (" & _
                              DBNum(GetSubjectID(lsbSubjects.CheckedItems.Item(index).ToString)) & "," & _
                              DBText(stud_ID_Prefix & txtStudent_ID.Text) & ")"
                    ExecuteSQLReturn(strSQL)
                Next
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, sets every item to checkvalue; both callers pass False, so every subject
    ''' ends up unticked.
    ''' </summary>
    Private Sub UncheckAllSubject(ByVal checkvalue As Boolean)
        Dim i As Integer
        For i = 0 To lsbSubjects.Items.Count - 1
            lsbSubjects.SetItemChecked(i, checkvalue)
        Next i
    End Sub

    ''' <summary>
    ''' Reads every row and keeps only the last prefix. An empty table leaves stud_ID_Prefix at its
    ''' earlier value, and the label is still set from it.
    ''' </summary>
    Private Sub GetStudentIDPrefix()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT * FROM studentIDPrefix"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                stud_ID_Prefix = rsListing("prefix").ToString()
            End While
            rsListing.Close()
            rsListing = Nothing
            ' GetAutomaticStudentID reads the prefix back from this label, and the clipboard
            ' branch of the camera handler uses it too.
            lblPrefix.Text = stud_ID_Prefix
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Each entry pairs the area name with its table ID through ListItemData; the list is sorted by
    ''' name in descending order.
    ''' </summary>
    Private Sub GetResidentialArea()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            cboResidencyArea.Items.Clear()
            strSQL = "SELECT * FROM tblResidentialArea ORDER BY AreaName DESC"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboResidencyArea.Items.Add(New ListItemData(rsListing("AreaName"), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the raw year values, newest ID first, and selects none of them.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            cboAcademicYear.Items.Clear()
            strSQL = "SELECT * FROM tblAcademicYear ORDER BY ID DESC"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboAcademicYear.Items.Add(rsListing("academicyear"))
            End While
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    Private Sub GetGender()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            cboSex.Items.Clear()
            strSQL = "SELECT * FROM tblGender"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboSex.Items.Add(New ListItemData(rsListing("Gender"), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    Private Sub GetEducationalLevel()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            cboEducationLevel.Items.Clear()
            strSQL = "SELECT * FROM tblEducationLevel"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboEducationLevel.Items.Add(New ListItemData(rsListing("EduLevel"), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
            ' The flags are checked in order, and each true one overwrites Text, so when more than
            ' one is set the last wins: PRIMARY over JHS over SHS. When none is set, nothing is
            ' preselected.
            If SHS Then cboEducationLevel.Text = "SHS"
            If JHS Then cboEducationLevel.Text = "JHS"
            If PRIMARY Then cboEducationLevel.Text = "Primary"
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    Private Sub GetResidenceType()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            cboResidenceType.Items.Clear()
            strSQL = "SELECT * FROM tblResidencetype"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboResidenceType.Items.Add(New ListItemData(rsListing("Residencetype"), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
            ' Preselects the first residence type. On an empty table this assignment throws, and
            ' the catch below logs the error and emails it.
            cboResidenceType.SelectedIndex = 0
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Passing "Reload" drops the ORDER BY. The change handler then selects the row just before the
    ''' Add New entry, so the server's unsorted order decides which house ends up selected. The
    ''' house with id 11 is always left out.
    ''' </summary>
    Private Sub GetHouse(ByVal str As String)
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        cboHouse.Items.Clear()
        Try
            If str = "Reload" Then
                strSQL = "SELECT id,housename FROM house WHERE (id <> 11)"
            Else
                strSQL = "SELECT id,housename FROM house WHERE (id <> 11) ORDER BY housename asc"
            End If
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboHouse.Items.Add(New ListItemData(rsListing("housename"), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
            ' The Add New entry must stay last, because cboHouse_SelectedIndexChanged treats the
            ' last index as a request to open the house editor.
            cboHouse.Items.Add("< Add New ... >")
            cboHouse.Text = "None"
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try

    End Sub

    Private Sub GetProgramme(ByVal str As String)
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        cboProgramme.Items.Clear()
        Try
            If str = "Reload" Then
                strSQL = "SELECT id,program_name FROM programs"
            Else
                strSQL = "SELECT id,program_name FROM programs ORDER BY program_name asc"
            End If
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboProgramme.Items.Add(New ListItemData(rsListing("program_name"), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
            cboProgramme.Items.Add("< Add New ... >")
            cboProgramme.Text = "None"
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try

    End Sub

    Private Sub GetNationality(ByVal str As String)
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        cboNationality.Items.Clear()
        ' BeginUpdate holds off redrawing while the rows are added; the matching EndUpdate comes
        ' after the Add New entry.
        cboNationality.BeginUpdate()
        Try
            If str = "Reload" Then
                strSQL = "SELECT id,Nationality FROM tblNationality"
            Else
                strSQL = "SELECT id,Nationality FROM tblNationality ORDER BY Nationality ASC"
            End If
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                ' Trim strips padding from stored names so the entries match the default text set
                ' below.
                cboNationality.Items.Add(New ListItemData(Trim(rsListing("Nationality")), rsListing("ID")))
            End While
            rsListing.Close()
            rsListing = Nothing
            cboNationality.Items.Add("< Add New ... >")
            cboNationality.EndUpdate()
            ' Sets a fixed default nationality as the text once the list is filled.
            cboNationality.Text = "Ghanaian"
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Shows only classes flagged ISSHOW='Yes', and never the two excluded class IDs. Unlike the
    ''' other combos, no default text is set, so a class must be picked.
    ''' </summary>
    Private Sub GetClass(ByVal str As String)
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        cboClass.Items.Clear()
        Try
            If str = "Reload" Then
                strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes'"
            Else
                strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
            End If
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                cboClass.Items.Add(New ListItemData(rsListing("classname"), rsListing("ClassID")))
            End While
            rsListing.Close()
            rsListing = Nothing
            ' Kept last, because cboClass_SelectedIndexChanged opens the class editor when the
            ' last index is chosen.
            cboClass.Items.Add("< Add New ... >")
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the parent ID counter; with several rows the last one wins, and both the text box and
    ''' intParentID get that value.
    ''' </summary>
    Private Sub GetAutoParentID()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT auto_parent_id FROM auto_parent_id"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                txtParentID.Text = CInt(rsListing("auto_parent_id"))
                intParentID = CInt(rsListing("auto_parent_id"))
            End While
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Loads only the numeric counter into txtStudent_ID, without the prefix; tsbSave_Click later
    ''' converts this text with CInt to advance the counter.
    ''' </summary>
    Private Sub GetAutoStudentID()
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT auto_student_id FROM auto_student_id"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                intStudentID = CInt(rsListing("auto_student_id"))
                txtStudent_ID.Text = intStudentID
            End While
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Appends to the list without clearing it first, so it relies on being called once per form
    ''' load; running it again would show every subject twice.
    ''' </summary>
    Private Sub GetSubjects()

        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT subjectID, SUBJECTNAME,CATEGORY FROM SUBJECT ORDER BY SUBJECTNAME asc"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read()
                lsbSubjects.Items.Add(New ListItemData(rsListing("subjectname"), rsListing("subjectID")))
            End While
            Me.Cursor = Cursors.Default
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    Private Sub GetSubjectClass()

        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        ' Cleared before the query, so a failed query leaves SubjectText empty, and CheckSubjects
        ' then simply unticks everything.
        SubjectText = String.Empty
        Try
            ' Stage holds class IDs after commas (",1,12"), so with commas around both, class 1
            ' matches ",1," and not a stage that holds only 12.
            strSQL = "SELECT subjectID FROM SUBJECT WHERE ',' + stage + ',' like '%," & DBCombo(cboClass) & ",%'"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read()
                ' Each subject ID is added with a leading comma. Rows 3 and 7 give ",3,7", and the
                ' empty first piece is skipped later by CheckSubjects.
                SubjectText = SubjectText & "," & rsListing("subjectID")
            End While
            Me.Cursor = Cursors.Default
            rsListing.Close()
            rsListing = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the fields in screen order and stops at the first failure, focusing the offending
    ''' control so only one message appears per attempt. Middle name, addresses and place of birth
    ''' are optional, and email is checked only when something was typed.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(txtParentID.Text) = "" Then
            MsgBox("Please supply a Parent ID", MsgBoxStyle.Exclamation, "ElneTec")
            txtParentID.Focus()
            Return False
        End If

        If Trim(txtFirstname.Text) = "" Then
            MsgBox("Please supply a First Name", MsgBoxStyle.Exclamation, "ElneTec")
            txtFirstname.Focus()
            Return False
        End If

        If Trim(txtLastName.Text) = "" Then
            MsgBox("Please supply a Last Name", MsgBoxStyle.Exclamation, "ElneTec")
            txtLastName.Focus()
            Return False
        End If

        If Trim(txtPhoneSMS.Text) = "" Then
            MsgBox("Please supply a phone number for SMS", MsgBoxStyle.Exclamation, "ElneTec")
            txtPhoneSMS.Focus()
            Return False
        End If

        If cboSex.SelectedIndex = -1 Then
            MsgBox("Please select sex", MsgBoxStyle.Exclamation, "ElneTec")
            cboSex.Focus()
            Return False
        End If

        If cboProgramme.SelectedIndex = -1 Then
            MsgBox("Please select programme", MsgBoxStyle.Exclamation, "ElneTec")
            cboProgramme.Focus()
            Return False
        End If

        If cboClass.SelectedIndex = -1 Then
            MsgBox("Please select class", MsgBoxStyle.Exclamation, "ElneTec")
            cboClass.Focus()
            Return False
        End If

        If cboHouse.SelectedIndex = -1 Then
            MsgBox("Please select House", MsgBoxStyle.Exclamation, "ElneTec")
            cboHouse.Focus()
            Return False
        End If

        If cboEducationLevel.SelectedIndex = -1 Then
            MsgBox("Please select education level", MsgBoxStyle.Exclamation, "ElneTec")
            cboEducationLevel.Focus()
            Return False
        End If

        If cboNationality.SelectedIndex = -1 Then
            MsgBox("Please select nationality", MsgBoxStyle.Exclamation, "ElneTec")
            cboNationality.Focus()
            Return False
        End If

        If cboResidenceType.SelectedIndex = -1 Then
            MsgBox("Please select residence type", MsgBoxStyle.Exclamation, "ElneTec")
            cboResidenceType.Focus()
            Return False
        End If

        ' Only a birth date after the admission date fails. Equal dates pass, so the Today
        ' defaults from ClearFormContent are accepted.
        If dtpDOB.Value > dtpDOA.Value Then
            MsgBox("Date of birth cannot be greater than date of admission", MsgBoxStyle.Exclamation, "ElneTec")
            dtpDOB.Focus()
            Return False
        End If

        If Trim(txtEmailAddress.Text) <> "" Then
            If IsValidEmail(txtEmailAddress.Text) = False Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                txtEmailAddress.Focus()
                Return False
            End If
        End If
        Return True

    End Function

    ''' <summary>
    ''' Returns the subject ID for an exact name; if several rows match, the last read wins. No
    ''' match leaves Result at 0, and any exception also returns 0.
    ''' </summary>
    Private Function GetSubjectID(ByVal SubjectName As String) As Integer
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Dim Result As Integer
        Try
            strSQL = "SELECT subjectID FROM SUBJECT WHERE SubjectName=" & DBText(SubjectName)
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read()
                ' The value goes through CStr and is converted back to Integer on assignment, so a
                ' non-numeric ID would throw here and land in the catch.
                Result = CStr(rsListing("subjectID"))
            End While
            Me.Cursor = Cursors.Default
            rsListing.Close()
            rsListing = Nothing
            Return Result
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Redraws the current photo onto a fixed 129 by 102 bitmap with bicubic smoothing. With
    ''' AutoSize set, the picture box then takes the bitmap's size. It needs picPhoto.Image to be
    ''' set.
    ''' </summary>
    Private Sub ResizeImage()
        Dim imgToResize As Image = picPhoto.Image
        Dim destWidth As Integer = 129
        Dim destHeight As Integer = 102
        Dim bmp As New Bitmap(destWidth, destHeight)
        Dim graphic As Graphics = Graphics.FromImage(bmp)
        graphic.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        graphic.DrawImage(imgToResize, 0, 0, bmp.Width, bmp.Height)
        picPhoto.SizeMode = PictureBoxSizeMode.AutoSize
        picPhoto.Image = bmp
    End Sub

    ''' <summary>
    ''' Resets every tick, then re-ticks the IDs in SubjectText. Split on ",3,7" gives "", "3" and
    ''' "7"; the empty piece is skipped, and 3 and 7 are looked up.
    ''' </summary>
    Private Sub CheckSubjects()
        Dim temp As Array
        Dim counter As Integer
        Dim disable_item As Boolean = False
        UncheckAllSubject(disable_item)
        If SubjectText <> String.Empty Then
            temp = SubjectText.Split(CChar(","))
            For counter = 0 To (temp.Length - 1)
                If temp(counter) <> String.Empty Then
                    ' IndexOf compares each list item with a boxed Integer through Equals, so
                    ' which item is found depends on how ListItemData compares itself with an
                    ' Integer.
                    lsbSubjects.SetItemChecked(lsbSubjects.Items.IndexOf(CInt(temp(counter))), True)
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Choosing the Add New entry opens the class editor and reloads the list. Setting
    ''' SelectedIndex to Count - 2 then raises this handler again for the last real class, and that
    ''' second call refreshes the subjects. The Return keeps the outer call from running the subject
    ''' lookup a second time.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        If cboClass.SelectedIndex = cboClass.Items.Count - 1 Then
            frmClassForm.ShowDialog()
            GetClass("Reload")
            cboClass.SelectedIndex = cboClass.Items.Count - 2
            Return
        End If
        GetSubjectClass()
        CheckSubjects()
    End Sub

    Private Sub txtParentID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParentID.TextChanged
        txtParentID.Enabled = True
    End Sub

    ''' <summary>
    ''' Each step gates the next one: nothing is written if validation fails, and the counters are
    ''' left alone if SaveFormData returns False.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click

        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then Exit Sub

        ' The parent lookup runs after the save. When no father, mother or guardian row holds this
        ' parent ID, a follow-up dialog opens; otherwise a confirmation message is shown.
        If FindParentID(txtParentID.Text) = False Then
            ' One particular school name gets a different follow-up form; all other schools get
            ' AddStudent2.
            If SchoolName.ToUpper() = "DORLEVEX MONTESSORI SCHOOL" Then
                frmAddStudent2Monthly.ShowDialog()
            Else
                AddStudent2.ShowDialog()
            End If

        Else
            MsgBox("New Student Added", MsgBoxStyle.OkOnly, "ElneTec")
        End If

        'Update student No
        UpdateNumberOnRoll()
        'End updating student No

        'Update auto increment Student_ID
        UpdateStudentID(CInt(txtStudent_ID.Text))
        'End update auto increment
        ClearFormContent()
        ' Reloads the new counters into the text boxes that ClearFormContent just blanked.
        GetAutoStudentID()
        GetAutoParentID()
        UncheckAllSubject(False)

    End Sub

    ''' <summary>
    ''' Checks the father, mother and guardian tables in turn. The flag only ever turns True, so a
    ''' match in any one table is enough. Any exception returns False, which the save handler treats
    ''' as no parent found.
    ''' </summary>
    Private Function FindParentID(ByVal ParentID As String) As Boolean
        Dim strSQL As String
        Dim rsListing As SqlClient.SqlDataReader
        Dim blnResult As Boolean = False
        Try
            strSQL = "SELECT stu_ParentID FROM tblFather WHERE stu_ParentID=" & DBText(ParentID)
            rsListing = General.CreateReader(strSQL)
            If rsListing.HasRows Then
                blnResult = rsListing.HasRows
            End If
            rsListing.Close()
            rsListing = Nothing

            strSQL = "SELECT stu_ParentID FROM tblMother WHERE stu_ParentID=" & DBText(ParentID)
            rsListing = General.CreateReader(strSQL)
            If rsListing.HasRows Then
                blnResult = rsListing.HasRows
            End If
            rsListing.Close()
            rsListing = Nothing

            strSQL = "SELECT stu_ParentID FROM tblGuardian WHERE stu_ParentID=" & DBText(ParentID)
            rsListing = General.CreateReader(strSQL)
            If rsListing.HasRows Then
                blnResult = rsListing.HasRows
            End If
            rsListing.Close()
            rsListing = Nothing

            Return blnResult

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Among the combos, only cboClass is reset. House, programme, nationality and the other
    ''' choices keep their values, and so do txtFilePath and the subject ticks; tsbSave_Click
    ''' unticks the subjects itself afterwards.
    ''' </summary>
    Private Sub ClearFormContent()
        txtParentID.Text = ""
        txtStudent_ID.Text = ""
        txtFirstname.Text = ""
        txtMiddleName.Text = ""
        txtLastName.Text = ""
        txtEmailAddress.Text = ""
        txtPostalAddress.Text = ""
        txtResidentialAddress.Text = ""
        txtPlaceOfBirth.Text = ""
        cboClass.SelectedIndex = -1
        picPhoto.Image = Nothing
        txtPhoneSMS.Text = ""
        dtpDAC.Value = Today
        dtpDOA.Value = Today
        dtpDOB.Value = Today
    End Sub

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ActiveForm As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            ' CType throws when the active control is not a RichTextBox, and the empty Catch
            ' swallows it, so the button does nothing for other controls.
            Dim tb As System.Windows.Forms.RichTextBox = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If Not (tb Is Nothing) Then
                If tb.CanUndo = True Then
                    tb.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ActiveForm As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            Dim tb As System.Windows.Forms.RichTextBox = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If Not (tb Is Nothing) Then
                ' Uses the same cast-and-ignore pattern as the undo handler, and calls ClearUndo
                ' on the box.
                tb.ClearUndo()
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ActiveForm As System.Windows.Forms.Form = Me.ActiveMdiChild

        Try
            Dim tb As System.Windows.Forms.RichTextBox = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)

            If Not (tb Is Nothing) Then
                ' Cuts only when text is selected, so an empty selection leaves the clipboard as
                ' it was.
                If tb.SelectedText <> "" Then
                    tb.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim tb As System.Windows.Forms.RichTextBox = CType(ActiveControl, Windows.Forms.RichTextBox)
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) = True Then
                ' When text is selected and the user answers No, the caret moves to the end of the
                ' selection and the selection collapses. A selection at 4 of length 3 moves the
                ' caret to 7, so the paste inserts there instead of replacing.
                If tb.SelectionLength > 0 Then
                    Dim result As DialogResult = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo)
                    If result = Windows.Forms.DialogResult.No Then
                        tb.SelectionStart = tb.SelectionStart + tb.SelectionLength
                        tb.SelectionLength = 0
                    End If
                End If
                tb.Paste()
            End If
        Catch
            ' A failed cast lands here, so this message appears whenever the focused control is
            ' not a RichTextBox.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ActiveForm As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            Dim tb As System.Windows.Forms.RichTextBox = CType(ActiveControl, Windows.Forms.RichTextBox)
            If Not (tb Is Nothing) Then
                ' Copies only a non-empty selection; the Catch turns a failed cast into a message.
                If tb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(tb.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub btnOpenDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialog.Click
        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            ' FilterIndex counts from 1, so 4 preselects the JPEG filter.
            .FilterIndex = 4
        End With
        If ofdSelectPhoto.ShowDialog() = Windows.Forms.DialogResult.OK Then
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName())
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            ' The chosen file's path is kept in txtFilePath next to the preview; clearing the
            ' image later does not clear this path.
            txtFilePath.Text = ofdSelectPhoto.FileName
        End If
    End Sub

    ''' <summary>
    ''' Blocks digits and allows every other key. A period is allowed only while the box has none,
    ''' so "J." followed by "." is rejected. The last-name and middle-name handlers below apply the
    ''' same rule.
    ''' </summary>
    Private Sub txtFirstname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFirstname.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, TextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtLastname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, TextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtMiddleName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMiddleName.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, TextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cboProgramme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProgramme.SelectedIndexChanged
        ' Same Add New pattern as the class list. Moving the selection to Count - 2 raises this
        ' handler again, but that index is not the last one, so nothing more happens.
        If cboProgramme.SelectedIndex = cboProgramme.Items.Count - 1 Then
            frmProgramForm.ShowDialog()
            GetProgramme("Reload")
            cboProgramme.SelectedIndex = cboProgramme.Items.Count - 2
        End If
    End Sub

    Private Sub cboNationality_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNationality.SelectedIndexChanged
        ' Moving the selection to the row before the Add New entry after the unsorted reload picks
        ' whichever nationality the server returns last.
        If cboNationality.SelectedIndex = cboNationality.Items.Count - 1 Then
            frmNationalityForm.ShowDialog()
            GetNationality("Reload")
            cboNationality.SelectedIndex = cboNationality.Items.Count - 2
        End If

    End Sub

    Private Sub cboHouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHouse.SelectedIndexChanged
        ' Same Add New pattern; the reload keeps the house with id 11 out of the list and sets the
        ' text back to "None" before the selection is moved.
        If cboHouse.SelectedIndex = cboHouse.Items.Count - 1 Then
            frmHouseForm.ShowDialog()
            GetHouse("Reload")
            cboHouse.SelectedIndex = cboHouse.Items.Count - 2
        End If

    End Sub

    Private Sub btnClearImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImage.Click
        picPhoto.Image = Nothing
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' The viewer's Tag is set before Show, so the viewer can read it once it opens.
        ReportBuiltinViewer.Tag = "PrintableForm"
        ReportBuiltinViewer.Show()

    End Sub

    Private Sub txtPhoneSMS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Allows digits, backspace (8) and a single period, and blocks everything else. "024."
        ' followed by "." is rejected. The sender is cast to RichTextBox, so this only works on
        ' that control type.
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Writes the class's real student count rather than adding one, so running it again gives the
    ''' same result. The count is taken before On Error is set, so a class value CInt cannot convert
    ''' goes straight to the caller.
    ''' </summary>
    Private Sub UpdateNumberOnRoll()

        Dim str As String
        Dim NumberOnRoll As Integer
        NumberOnRoll = GetNumberOnRoll(CInt(DBCombo(cboClass)))
        On Error GoTo UpdateStudentNoError

        Me.Cursor = Cursors.WaitCursor
        str = "UPDATE Class SET no_on_roll =" & DBNum(NumberOnRoll) & " WHERE ClassID=" & DBCombo(cboClass)
        ExecuteSQL(str)
        Me.Cursor = Cursors.Default
        Exit Sub

UpdateStudentNoError:
        Me.Cursor = Cursors.Default
        GeneralError("AddStudent.UpdateStudentNo", Err.GetException)
    End Sub

    Private Function GetNumberOnRoll(ByVal ClassID As Integer) As Integer
        Dim strSQL As String
        ' Int16 caps the count. A class above 32767 students makes CShort throw, and the catch
        ' then returns 0.
        Dim NumberOnRoll As Int16
        Dim rsListing As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT Count(*) As NumberOnRoll FROM Student WHERE Class=" & DBNum(ClassID)
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                NumberOnRoll = CShort(DBGetInteger(rsListing("NumberOnRoll")))
            End While
            rsListing.Close()
            rsListing = Nothing
            Return NumberOnRoll
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Writes oldStudentID + 1 into every row of auto_student_ID, since there is no WHERE clause;
    ''' 105 becomes 106. Errors reset the cursor, go to GeneralError and return False.
    ''' </summary>
    Private Function UpdateStudentID(ByVal oldStudentID As Integer) As Boolean
        Dim str As String
        Dim newStudentID As Integer
        newStudentID = oldStudentID + 1
        On Error GoTo UpdateStudentNoError

        Me.Cursor = Cursors.WaitCursor
        str = "UPDATE auto_student_ID SET auto_student_ID =" & DBNum(newStudentID)
        ExecuteSQL(str)
        Me.Cursor = Cursors.Default
        Return True

UpdateStudentNoError:
        Me.Cursor = Cursors.Default
        GeneralError("AddStudent.UpdateStudentNo", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Reads the counter and shows it with the label's prefix; a prefix "ST" with counter 42 shows
    ''' "ST42". The Long is returned as Integer.
    ''' </summary>
    Private Function GetAutomaticStudentID() As Integer
        Dim strSQL As String
        Dim StudentNo As Long
        Dim rsListing As SqlClient.SqlDataReader

        Try
            strSQL = "SELECT auto_student_ID from auto_student_ID"
            rsListing = General.CreateReader(strSQL)
            While rsListing.Read
                StudentNo = DBGetInteger(rsListing("auto_student_ID"))
                txtStudent_ID.Text = lblPrefix.Text & StudentNo
            End While
            rsListing.Close()
            rsListing = Nothing
            Return StudentNo

        Catch ex As Exception
            If Not (rsListing Is Nothing) Then
                rsListing.Close()
                rsListing = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
            Return 0
        End Try

    End Function

    Private Sub camSigCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles camSigCapture.Click
        btnStartCam.Enabled = True
        btnSigVideoSource.Visible = False
        camSigCapture.Visible = False
        camSigStop.Visible = False
        ' The webcam draws into picPhoto, so after Stop the last frame is still in the picture
        ' box, and that frame is saved.
        webcam.Stop()
        ' The file name is the ID text plus ".jpg", joined directly to the PhotoFolder setting, so
        ' that setting must end with a path separator.
        picPhoto.Image.Save(My.Settings.PhotoFolder & txtStudent_ID.Text & ".jpg", Imaging.ImageFormat.Jpeg)

        txtFilePath.Text = My.Settings.PhotoFolder & txtStudent_ID.Text & ".jpg"
    End Sub

    Private Sub btnSigStartCamera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCam.Click
        ' Every click builds a fresh WebCam bound to picPhoto, and the handlers that use the
        ' webcam field need it.
        webcam = New WebCam
        webcam.InitializeWebCam(picPhoto)

        ' The comparison trims the caption and ignores case. Any other caption takes a bitmap from
        ' the clipboard, if one is there, and saves it as the photo.
        If Trim(btnStartCam.Text) = "Start Camera" Then
            webcam.Start()
            camSigCapture.Visible = True
            btnSigVideoSource.Visible = True
        Else
            Dim iData As IDataObject
            iData = Clipboard.GetDataObject()
            ' Without a bitmap on the clipboard, nothing is shown or saved, but the caption is
            ' still reset below.
            If iData.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
                Dim newImage As Image
                newImage = CType(iData.GetData(GetType(System.Drawing.Bitmap)), Image)
                picPhoto.Image = newImage
                newImage.Save(My.Settings.PhotoFolder & txtStudent_ID.Text & ".jpg", Imaging.ImageFormat.Jpeg)
                txtFilePath.Text = My.Settings.PhotoFolder & lblPrefix.Text & txtStudent_ID.Text & ".jpg"
            End If
            btnStartCam.Text = "Start Camera"
        End If
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click

    End Sub

    ''' <summary>
    ''' Stops the feed, hides the camera controls and shows the clear-image button; the picture box
    ''' keeps the last frame.
    ''' </summary>
    Private Sub camSigStop_Click(sender As Object, e As EventArgs) Handles camSigStop.Click
        webcam.Stop()
        btnStartCam.Enabled = True
        camSigCapture.Visible = False
        btnSigVideoSource.Visible = False
        camSigStop.Visible = False
        btnClearImage.Visible = True
    End Sub

    Private Sub btnSigVideoSource_Click(sender As Object, e As EventArgs) Handles btnSigVideoSource.Click
        ' Passes the request straight to the current WebCam, so the start handler must have run
        ' first.
        webcam.ResolutionSetting()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        General.SendEmail("ddddd")
    End Sub
End Class
