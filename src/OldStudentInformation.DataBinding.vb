' Loads the old-student table and its lookup lists into this form, keeps the entry controls tied
' to the current student row, checks combo and date entries, and fills a student list for a year
' group. CreateDataSourceForBinder is the main path: it fills one in-memory table per lookup,
' attaches each to a combo through DataSource, DisplayMember and ValueMember, then binds the
' student fields to StudentBindingSource, which the navigator moves through. The reader-based Get
' methods instead add ListItemData entries straight into combo Items. Validation handlers share
' the error providers and the sorted text arrays named after each combo. Option Compare Text makes
' every = and <> string test in this file case-insensitive, including control-name and "SHS"
' checks.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Web.Mail
Imports System.Math
Partial Public Class OldStudentInformation
    Inherits System.Windows.Forms.Form

#Region "User Defined Methods"
#Region "Sub Methods"

    ''' <summary>
    ''' Adds one ListItemData per tblGender row to cboSex, pairing the Gender text with its integer
    ''' ID. Any failure, including an ID that CInt cannot convert, is logged, the reader is closed
    ''' and an error report is mailed; nothing is rethrown, so rows read before the failure stay in
    ''' the list.
    ''' </summary>
    Private Sub GetGender()


        Dim strSQL As String
        Dim StudReader As SqlDataReader

        Try
            strSQL = "SELECT * FROM tblGender"

            StudReader = General.CreateReader(strSQL)
            While StudReader.Read
                cboSex.Items.Add(New ListItemData((StudReader.Item("Gender")), CInt(StudReader.Item("ID"))))
            End While
            StudReader.Close()
            StudReader = Nothing


        Catch ex As Exception

            ' Log the information to the LogFile
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            ' and clean the mess you have created
            If StudReader IsNot Nothing Then
                ' StudReader is Nothing here when CreateReader itself threw, because the local
                ' starts as Nothing; the check keeps Close from being called on no reader.
                StudReader.Close()
                StudReader = Nothing
            End If

            ' Send Error Report to the support Team
            Dim message = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            ' The report joins the message, the stack trace and the word "Error" with CRLF breaks,
            ' matching the fields written to the log just above.
            General.SendEmail(message)

        End Try


    End Sub

    ''' <summary>
    ''' All adapters share one connection that is never opened explicitly; SqlDataAdapter.Fill opens
    ''' a closed connection for the fill and closes it again. There is no Catch, so a failed query
    ''' or binding leaves the form partly bound and the exception reaches the caller after the
    ''' Finally has disposed the connection.
    ''' </summary>
    Private Sub CreateDataSourceForBinder()
        Dim aConnection As New SqlConnection(connectString)
        Dim aCommand As SqlCommand
        Dim aDataAdapter As SqlDataAdapter
        Dim aDataSet As DataSet
        Dim strsql As String

        Try

            ' The navigator is pointed at the binding source first, so once the table is attached
            ' its buttons move the current row that every bound control below reads from.
            StudentBindingNavigator.BindingSource = StudentBindingSource

            strsql = "SELECT * FROM oldstudents"

            aCommand = New SqlCommand(strsql, aConnection)
            aDataAdapter = New SqlDataAdapter(aCommand)
            aDataSet = New DataSet("Students In Class")
            aDataSet.Tables.Add("Students")
            aDataAdapter.Fill(aDataSet.Tables("Students"))
            ' Each row of oldstudents becomes a row of this table; the binding source's current
            ' row is what the Text, Value and SelectedValue bindings below show and write back to.
            StudentBindingSource.DataSource = aDataSet.Tables("Students")

            strsql = "SELECT * FROM Class WHERE Isshow='Yes'"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("ClassForm")
            aDataSet.Tables.Add("Class")
            aDataAdapter.Fill(aDataSet.Tables("Class"))
            'repeat this process for cboClass control
            cboClass.DataSource = aDataSet.Tables("Class")
            cboClass.DisplayMember = "Classname"
            ' SelectedValue returns the ValueMember column, so the "class" binding further down
            ' matches the student's stored value against ClassID, not against the shown class
            ' name.
            cboClass.ValueMember = "ClassID"

            'Populate House
            strsql = "SELECT * FROM House"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentHouse")
            aDataSet.Tables.Add("House")
            aDataAdapter.Fill(aDataSet.Tables("House"))
            cboHouse.DataSource = aDataSet.Tables("House")
            cboHouse.DisplayMember = "housename"
            cboHouse.ValueMember = "id"


            'Populate Programme
            strsql = "SELECT * FROM Programs"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentProgram")
            aDataSet.Tables.Add("Program")
            aDataAdapter.Fill(aDataSet.Tables("Program"))
            cboProgramme.DataSource = aDataSet.Tables("Program")
            cboProgramme.DisplayMember = "Program_name"
            cboProgramme.ValueMember = "id"


            'Populate Nationality
            strsql = "SELECT * FROM tblNationality"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentNationality")
            aDataSet.Tables.Add("Nationality")
            aDataAdapter.Fill(aDataSet.Tables("Nationality"))
            cboNationality.DataSource = aDataSet.Tables("Nationality")
            cboNationality.DisplayMember = "Nationality"
            cboNationality.ValueMember = "id"


            'Populate Status
            strsql = "SELECT * FROM tblStatus"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentStatus")
            aDataSet.Tables.Add("Status_Type")
            aDataAdapter.Fill(aDataSet.Tables("Status_Type"))
            cboStatus.DataSource = aDataSet.Tables("Status_Type")
            cboStatus.DisplayMember = "Status"
            cboStatus.ValueMember = "id"

            'Populate residence_type
            strsql = "SELECT * FROM tblResidenceType"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentResidence")
            aDataSet.Tables.Add("Residence_Type")
            aDataAdapter.Fill(aDataSet.Tables("Residence_Type"))
            cboResidenceType.DataSource = aDataSet.Tables("Residence_Type")
            cboResidenceType.DisplayMember = "ResidenceType"
            cboResidenceType.ValueMember = "id"


            'Populate Sex
            strsql = "SELECT * FROM tblGender"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentGender")
            aDataSet.Tables.Add("Gender_Type")
            aDataAdapter.Fill(aDataSet.Tables("Gender_Type"))
            cboSex.DataSource = aDataSet.Tables("Gender_Type")
            cboSex.DisplayMember = "Gender"
            cboSex.ValueMember = "id"

            'Populate Education Level
            strsql = "SELECT * FROM tblEducationLevel"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentEducationLevel")
            aDataSet.Tables.Add("Edu_Type")
            aDataAdapter.Fill(aDataSet.Tables("Edu_Type"))
            cboEducationLevel.DataSource = aDataSet.Tables("Edu_Type")
            cboEducationLevel.DisplayMember = "EduLevel"
            cboEducationLevel.ValueMember = "id"

            'Populate Academic Year
            strsql = "SELECT * FROM tblAcademicYear"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("StudentAcademicYear")
            aDataSet.Tables.Add("AcademicYear_Type")
            aDataAdapter.Fill(aDataSet.Tables("AcademicYear_Type"))
            cboAcademicYear.DataSource = aDataSet.Tables("AcademicYear_Type")
            cboAcademicYear.DisplayMember = "AcademicYear"
            cboAcademicYear.ValueMember = "id"

            'Populate Father Title
            strsql = "SELECT id,title FROM title WHERE Sex='MF' OR Sex='M' ORDER BY title asc"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("FatherTitle")
            aDataSet.Tables.Add("F_Title")
            aDataAdapter.Fill(aDataSet.Tables("F_Title"))
            cboFatherTitle.DataSource = aDataSet.Tables("F_Title")
            cboFatherTitle.DisplayMember = "title"
            cboFatherTitle.ValueMember = "id"

            'Populate Mother Title
            strsql = "SELECT id,title FROM title WHERE Sex='MF' OR Sex='F' ORDER BY title asc"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("MotherTitle")
            aDataSet.Tables.Add("M_Title")
            aDataAdapter.Fill(aDataSet.Tables("M_Title"))
            cboMotherTitle.DataSource = aDataSet.Tables("M_Title")
            cboMotherTitle.DisplayMember = "title"
            cboMotherTitle.ValueMember = "id"

            'Populate Guardian Title
            strsql = "SELECT id,title FROM title ORDER BY title asc"
            aDataAdapter = New SqlDataAdapter(New SqlCommand(strsql, aConnection))
            aDataSet = New DataSet("GuardianTitle")
            aDataSet.Tables.Add("G_Title")
            aDataAdapter.Fill(aDataSet.Tables("G_Title"))
            cboGuardianTitle.DataSource = aDataSet.Tables("G_Title")
            cboGuardianTitle.DisplayMember = "title"
            cboGuardianTitle.ValueMember = "id"

            'Binding student information to the form
            txtFirstname.DataBindings.Add(New Binding("Text", StudentBindingSource, "FirstName", True))
            txtStudent_ID.DataBindings.Add(New Binding("Text", StudentBindingSource, "student_id", True))
            txtMiddlename.DataBindings.Add(New Binding("Text", StudentBindingSource, "Middlenames", True))
            txtLastName.DataBindings.Add(New Binding("Text", StudentBindingSource, "lastname", True))
            ' Mono's DateTimePicker keeps today when given a date through Text, so the pickers are bound through Value;
            ' Mono's Binding drops the formattingEnabled argument, so it is set again (as in EditStudentInfo).
            dtpDOB.DataBindings.Add(New Binding("Value", StudentBindingSource, "datebirth", True) With {.FormattingEnabled = True})
            dtpDOA.DataBindings.Add(New Binding("Value", StudentBindingSource, "dateadmitted", True) With {.FormattingEnabled = True})
            cboClass.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "class", True))
            cboProgramme.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "program", True))
            cboHouse.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "house", True))
            cboNationality.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "Nationality", True))
            cboResidenceType.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "ResidenceType", True))
            cboSex.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "sex", True))
            txtPlaceOfBirth.DataBindings.Add(New Binding("Text", StudentBindingSource, "PlaceOfBirth", True))
            txtPostalAddress.DataBindings.Add(New Binding("Text", StudentBindingSource, "Postaladdress", True))
            txtResidentialAddress.DataBindings.Add(New Binding("Text", StudentBindingSource, "PhysicalAddress", True))
            ' parentid is bound to two text boxes, so both always show the current row's value and
            ' an edit in either one writes back to the same column.
            txtParentID.DataBindings.Add(New Binding("Text", StudentBindingSource, "parentid", True))
            txtOldParentID.DataBindings.Add(New Binding("Text", StudentBindingSource, "parentid", True))
            dtpDAC.DataBindings.Add(New Binding("Value", StudentBindingSource, "datecommenced", True) With {.FormattingEnabled = True})
            ' The up-down is bound through its Text, so the noofyears value is converted to and
            ' from a string on the way in and out.
            nudCourseDuration.DataBindings.Add(New Binding("Text", StudentBindingSource, "noofyears", True))
            txtEmailAddress.DataBindings.Add(New Binding("Text", StudentBindingSource, "EmailAddress", True))
            cboEducationLevel.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "educationLevel", True))
            cboStatus.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "status", True))
            cboAcademicYear.DataBindings.Add(New Binding("SelectedValue", StudentBindingSource, "AdmissionYear", True))

            ' With formatting on, the image column's stored value is converted to an Image for the
            ' picture box as each row becomes current.
            picPhoto.DataBindings.Add(New Binding("Image", StudentBindingSource, "image", True) With {.FormattingEnabled = True})
            ' These calls run only after every binding above was added without error, and while
            ' the shared connection is still undisposed.
            GetFatherDetails()
            GetMotherDetails()
            GetGuardianDetails()
            GetOtherStudentInfo()
            GetSubjectStudentOffers()

        Finally
            ' Disposing in Finally releases the connection on success and failure alike; the
            ' filled tables keep their rows because Fill copies them into memory.
            aConnection.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboHouse Items with houses sorted by name, each paired with its integer id. Errors are
    ''' not caught here and reach the caller.
    ''' </summary>
    Private Sub GetHouse()

        'Populate the House dropdown control
        Dim strsql As String
        Dim HouseReader As SqlDataReader

        strsql = "SELECT id,housename FROM house ORDER BY housename asc"

        HouseReader = General.CreateReader(strsql)
        While HouseReader.Read
            cboHouse.Items.Add(New ListItemData(HouseReader.Item("housename"), CInt(HouseReader.Item("id"))))
        End While
        HouseReader.Close()
        HouseReader = Nothing


    End Sub

    ''' <summary>
    ''' Fills cboSelectClass, not cboClass, with only the classes flagged Isshow='Yes', sorted by
    ''' name. The classID value is stored as read, without conversion to Integer.
    ''' </summary>
    Private Sub GetClass()
        Dim strsql As String
        Dim ClassReader As SqlDataReader

        strsql = "SELECT classID, CLASSNAME FROM CLASS WHERE ISSHOW='Yes' ORDER BY CLASSNAME asc"

        ClassReader = General.CreateReader(strsql)

        While ClassReader.Read
            cboSelectClass.Items.Add(New ListItemData((ClassReader.Item("classname")), (ClassReader.Item("classID"))))
        End While
        ClassReader.Close()
        ClassReader = Nothing

    End Sub

    ''' <summary>
    ''' Fills cboNationality Items sorted by nationality text, each entry carrying the integer ID.
    ''' </summary>
    Private Sub GetNationality()
        Dim strsql As String
        Dim nationalityReader As SqlDataReader

        strsql = "SELECT ID, Nationality FROM tblNationality ORDER BY  Nationality asc"

        nationalityReader = General.CreateReader(strsql)

        While nationalityReader.Read
            cboNationality.Items.Add(New ListItemData((nationalityReader.Item("Nationality")), CInt(nationalityReader.Item("ID"))))
        End While
        nationalityReader.Close()
        nationalityReader = Nothing


    End Sub

    'Populate Education Level in combobox
    Private Sub GetEducationLevel()
        'Populate Education Level in combobox

        Dim strsql As String
        Dim EduLevelReader As SqlDataReader

        ' Entries are sorted by EduLevel text; the ID is passed as read, not converted with CInt
        ' as in the house and programme lists.
        strsql = "SELECT ID,EduLevel FROM tblEducationLevel ORDER BY EduLevel asc"

        EduLevelReader = General.CreateReader(strsql)
        While EduLevelReader.Read
            cboEducationLevel.Items.Add(New ListItemData((EduLevelReader.Item("EduLevel")), (EduLevelReader.Item("ID"))))
        End While
        EduLevelReader.Close()
        EduLevelReader = Nothing

    End Sub

    ''' <summary>
    ''' Fills cboProgramme Items sorted by program_name, each with its integer id.
    ''' </summary>
    Private Sub GetProgramme()

        Dim strSql As String
        Dim ProgramReader As SqlDataReader
        strSql = "SELECT id,program_name FROM programs ORDER BY program_name asc"

        ProgramReader = General.CreateReader(strSql)

        While ProgramReader.Read
            cboProgramme.Items.Add(New ListItemData(ProgramReader.Item("program_name"), CInt(ProgramReader.Item("id"))))
        End While
        ProgramReader.Close()
        ProgramReader = Nothing
    End Sub

    ''' <summary>
    ''' Each other_stu_info row is added as a separate ListItemData to every one of the ten
    ''' cboSpecify combos, so all ten lists hold the same entries in the same order.
    ''' ClearControlsOnForm(True) empties these lists, so this must run again before they can be
    ''' picked from.
    ''' </summary>
    Private Sub GetOtherDetails()
        Dim strsql As String
        Dim OtherInfoReader As SqlDataReader
        strsql = "SELECT id,otherinfo FROM other_stu_info ORDER BY otherinfo asc"

        OtherInfoReader = General.CreateReader(strsql)

        While OtherInfoReader.Read
            cboSpecify1.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify2.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify3.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify4.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify5.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify6.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify7.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify8.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify9.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
            cboSpecify10.Items.Add(New ListItemData(OtherInfoReader.Item("otherinfo"), CInt(OtherInfoReader.Item("id"))))
        End While
        OtherInfoReader.Close()
        OtherInfoReader = Nothing
    End Sub
    ''' <summary>
    ''' Loads all titles into the father, mother and guardian combos in title order. Errors are
    ''' handled with On Error instead of Try, so Exit Sub is needed to keep the success path from
    ''' falling into the handler label.
    ''' </summary>
    Private Sub GetTitle()
        Dim strsql As String
        Dim TitleReader As SqlDataReader

        On Error GoTo TitleError
        strsql = "SELECT id,title FROM title ORDER BY title asc"
        TitleReader = General.CreateReader(strsql)
        While TitleReader.Read
            cboFatherTitle.Items.Add(New ListItemData(TitleReader.Item("title"), CInt(TitleReader.Item("id"))))
            cboMotherTitle.Items.Add(New ListItemData(TitleReader.Item("title"), CInt(TitleReader.Item("id"))))
            cboGuardianTitle.Items.Add(New ListItemData(TitleReader.Item("title"), CInt(TitleReader.Item("id"))))
        End While
        TitleReader.Close()
        TitleReader = Nothing
        Exit Sub

' The handler reports the error through General.GeneralError, then switches to On Error Resume
' Next so a failure while closing the reader cannot raise a second error out of the handler.
TitleError:
        General.GeneralError("EditStudent_Load.FillFormWithSubjects", Err.GetException)
        On Error Resume Next
        If TitleReader IsNot Nothing Then
            TitleReader.Close()
            TitleReader = Nothing
        End If
    End Sub
#End Region
#Region "Checking Combo Controls"
    ''' <summary>
    ''' Each focus handler passes the control's name to ValidateComboBoxes and discards the Boolean;
    ''' the visible result is the error icon shown or cleared beside the combo.
    ''' </summary>
    Private Sub cboSex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        ValidateComboBoxes("cboSex")
    End Sub
    Private Sub cboHouse_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        ValidateComboBoxes("cboHouse")
    End Sub
    Private Sub cboProgramme_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        ValidateComboBoxes("cboProgramme")
    End Sub
    Private Sub cboSex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ValidateComboBoxes("cboSex")

    End Sub
#End Region
#Region "Checking TextBoxes and other controls"
    ''' <summary>
    ''' The picker's shown text is trimmed and parsed with CDate under the current culture, then
    ''' compared with Today, which is midnight of the current date. A date of birth equal to today
    ''' passes, while one day later sets the error and returns focus to the picker so the user stays
    ''' on it.
    ''' </summary>
    Private Sub dtpDOB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        If CDate(Trim(dtpDOB.Text)) > Today Then
            DOBErrorProvider.SetError(dtpDOB, "Invalid date selection. Date of birth cannot be a date in the future")
            dtpDOB.Focus()
        Else
            DOBErrorProvider.Clear()
        End If

    End Sub
    Private Sub setTxtSexValue()


    End Sub
    Private Sub cboClass_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        ValidateComboBoxes("cboClass")
    End Sub
    ''' <summary>
    ''' The first three characters of the shown class name, upper-cased, decide the course length:
    ''' "SHS 2A" gives "SHS" and 4 years, while any other prefix gives 3. A name shorter than three
    ''' characters is taken whole by Left and gives 3.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)


        Dim ClassName As String = Microsoft.VisualBasic.Left(cboClass.Text, 3).ToUpper
        If ClassName = "SHS" Then
            nudCourseDuration.Value = 4
        Else
            nudCourseDuration.Value = 3
        End If
    End Sub
#End Region

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Any text change, including one pushed in by the parentid binding, re-enables the parent ID
    ''' box.
    ''' </summary>
    Private Sub txtParentID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        txtParentID.Enabled = True
    End Sub
    ''' <summary>
    ''' Filters come in label|pattern pairs and FilterIndex is 1-based, so index 4 preselects the
    ''' JPEGs entry. A chosen file that is not a readable image makes Image.FromFile throw, and
    ''' nothing here catches that.
    ''' </summary>
    Private Sub btnOpenDialog_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Set up the OpenDialog
        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            .FilterIndex = 4
        End With

        ' Display the OpenDialog and wait for user response.
        If ofdSelectPhoto.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Load selected photo to image control
            Dim oldImage As Image = picPhoto.Image
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            ' Display the name of the selected filename
            txtFilePath.Text = ofdSelectPhoto.FileName
        End If
    End Sub

#Region "Validate Combo Controls"
    ''' <summary>
    ''' Checks the combo named by whichControl and sets or clears its error provider. The name test
    ''' uses = under Option Compare Text, so "CBOSEX" also matches. A failed check returns False at
    ''' once, skipping the later blocks.
    ''' </summary>
    Private Function ValidateComboBoxes(ByVal whichControl As Object) As Boolean
        Dim cr1 As Integer

        'Checking the sex combo
        If whichControl = "cboSex" Then
            setTxtSexValue()

            ' The trimmed text must equal Male or Female, case-insensitively: "female " passes,
            ' while "F" or an empty box shows the error.
            If Trim(cboSex.Text) <> "Male" Then
                If Trim(cboSex.Text) <> "Female" Then
                    SexErrorProvider.SetError(cboSex, "Invalid sex selection. Select either 'Female' or 'Male'")
                    Return False
                Else
                    SexErrorProvider.Clear()
                End If
            Else
                SexErrorProvider.Clear()
            End If
        End If


        'Checking the House combo
        If whichControl = "cboHouse" Then

            ' An empty house entry is accepted without touching the provider, so any error icon
            ' set earlier stays as it was.
            If cboHouse.Text = "" Then
            Else
                ' Array.BinarySearch uses the default comparer, not Option Compare Text, and needs
                ' cboHouseTextArray sorted ascending by that comparer. With {"Blue","Red"}, "Red"
                ' gives index 1 and clears the error, while "Green" gives a negative value and
                ' sets it.
                cr1 = Array.BinarySearch(cboHouseTextArray, cboHouse.Text)
                If cr1 < 0 Then
                    HouseErrorProvider.SetError(cboHouse, "Invalid House selection.")
                    Return False
                Else
                    HouseErrorProvider.Clear()
                End If

            End If

        End If

        'Checking the Programme combo
        If whichControl = "cboProgramme" Then

            If cboProgramme.Text = "" Then
            Else
                ' Same sorted-array lookup as the house check, against cboProgrammeTextArray; an
                ' empty entry is again accepted without change.
                cr1 = Array.BinarySearch(cboProgrammeTextArray, cboProgramme.Text)
                If cr1 < 0 Then
                    ProgramErrorProvider.SetError(cboProgramme, "Invalid Programme selection.")
                    Return False
                Else
                    ProgramErrorProvider.Clear()
                End If
            End If
        End If


        If whichControl = "cboHouse" Then

            If cboHouse.Text = "" Then
            Else
                cr1 = Array.BinarySearch(cboHouseTextArray, cboHouse.Text)
                If cr1 < 0 Then
                    HouseErrorProvider.SetError(cboHouse, "Invalid House selection.")
                    Return False
                Else
                    HouseErrorProvider.Clear()
                End If

            End If

        End If
        If whichControl = "cboClass" Then

            If cboClass.Text = "" Then
            Else
                ' The class text is looked up in cboClassTextArray under the same sorting rule; a
                ' negative result means no exact match.
                cr1 = Array.BinarySearch(cboClassTextArray, cboClass.Text)
                If cr1 < 0 Then
                    ClassErrorProvider.SetError(cboClass, "Invalid Class selection.")
                    Return False
                Else
                    ClassErrorProvider.Clear()
                End If
            End If
        Else

        End If

    End Function


    ''' <summary>
    ''' A new class choice reloads the student list using the year group shown in cboYearGroup; the
    ''' chosen class itself is not passed on.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged

        GetStudentInYearGroup(cboYearGroup.Text)
    End Sub


    ''' <summary>
    ''' The list is cleared first, so a year group with no students leaves it empty. The yeargroup
    ''' text is added to the query through General.DBText, and rows come back ordered by last name.
    ''' On failure the error is logged and the reader closed; students added before the failure stay
    ''' listed.
    ''' </summary>
    Private Sub GetStudentInYearGroup(ByVal yeargroup As String)
        lsbStudent.Items.Clear()
        Dim strsql As String
        Dim StudReader As SqlDataReader
        Dim ItemX As ListViewItem

        Try
            strsql = "SELECT student_id as student_id,firstname,lastname FROM oldstudents WHERE yeargroup=" & General.DBText(yeargroup) & " ORDER BY lastname asc"
            StudReader = General.CreateReader(strsql)

            While StudReader.Read
                'Populate the list with student id, lastname, firstnames
                ItemX = lsbStudent.Items.Add(StudReader.Item("student_id").ToString)
                ' For a row with LastName "B" and FirstName "A" the subitem reads "B A"; a DBNull
                ' name turns into an empty string through ToString.
                ItemX.SubItems.Add(StudReader.Item("LastName").ToString & " " & StudReader.Item("FirstName").ToString)
            End While
            StudReader.Close()
            StudReader = Nothing


        Catch ex As Exception

            ' Log the information to the LogFile
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"

            If StudReader IsNot Nothing Then
                StudReader.Close()
                StudReader = Nothing
            End If
        End Try


    End Sub


#End Region
    ''' <summary>
    ''' Resets every entry control to blank text, today's date or no selection (index -1). With
    ''' cleartype True it also empties the student list and all ten specify lists; with False it
    ''' keeps those and clears only the offered-subjects list.
    ''' </summary>
    Private Sub ClearControlsOnForm(ByVal cleartype As Boolean)
        txtFirstname.Text = ""
        txtMiddlename.Text = ""
        txtLastName.Text = ""
        cboSex.SelectedIndex = -1
        dtpDOB.Value = Today
        dtpDOA.Value = Today
        txtPostalAddress.Text = ""
        txtResidentialAddress.Text = ""
        dtpDAC.Value = Today

        ' Setting Value outside the up-down's Minimum to Maximum range throws
        ' ArgumentOutOfRangeException, so 1 must stay within that range.
        nudCourseDuration.Value = 1
        picPhoto.Image = Nothing
        'FATHER DETAILS
        txtParentID.Text = ""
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
        'MOTHER DETAILS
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
        'GUARDIAN'S DETAILS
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
        'SPECIFY 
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
        cboHouse.SelectedIndex = -1
        cboClass.SelectedIndex = -1
        cboProgramme.SelectedIndex = -1
        cboFatherTitle.SelectedIndex = -1
        cboMotherTitle.SelectedIndex = -1
        cboGuardianTitle.SelectedIndex = -1
        cboStatus.SelectedIndex = -1
        cboResidenceType.SelectedIndex = -1
        cboSex.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1
        cboNationality.SelectedIndex = -1
        cboEducationLevel.SelectedIndex = -1
        txtPlaceOfBirth.Text = ""
        txtEmailAddress.Text = ""
        txtStudent_ID.Text = ""
        ' The integer 0 is converted implicitly, so the label shows "0".
        lblNoSubjectOffered.Text = 0
        If cleartype = True Then
            lsbStudent.Items.Clear()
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
        Else

            lvwSubStudOffered.Items.Clear()


        End If
    End Sub
#End Region
End Class
