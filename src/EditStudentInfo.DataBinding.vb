Option Compare Text
Imports System.Data.SqlClient
Imports System.IO 'To write to file
Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills cboSex.Items with one ListItemData per row. Items cannot be changed once
    ''' cboSex.DataSource is set in CreateDataSourceForBinder, so this must run before that method,
    ''' or Add throws and the Catch path runs.
    ''' </summary>
    Private Sub GetGender()

        Dim query As String

        Dim sdr As SqlDataReader ' declare reader as data reader

        Try

            query = "SELECT * FROM tblGender"

            sdr = CreateReader(query)


            While sdr.Read


                'Add Items to ComboBox

                cboSex.Items.Add(New ListItemData(sdr("Gender"), CInt(sdr("ID"))))


            End While

            sdr.Close()
            sdr = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' sdr is still Nothing if CreateReader itself threw, so it is only closed when it was
            ' created.
            If Not (sdr Is Nothing) Then
                sdr.Close()
                sdr = Nothing
            End If
            ' The same message and stack trace that went to the error log are also emailed, with
            ' "Error" on the last line.
            Dim st As String
            st = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(st)

        End Try

    End Sub


    ''' <summary>
    ''' Loads every student into StudentBindingSource, fills each pick list from its own table, then
    ''' binds the form controls to the current student row.
    ''' </summary>
    Private Sub CreateDataSourceForBinder()

        ' Fill opens this connection itself when it is closed and closes it again afterwards, so
        ' it is never opened here.
        Dim conn As New SqlConnection(connectString)
        ' There is no Catch, so any load error goes to the caller after the Finally has disposed
        ' the connection.
        Try
            ' The navigator is attached first, so it steps through every row of the student table
            ' once it is filled.
            StudentBindingNavigator.BindingSource = StudentBindingSource

            Dim query As String

            query = "SELECT * FROM student"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim da As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim ds As DataSet = New DataSet("Students In Class")
            ' The table is added and then looked up by the same name for Fill and DataSource. If
            ' the names differ, the lookup returns Nothing.
            ds.Tables.Add("Students")
            da.Fill(ds.Tables("Students"))

            ' Bind the DataSet Object to the first BindingSource
            StudentBindingSource.DataSource = ds.Tables("Students")
            'Get class
            query = "SELECT * FROM Class WHERE Isshow='Yes'"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daClass As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsClass As DataSet = New DataSet("ClassForm")
            dsClass.Tables.Add("Class")
            daClass.Fill(dsClass.Tables("Class"))


            ' Only classes with Isshow='Yes' are listed. A student whose class is not shown has no
            ' matching item for the SelectedValue binding below.
            cboClass.DataSource = dsClass.Tables("Class")
            cboClass.DisplayMember = "Classname"
            cboClass.ValueMember = "ClassID"

            'Get House
            query = "SELECT * FROM House"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daHouse As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsHouse As DataSet = New DataSet("StudentHouse")
            dsHouse.Tables.Add("House")
            daHouse.Fill(dsHouse.Tables("House"))

            ' Fill combo
            cboHouse.DataSource = dsHouse.Tables("House")
            cboHouse.DisplayMember = "housename"
            cboHouse.ValueMember = "id"


            'Get Program
            query = "SELECT * FROM Programs"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daProgram As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsProgram As DataSet = New DataSet("StudentProgram")
            dsProgram.Tables.Add("Program")
            daProgram.Fill(dsProgram.Tables("Program"))

            ' Fill combo
            cboProgramme.DataSource = dsProgram.Tables("Program")
            cboProgramme.DisplayMember = "Program_name"
            cboProgramme.ValueMember = "id"


            'Get Nationality
            query = "SELECT * FROM tblNationality"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daNationality As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsNationality As DataSet = New DataSet("StudentNationality")
            dsNationality.Tables.Add("Nationality")
            daNationality.Fill(dsNationality.Tables("Nationality"))

            ' Fill combo
            cboNationality.DataSource = dsNationality.Tables("Nationality")
            cboNationality.DisplayMember = "Nationality"
            cboNationality.ValueMember = "id"

            'Get Marital Status
            query = "SELECT * FROM tblStatus"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daStatus As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsStatus As DataSet = New DataSet("StudentStatus")
            dsStatus.Tables.Add("Status_Type")
            daStatus.Fill(dsStatus.Tables("Status_Type"))

            ' Fill combo
            cboStatus.DataSource = dsStatus.Tables("Status_Type")
            cboStatus.DisplayMember = "Status"
            cboStatus.ValueMember = "id"


            'Get Residential Area
            query = "SELECT * FROM tblResidentialArea Order by AreaName ASC"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daResidentialArea As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsResidentialArea As DataSet = New DataSet("ResidentialArea")
            dsResidentialArea.Tables.Add("Residential_Area")
            daResidentialArea.Fill(dsResidentialArea.Tables("Residential_Area"))

            ' Fill combo
            cboResidentialArea.DataSource = dsResidentialArea.Tables("Residential_Area")
            cboResidentialArea.DisplayMember = "AreaName"
            cboResidentialArea.ValueMember = "id"

            'Get Residence Type
            query = "SELECT * FROM tblResidenceType"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daRtype As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsRtype As DataSet = New DataSet("StudentResidence")
            dsRtype.Tables.Add("Residence_Type")
            daRtype.Fill(dsRtype.Tables("Residence_Type"))

            ' Fill combo
            cboResidenceType.DataSource = dsRtype.Tables("Residence_Type")
            cboResidenceType.DisplayMember = "ResidenceType"
            cboResidenceType.ValueMember = "id"

            'Get Gender
            query = "SELECT * FROM tblGender"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daSex As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsSex As DataSet = New DataSet("StudentGender")
            dsSex.Tables.Add("Gender_Type")
            daSex.Fill(dsSex.Tables("Gender_Type"))

            ' Fill combo
            cboSex.DataSource = dsSex.Tables("Gender_Type")
            cboSex.DisplayMember = "Gender"
            cboSex.ValueMember = "id"


            'Get Education Level
            query = "SELECT * FROM tblEducationLevel"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daEdu As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsEdu As DataSet = New DataSet("StudentEducationLevel")
            dsEdu.Tables.Add("Edu_Type")
            daEdu.Fill(dsEdu.Tables("Edu_Type"))

            ' Fill combo
            cboEducationLevel.DataSource = dsEdu.Tables("Edu_Type")
            cboEducationLevel.DisplayMember = "EduLevel"
            cboEducationLevel.ValueMember = "id"

            'Get Academic Year
            query = "SELECT * FROM tblAcademicYear"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daAcademicYear As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsAcademicYear As DataSet = New DataSet("StudentAcademicYear")
            dsAcademicYear.Tables.Add("AcademicYear_Type")
            daAcademicYear.Fill(dsAcademicYear.Tables("AcademicYear_Type"))

            ' Fill combo
            cboAcademicYear.DataSource = dsAcademicYear.Tables("AcademicYear_Type")
            cboAcademicYear.DisplayMember = "AcademicYear"
            cboAcademicYear.ValueMember = "id"

            'Get Father's Title 
            'A bug when Sex= 'M' or sex= 'MF' was used in the where clause. so I used OR Syntax
            query = "SELECT id,title FROM title WHERE Sex='MF' OR Sex='M' ORDER BY title asc"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daFatherTitle As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsFatherTitle As DataSet = New DataSet("FatherTitle")
            dsFatherTitle.Tables.Add("F_Title")
            daFatherTitle.Fill(dsFatherTitle.Tables("F_Title"))

            ' Fill combo
            cboFatherTitle.DataSource = dsFatherTitle.Tables("F_Title")
            cboFatherTitle.DisplayMember = "title"
            cboFatherTitle.ValueMember = "id"


            'Get Mother's Title
            query = "SELECT id,title FROM title WHERE Sex='MF' OR Sex='F' ORDER BY title asc"

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daMotherTitle As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsMotherTitle As DataSet = New DataSet("MotherTitle")
            dsMotherTitle.Tables.Add("M_Title")
            daMotherTitle.Fill(dsMotherTitle.Tables("M_Title"))

            ' Fill combo
            cboMotherTitle.DataSource = dsMotherTitle.Tables("M_Title")
            cboMotherTitle.DisplayMember = "title"
            cboMotherTitle.ValueMember = "id"

            'Get Gurdian's Title
            query = "SELECT id,title FROM title ORDER BY title asc" '(Changed from Sex='M' or Sex='F' or Sex='MF' to All titles

            ' Create a DataSet Object that the DataAdapter will insert data to.
            Dim daGuardianTitle As SqlDataAdapter = New SqlDataAdapter(New SqlCommand(query, conn))
            Dim dsGuardianTitle As DataSet = New DataSet("GuardianTitle")
            dsGuardianTitle.Tables.Add("G_Title")
            daGuardianTitle.Fill(dsGuardianTitle.Tables("G_Title"))

            ' Fill combo
            cboGuardianTitle.DataSource = dsGuardianTitle.Tables("G_Title")
            cboGuardianTitle.DisplayMember = "title"
            cboGuardianTitle.ValueMember = "id"

            'TextBox Data Binding

            txtFirstname.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "FirstName", True))
            txtStudent_ID.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "student_id", True))
            txtMiddlename.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "Middlenames", True))
            txtLastName.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "lastname", True))

            ' Mono's DateTimePicker keeps today when given a date through Text, so the pickers are bound through Value.
            ' Mono's Binding drops the formattingEnabled argument, so it is set again: a value the control
            ' cannot take (a date as text, no photo) is then skipped as on .NET instead of raising an error.
            dtpDOB.DataBindings.Add(New System.Windows.Forms.Binding("Value", StudentBindingSource, "datebirth", True) With {.FormattingEnabled = True})
            dtpDOA.DataBindings.Add(New System.Windows.Forms.Binding("Value", StudentBindingSource, "dateadmitted", True) With {.FormattingEnabled = True})


            ''Combo Box Data Binding
            cboClass.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "class", True))
            cboProgramme.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "program", True))
            cboHouse.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "house", True))
            cboNationality.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "Nationality", True))
            cboResidenceType.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "ResidenceType", True))
            cboResidentialArea.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "ResidentialArea", True))
            cboSex.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "sex", True))

            txtPlaceOfBirth.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "PlaceOfBirth", True))
            txtPostalAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "Postaladdress", True))
            txtPhoneSMS.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "PhoneSMS", True))
            txtResidentialAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "PhysicalAddress", True))

            ' txtParentID and txtOldParentID are bound to the same parentid column, so both show
            ' the stored value when a row is loaded.
            txtParentID.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "parentid", True))

            txtOldParentID.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "parentid", True))

            dtpDAC.DataBindings.Add(New System.Windows.Forms.Binding("Value", StudentBindingSource, "datecommenced", True) With {.FormattingEnabled = True})
            ' noofyears is bound through Text, and cboClass_SelectedIndexChanged also sets this
            ' control's Value.
            nudCourseDuration.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "noofyears", True))
            txtEmailAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", StudentBindingSource, "EmailAddress", True))

            cboEducationLevel.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "educationLevel", True))
            cboStatus.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "status", True))
            cboAcademicYear.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", StudentBindingSource, "AdmissionYear", True))

            ' The Image column is bound to the picture box with formatting enabled, so the stored
            ' value is shown as an Image.
            picPhoto.DataBindings.Add(New System.Windows.Forms.Binding("Image", StudentBindingSource, "Image", True) With {.FormattingEnabled = True})


            ''Call Other Functions
            GetFatherDetails()
            GetMotherDetails()
            GetGuardianDetails()
            GetOtherStudentInfo()
            GetindividualStudentDetail()
            GetSubjectStudentOffers()
            GetAttendanceDetails()
            GetConductInterestRemark()
            GetCredit()

        Finally

            ' Make sure that the connection object is closed and resources freed.
            conn.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' House 11 is left out of this list. There is no error handler here, so an exception reaches
    ''' the caller with the reader still open.
    ''' </summary>
    Private Sub GetHouse()
        'Add HouseType
        Dim squery As String = "SELECT id,housename FROM house WHERE (id <> 11) ORDER BY housename asc"

        Dim sdr As SqlDataReader ' declare reader as data reader

        sdr = CreateReader(squery)
        While sdr.Read

            'Add Items to ComboBox
            cboHouse.Items.Add(New ListItemData(sdr("housename"), sdr("id")))

        End While
        sdr.Close()
        sdr = Nothing
    End Sub

    ''' <summary>
    ''' Classes 233 and 234 are left out. This fills cboSelectClass, not the bound cboClass.
    ''' </summary>
    Private Sub GetClass()
        ' Add Class
        Dim squery As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"

        Dim sdr As SqlDataReader ' declare reader as data reader

        sdr = CreateReader(squery)
        While sdr.Read

            'Add Items to ComboBox
            cboSelectClass.Items.Add(New ListItemData(sdr("classname"), sdr("classID")))

        End While
        sdr.Close()
        sdr = Nothing
    End Sub


    ''' <summary>
    ''' Nationalities are sorted by name here, while the bound list keeps table order.
    ''' </summary>
    Private Sub GetNationality()
        'Add Nationality
        Dim squery As String = "SELECT ID, Nationality FROM tblNationality ORDER BY  Nationality asc"

        Dim sdr As SqlDataReader ' declare reader as data reader

        sdr = CreateReader(squery)
        While sdr.Read

            'Add Items to ComboBox
            cboNationality.Items.Add(New ListItemData(sdr("Nationality"), sdr("ID")))

        End While
        sdr.Close()
        sdr = Nothing
    End Sub

    Private Sub GetEducationLevel()
        '   Add Educational Level
        Dim squery As String = "SELECT ID,EduLevel FROM tblEducationLevel ORDER BY EduLevel asc"

        Dim sdr As SqlDataReader ' declare reader as data reader

        sdr = CreateReader(squery)
        While sdr.Read

            'Add Items to ComboBox
            cboEducationLevel.Items.Add(New ListItemData(sdr("EduLevel"), sdr("ID")))

        End While
        sdr.Close()
        sdr = Nothing
    End Sub


    Private Sub GetProgramme()
        'Add Programme
        Dim squery As String = "SELECT id,program_name FROM programs ORDER BY program_name"

        Dim sdr As SqlDataReader ' declare reader as data reader

        sdr = CreateReader(squery)
        While sdr.Read

            'Add Items to ComboBox
            cboProgramme.Items.Add(New ListItemData(sdr("program_name"), sdr("id")))


        End While
        sdr.Close()
        sdr = Nothing
    End Sub

    ''' <summary>
    ''' A single pass over each reader fills every combo in the group. Each combo gets its own
    ''' ListItemData objects built from the same row.
    ''' </summary>
    Private Sub GetOtherDetails()
        'Add Mother Tounge
        Dim squery As String = "SELECT id,otherinfo FROM other_stu_info ORDER BY otherinfo asc"
        Dim sdr As SqlDataReader ' declare reader as data reader

        sdr = CreateReader(squery)
        While sdr.Read
            'Add Items to ComboBox
            CboSpecify1.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify2.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify3.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify4.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify5.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify6.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify7.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify8.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify9.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
            cboSpecify10.Items.Add(New ListItemData(sdr("otherinfo"), sdr("id")))
        End While

        sdr.Close()
        sdr = Nothing

        ' The same sdr variable is reused, so the first reader must be closed before the second is
        ' created.
        squery = "SELECT id,otherinfo FROM medicalinfo ORDER BY otherinfo asc"
        sdr = CreateReader(squery)
        While sdr.Read
            'Add Items to ComboBox
            cbomed1.Items.Add(New ListItemData(sdr("otherinfo"), sdr("ID")))
            cbomed2.Items.Add(New ListItemData(sdr("otherinfo"), sdr("ID")))
            cbomed3.Items.Add(New ListItemData(sdr("otherinfo"), sdr("ID")))
            cbomed4.Items.Add(New ListItemData(sdr("otherinfo"), sdr("ID")))
            cbomed5.Items.Add(New ListItemData(sdr("otherinfo"), sdr("ID")))
        End While

        sdr.Close()
        sdr = Nothing

    End Sub

    ''' <summary>
    ''' Adds every title to all three title combos, unlike the filtered lists built in
    ''' CreateDataSourceForBinder.
    ''' </summary>
    Private Sub GetTitle()
        'Add Title

        Dim squery As String = "SELECT id,title FROM title ORDER BY title asc"
        Dim sdr As SqlDataReader ' declare reader as data reader

        On Error GoTo ErrHandler
        sdr = CreateReader(squery)
        While sdr.Read
            'Add Items to ComboBox
            cboFatherTitle.Items.Add(New ListItemData(sdr("title"), sdr("id")))
            cboMotherTitle.Items.Add(New ListItemData(sdr("title"), sdr("id")))
            cboGuardianTitle.Items.Add(New ListItemData(sdr("title"), sdr("id")))

        End While
        ' Close Reader
        sdr.Close()
        sdr = Nothing

        'A Problem was siscovered when the cboMothertitle dropdown had no value because the Query was not refreshed to include the list of mothertitle tble
        'erline handler so that error is bypassed.
        Exit Sub

ErrHandler:
        GeneralError("EditStudent_Load.FillFormWithSubjects", Err.GetException)
        On Error Resume Next
        If Not (sdr Is Nothing) Then
            sdr.Close()
            sdr = Nothing
        End If

    End Sub

    'Gender replaced by combobox 
    Private Sub cboSex_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ValidateComboBoxes(("cboSex"))

    End Sub


    Private Sub cboHouse_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ValidateComboBoxes(("cboHouse"))

    End Sub

    Private Sub cboProgramme_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ValidateComboBoxes(("cboProgramme"))

    End Sub
    'End of Combo validation
    Private Sub cboSex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ValidateComboBoxes("cboSex")
    End Sub


    Private Sub dtpDOB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The trimmed text is compared with today's date. Focus goes back to the picker while the
        ' error icon is shown.
        If Trim(dtpDOB.Text) > Today() Then

            DOBErrorProvider.SetError(dtpDOB, "Invalid date selection. Date of birth cannot be a date in the future")
            dtpDOB.Focus()
        Else
            DOBErrorProvider.Clear()
        End If

    End Sub


    Private Sub GetResidentialArea()

        Dim squery As String

        Dim sdr As SqlDataReader ' declare reader as data reader

        Try

            ' The list is cleared first, so calling this again does not add duplicate areas.
            cboResidentialArea.Items.Clear()

            squery = "SELECT * FROM tblResidentialArea ORDER BY AreaName ASC"

            sdr = CreateReader(squery)


            While sdr.Read


                'Add Items to ComboBox

                cboResidentialArea.Items.Add(New ListItemData(sdr("AreaName"), CInt(sdr("ID"))))


            End While

            sdr.Close()
            sdr = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not (sdr Is Nothing) Then
                sdr.Close()
                sdr = Nothing
            End If
            Dim st As String
            st = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(st)

        End Try


    End Sub


    Private Sub setTxtSexValue()

    End Sub


    Private Sub cboClass_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValidateComboBoxes(("cboClass"))
    End Sub


    ''' <summary>
    ''' Sets course duration from the class name: a class whose name starts with "SHS" gets 4 years,
    ''' and any other class gets 3.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim sclass As String
        Dim iduration As Integer

        ' Strings.Left takes up to three characters of class text. ToUpper plus Option
        ' Compare Text make the "SHS" match case-insensitive.
        sclass = Strings.Left(Me.cboClass.Text, 3).ToUpper

        If sclass = "SHS" Then
            iduration = 4
            Me.nudCourseDuration.Value = iduration
        Else
            iduration = 3
            Me.nudCourseDuration.Value = iduration
        End If

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtParentID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtParentID.Enabled = True

    End Sub

    Private Sub btnOpenDialog_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Callfile folder, when choosing file to upload and browsing

        'Selection filter for all files and picture files
        Me.ofdSelectPhoto.Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
        ' FilterIndex counts from 1 over the name|pattern pairs: 1 All Files, 2 Bitmaps, 3 GIFs, 4
        ' JPEGs. So JPEGs is selected first.
        Me.ofdSelectPhoto.FilterIndex = 4

        ' Determine if the Cancel button was clicked, or if the user selected a file

        If (ofdSelectPhoto.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            'Provide file selected file for picturebox to view the picture

            Dim oldImage As Drawing.Image = Me.picPhoto.Image
            Me.picPhoto.Image = Drawing.Image.FromFile(Me.ofdSelectPhoto.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            Me.picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            Me.picPhoto.BorderStyle = BorderStyle.Fixed3D

            'Place that file into the photo text box

            Me.txtFilePath.Text = Me.ofdSelectPhoto.FileName
        End If

    End Sub

    ''' <summary>
    ''' Validation runs before saving, and the form closes only after a successful save, so a failed
    ''' save leaves the entered data on screen.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If ValidateFormData() = False Then
            Return
        End If

        If SaveFormData() = False Then Exit Sub

        Me.Close()

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. Each failure shows one message,
    ''' focuses that control and returns False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        ' Trim makes a value of only spaces count as missing.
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

        ' SelectedIndex -1 means no list item is chosen. This also covers text typed into the
        ' combo that matches no item.
        If Me.cboSex.SelectedIndex = -1 Then
            MsgBox("Please select gender", MsgBoxStyle.Exclamation, "ElneTec")
            cboSex.Focus()
            Return False
        End If

        If Me.cboProgramme.SelectedIndex = -1 Then
            MsgBox("Please select programme", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboProgramme.Focus()
            Return False
        End If

        If Me.cboClass.SelectedIndex = -1 Then
            MsgBox("Please select class", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboClass.Focus()
            Return False
        End If

        If Me.cboHouse.SelectedIndex = -1 Then
            MsgBox("Please select House", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboHouse.Focus()
            Return False
        End If

        If Me.cboEducationLevel.SelectedIndex = -1 Then
            MsgBox("Please select education level", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboEducationLevel.Focus()
            Return False
        End If

        If Me.cboNationality.SelectedIndex = -1 Then
            MsgBox("Please select nationality", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboNationality.Focus()
            Return False
        End If

        ' Marital status, residential area, academic year and the title lists are not required
        ' here.
        If Me.cboResidenceType.SelectedIndex = -1 Then
            MsgBox("Please select residence type", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboResidenceType.Focus()
            Return False
        End If

        ' Only a birth date later than the admission date fails. Equal dates pass.
        If Me.dtpDOB.Value > Me.dtpDOA.Value Then
            MsgBox("Date of birth cannot be greater than date of admission", MsgBoxStyle.Exclamation, "ElneTec")
            dtpDOB.Focus()
            Return False
        End If

        ' Email is optional. It is checked only when something other than spaces was entered.
        If Trim(txtEmailAddress.Text) <> "" Then
            If Not IsValidEmail(Me.txtEmailAddress.Text) Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtEmailAddress.Focus()
                Return False
            End If
        End If

        Return True

    End Function


End Class
