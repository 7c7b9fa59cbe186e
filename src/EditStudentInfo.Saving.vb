Option Compare Text

Imports System.IO
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Drawing
Imports Microsoft.Reporting.WinForms
Imports WebCam_Capture
Imports Microsoft.VisualBasic.FileIO

Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks one combo box, named by whichControl, against its allowed values. It sets an error on
    ''' that control and returns False as soon as a check fails. Under Option Compare Text the name
    ''' test ignores case, so "CBOSEX" also matches. A name that matches no branch falls through to
    ''' True.
    ''' </summary>
    Private Function ValidateComboBoxes(ByVal whichControl As Object) As Boolean
        ' Sex accepts only Male or Female after trimming, and the comparison ignores case because
        ' of Option Compare Text. setTxtSexValue runs before the test, whatever the combo holds.
        If whichControl = "cboSex" Then
            setTxtSexValue()
            ' Male skips the inner test entirely. Female reaches the Else and clears the provider.
            ' Any other text, including an empty one, sets the error and returns False. For
            ' example " female " trims to "female", which equals "Female" under text comparison
            ' and passes.
            If Trim(cboSex.Text) <> "Male" Then
                If Trim(cboSex.Text) <> "Female" Then
                    SexErrorProvider.SetError(cboSex, "Invalid sex selection. Select either 'Female' or 'Male'")
                    Return False
                Else
                    SexErrorProvider.Clear()
                End If
            End If
        End If

        ' An empty house is accepted without any search. Only non-empty text must match an entry
        ' in cboHouseTextArray.
        If whichControl = "cboHouse" Then
            If cboHouse.Text <> "" Then
                ' Array.BinarySearch needs cboHouseTextArray sorted in the default string order.
                ' It compares with case, unlike the Option Compare Text tests elsewhere in this
                ' file, so "blue" does not match "Blue". A negative result means there was no
                ' exact match.
                Dim PosIndex As Integer = Array.BinarySearch(cboHouseTextArray, cboHouse.Text)
                If PosIndex < 0 Then
                    HouseErrorProvider.SetError(cboHouse, "Invalid House selection.")
                    Return False
                Else
                    HouseErrorProvider.Clear()
                End If
            End If
        End If
        ' Same rule as the house check: empty text passes, and any other text must be found in the
        ' sorted cboProgrammeTextArray.
        If whichControl = "cboProgramme" Then
            If cboProgramme.Text <> "" Then
                Dim PosIndex As Integer = Array.BinarySearch(cboProgrammeTextArray, cboProgramme.Text)
                If PosIndex < 0 Then
                    ProgramErrorProvider.SetError(cboProgramme, "Invalid Programme selection.")
                    Return False
                Else
                    ProgramErrorProvider.Clear()
                End If
            End If
        End If
        If whichControl = "cboHouse" Then
            If cboHouse.Text <> "" Then

                Dim PosIndex As Integer = Array.BinarySearch(cboHouseTextArray, cboHouse.Text)
                If PosIndex < 0 Then
                    ProgramErrorProvider.SetError(cboHouse, "Invalid Programme selection.")
                    Return False
                Else
                    ProgramErrorProvider.Clear()
                End If
            End If
        End If

        ' Class is checked against cboClassTextArray, which must also be sorted for the binary
        ' search to find its entries.
        If whichControl = "cboClass" Then
            If cboClass.Text <> "" Then

                Dim PosIndex As Integer = Array.BinarySearch(cboClassTextArray, cboClass.Text)
                If PosIndex < 0 Then
                    ClassErrorProvider.SetError(cboClass, "Invalid Class selection.")
                    Return False
                Else
                    ClassErrorProvider.Clear()
                End If
            End If
        End If
        ' Reached only when the checked control passed, or when whichControl named none of the
        ' handled controls.
        Return True
    End Function

    ''' <summary>
    ''' Runs a caller-supplied SQL statement with one image parameter and returns the rows affected,
    ''' or 0 when anything throws. The connection is passed in and is never opened or closed here,
    ''' so it must already be open. On a closed connection ExecuteNonQuery throws and the result is
    ''' 0.
    ''' </summary>
    Public Function InsertUpdateImage(ByRef _SqlConnection As SqlConnection, _
                                      ByVal _SQL As String, _
                                      ByVal _Image As Image, _
                                      ByVal _ImageFieldName As String, _
                                      ByVal _ImageFormat As System.Drawing.Imaging.ImageFormat) As Integer

        ' Stays 0 unless ExecuteNonQuery completes, so 0 covers both a failure and a statement
        ' that matched no rows.
        Dim _Return As Integer = 0
        Try
            ' object for sql operation
            Dim _SqlCommand As New SqlCommand(_SQL, _SqlConnection)
            ' memory stream to save the image data
            Dim _MemoryStream As New MemoryStream()
            ' save image with specified image format
            _Image.Save(_MemoryStream, _ImageFormat)
            ' The parameter name is "@" plus _ImageFieldName, so _SQL must use that exact
            ' placeholder. For _ImageFieldName "Photo" the statement must contain @Photo. The
            ' bytes bound here are the image encoded in _ImageFormat, not its in-memory pixels.
            Dim imageParameter As New SqlParameter("@" + _ImageFieldName, SqlDbType.Image)
            ' set the value for image parameter as image bytes
            imageParameter.Value = _MemoryStream.ToArray()
            ' assign the parameter
            _SqlCommand.Parameters.Add(imageParameter)
            ' run sql command
            _Return = _SqlCommand.ExecuteNonQuery()
            ' dispose resources
            _SqlCommand.Dispose()
            _SqlCommand = Nothing
        Catch ex As Exception
            ' Failures are logged and emailed but not rethrown, so the caller learns of them only
            ' through the 0 result.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(ErrorMessage)
            Return 0
        End Try

        Return _Return
    End Function

    ''' <summary>
    ''' Copies the given rectangle of bmp into a new bitmap with the same pixel format and shows
    ''' that copy in picPhoto. bmp itself is left unchanged. The rectangle must lie inside bmp's
    ''' bounds, or Clone throws. For a 640 by 480 image, crop (80, 0, 480, 480) gives the centred
    ''' 480 by 480 square.
    ''' </summary>
    Private Sub CropBitmap(ByRef bmp As Bitmap, ByVal cropX As Integer, ByVal cropY As Integer, ByVal cropWidth As Integer, ByVal cropHeight As Integer)

        Dim rect As New Rectangle(cropX, cropY, cropWidth, cropHeight)
        Dim cropped As Bitmap = bmp.Clone(rect, bmp.PixelFormat)

        picPhoto.Image = cropped

    End Sub

    ''' <summary>
    ''' Stores the photo in picPhoto as JPEG bytes in the Image column of the Student row whose
    ''' Student_id matches txtStudent_ID. ResizeImage runs first, and nothing is written when
    ''' picPhoto holds no image afterwards.
    ''' </summary>
    Private Sub UploadImage()
        Try
            ResizeImage()

            ' The test comes after ResizeImage, so it sees whatever image that call leaves in
            ' picPhoto.
            If picPhoto.Image IsNot Nothing Then
                Dim ImageConn As New SqlConnection(connectionString)
                Dim ImageCmd As New SqlCommand("UPDATE Student SET Image=@image WHERE Student_id=@studentid", ImageConn)
                ImageCmd.Parameters.AddWithValue("@studentid", txtStudent_ID.Text)
                Dim ImageStream As New System.IO.MemoryStream
                ' Saving with ImageFormat.Jpeg re-encodes the picture whatever format it was
                ' loaded in, so the stored bytes are JPEG data.
                picPhoto.Image.Save(ImageStream, System.Drawing.Imaging.ImageFormat.Jpeg)


                Dim ImageBuf() As Byte = ImageStream.ToArray
                Dim ImageParameter As New SqlParameter("@Image", SqlDbType.VarBinary)
                ImageParameter.Value = ImageBuf
                ImageCmd.Parameters.Add(ImageParameter)
                ' The connection is opened only after the command and both parameters are ready,
                ' and it is closed right after the single update.
                ImageConn.Open()
                ImageCmd.ExecuteNonQuery()
                ImageConn.Close()
                ImageConn.Dispose()

            End If
        Catch ex As Exception
            ' Errors are logged and emailed but not shown or rethrown, so the caller carries on as
            ' though the upload had worked.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(ErrorMessage)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the whole form back to the database: the student row, the current term's assessment
    ''' class, the father, mother and guardian rows, the other-info and medical rows, and the
    ''' subject list. All of it runs between TransactionBegin and TransactionCommit. The first
    ''' exception jumps to the Catch, which calls TransactionRollback and returns False. True means
    ''' every statement completed.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim ErrorMessage As String
        Dim connStudent As New SqlConnection(connectionString)
        Dim reader As SqlDataReader
        Dim strsqlStudent As String
        ' Each counter receives the result of a SELECT count(*) query and decides between INSERT
        ' and UPDATE for that table.
        Dim nFatherCounter As Integer
        Dim nMotherCounter As Integer
        Dim nGuardianCounter As Integer
        Dim nStudentOtherInfo As Integer


        Try

            ' The wait cursor is set back to the default only on the success path.
            Me.Cursor = Cursors.WaitCursor
            General.TransactionBegin()



            ' Combo-backed columns take SelectedValue, the bound value, rather than the shown
            ' text. Free-text fields take the text box contents. The row is found by
            ' txtStudent_ID, and this statement does not change that ID.
            strsqlStudent = "UPDATE student SET " & _
                            "firstname = " & General.DBText(txtFirstname.Text) & "," & _
                            "middlenames = " & General.DBText(txtMiddlename.Text) & "," & _
                            "lastname = " & General.DBText(txtLastName.Text) & "," & _
                            "datebirth = " & General.DBDate(dtpDOB.Value) & "," & _
                            "dateadmitted = " & General.DBDate(dtpDOA.Value) & "," & _
                            "sex = " & General.DBNum(cboSex.SelectedValue) & "," & _
                            "class = " & General.DBNum(cboClass.SelectedValue) & "," & _
                            "physicaladdress = " & General.DBText(txtResidentialAddress.Text) & "," & _
                            "postaladdress = " & General.DBText(txtPostalAddress.Text) & "," & _
                            "program = " & General.DBNum(cboProgramme.SelectedValue) & "," & _
                            "parentid = " & General.DBText(txtParentID.Text) & "," & _
                            "PhoneSMS = " & General.DBText(txtPhoneSMS.Text) & "," & _
                            "PlaceOfBirth = " & General.DBText(txtPlaceOfBirth.Text) & "," & _
                            "EmailAddress = " & General.DBText(Trim(txtEmailAddress.Text)) & "," & _
                            "Nationality = " & General.DBNum(cboNationality.SelectedValue) & "," & _
                            "datecommenced = " & General.DBDate(dtpDAC.Value) & "," & _
                            "noofyears = " & General.DBText(nudCourseDuration.Text) & "," & _
                            "AdmissionYear = " & General.DBText(cboAcademicYear.SelectedValue) & "," & _
                            "educationlevel = " & General.DBNum(cboEducationLevel.SelectedValue) & "," & _
                            "Status = " & General.DBNum(cboStatus.SelectedValue) & "," & _
                            "ResidenceType = " & General.DBNum(cboResidenceType.SelectedValue) & "," & _
                            "ResidentialArea = " & General.DBNum(cboResidentialArea.SelectedValue) & "," & _
                           "house = " & General.DBNum(cboHouse.SelectedValue) & _
                            " WHERE student_id =" & General.DBText(txtStudent_ID.Text)

            General.ExecuteSQL(strsqlStudent)

            ' Only the assessment row for the current academic year and term gets the new class.
            ' Rows for other terms keep the class they had.
            strsqlStudent = "UPDATE ContinuousAssessment SET " & _
                   "class = " & General.DBNum(cboClass.SelectedValue) & _
                    " WHERE student_id =" & General.DBText(txtStudent_ID.Text) & _
                    " AND academicyear=" & General.DBText(General.CurrentAcademicYear) & _
                    " AND Term=" & General.DBText(General.CurrentTerm)

            General.ExecuteSQL(strsqlStudent)


            ' Existing parent rows are looked up by txtOldParentID, while every write below stores
            ' txtParentID. For example, if the field changes from P01 to P02, rows under P01 are
            ' counted here and the UPDATE moves them to P02.
            strsqlStudent = "SELECT count(*) AS FatherCounter FROM tblFather where stu_parentID=" & General.DBText(txtOldParentID.Text)

            reader = General.CreateReader(strsqlStudent)
            ' count(*) returns exactly one row, so the loop runs once and sets the counter.
            While reader.Read
                nFatherCounter = CInt(reader("FatherCounter")) ' reader.GetValue(index) - returns object
            End While
            reader.Close()
            reader = Nothing

            ' With no father row, one is inserted only when both first and last names are filled
            ' in. Otherwise no row is created and nothing is written for the father.
            If nFatherCounter = 0 Then

                If txtFatherFirstName.Text <> String.Empty And txtFatherLastName.Text <> String.Empty Then
                    'do nothing if either the surname or the firstname field is empty

                    strsqlStudent = "INSERT INTO tblFather " & _
                           "(f_title,fatherfirstname,fatherlastname,f_occupation,f_religion,f_education,f_physicaladdress,f_postaladdress,F_CellPhone,f_emailaddress,stu_parentID) " & _
                           "VALUES (" & General.DBNum(cboFatherTitle.SelectedValue) & "," & General.DBText(txtFatherFirstName.Text) & "," & General.DBText(txtFatherLastName.Text) & "," & General.DBText(txtFatherOccupation.Text) & "," & General.DBText(txtFatherReligion.Text) & "," & General.DBText(txtFatherEduLevel.Text) & "," & General.DBText(txtFatherResidentialAddress.Text) & "," & General.DBText(txtFatherPostalAddress.Text) & "," & General.DBText(txtFatherPhone.Text) & "," & General.DBText(txtFatherEmailAddress.Text) & "," & General.DBText(txtParentID.Text) & ")"

                    General.ExecuteSQLReturn(strsqlStudent)

                End If
            Else
                ' When a father row exists, every column is overwritten with the current form
                ' values, blanks included. Clearing the names on the form therefore empties them
                ' in the table rather than deleting the row.
                strsqlStudent = "UPDATE tblFather SET " & _
                                "f_title = " & General.DBNum(cboFatherTitle.SelectedValue) & "," & _
                                "fatherfirstname = " & General.DBText(txtFatherFirstName.Text) & "," & _
                                "fatherlastname = " & General.DBText(txtFatherLastName.Text) & "," & _
                                "f_occupation = " & General.DBText(txtFatherOccupation.Text) & "," & _
                                "f_religion = " & General.DBText(txtFatherReligion.Text) & "," & _
                                "f_education = " & General.DBText(txtFatherEduLevel.Text) & "," & _
                                "f_physicaladdress = " & General.DBText(txtFatherResidentialAddress.Text) & "," & _
                                "f_postaladdress = " & General.DBText(txtFatherPostalAddress.Text) & "," & _
                                "f_cellphone = " & General.DBText(txtFatherPhone.Text) & "," & _
                                "stu_parentID = " & General.DBText(txtParentID.Text) & "," & _
                                "f_emailaddress = " & General.DBText(txtFatherEmailAddress.Text) & _
                                " WHERE stu_parentID =" & General.DBText(txtOldParentID.Text)

                General.ExecuteSQL(strsqlStudent)


            End If


            ' Mother rows follow the father's rule. They are counted under the old parent ID and
            ' inserted under the new one only when both names are present. Otherwise they are
            ' updated and moved to the new ID.
            strsqlStudent = "SELECT count(*) AS MotherCounter FROM tblMother where stu_parentID=" & General.DBText(txtOldParentID.Text)

            reader = General.CreateReader(strsqlStudent)
            While reader.Read
                nMotherCounter = CInt(reader("MotherCounter")) ' reader.GetValue(index) - returns object
            End While
            reader.Close()
            reader = Nothing

            If nMotherCounter = 0 Then

                If txtMotherFirstName.Text <> String.Empty And txtMotherLastName.Text <> String.Empty Then
                    'do nothing if either the surname or the firstname field is empty

                    strsqlStudent = "INSERT INTO tblMother " & _
                           "(m_title,motherfirstname,motherlastname,m_occupation,m_religion,m_education,m_physicaladdress,m_postaladdress,m_cellphone,m_emailaddress,stu_parentID) " & _
                           "VALUES (" & General.DBNum(cboMotherTitle.SelectedValue) & "," & General.DBText(txtMotherFirstName.Text) & "," & General.DBText(txtMotherLastName.Text) & "," & General.DBText(txtMotherOccupation.Text) & "," & General.DBText(txtMotherReligion.Text) & "," & General.DBText(txtMotherEduLevel.Text) & "," & General.DBText(txtMotherResidentialAddress.Text) & "," & General.DBText(txtMotherPostalAddress.Text) & "," & General.DBText(txtMotherPhone.Text) & "," & General.DBText(txtMotherEmailAddress.Text) & "," & General.DBText(txtParentID.Text) & ")"

                    General.ExecuteSQLReturn(strsqlStudent)

                End If
            Else
                ' As with the father, an existing mother row is overwritten field by field, blanks
                ' included.
                strsqlStudent = "UPDATE tblMother SET " & _
                                "m_title = " & General.DBNum(cboMotherTitle.SelectedValue) & "," & _
                                "motherfirstname = " & General.DBText(txtMotherFirstName.Text) & "," & _
                                "motherlastname = " & General.DBText(txtMotherLastName.Text) & "," & _
                                "m_occupation = " & General.DBText(txtMotherOccupation.Text) & "," & _
                                "m_religion = " & General.DBText(txtMotherReligion.Text) & "," & _
                                "m_education = " & General.DBText(txtMotherEduLevel.Text) & "," & _
                                "m_physicaladdress = " & General.DBText(txtMotherResidentialAddress.Text) & "," & _
                                "m_postaladdress = " & General.DBText(txtMotherPostalAddress.Text) & "," & _
                                "m_cellphone = " & General.DBText(txtMotherPhone.Text) & "," & _
                                "stu_parentID = " & General.DBText(txtParentID.Text) & "," & _
                                "m_emailaddress = " & General.DBText(txtMotherEmailAddress.Text) & _
                                " WHERE stu_parentID =" & General.DBText(txtOldParentID.Text)

                General.ExecuteSQL(strsqlStudent)


            End If


            ' Guardian rows use the same old-ID count, with the relationship column added to both
            ' the insert and the update.
            strsqlStudent = "SELECT count(*) AS GuardianCounter FROM tblGuardian where stu_parentID=" & General.DBText(txtOldParentID.Text)

            reader = General.CreateReader(strsqlStudent)
            While reader.Read
                nGuardianCounter = CInt(reader("GuardianCounter")) ' reader.GetValue(index) - returns object
            End While
            reader.Close()
            reader = Nothing

            If nGuardianCounter = 0 Then

                If txtGuardianFirstName.Text <> String.Empty And txtGuardianLastName.Text <> String.Empty Then
                    'do nothing if either the surname or the firstname field is empty

                    strsqlStudent = "INSERT INTO tblGuardian " & _
                           "(G_title,G_firstname,G_lastname,G_occupation,G_religion,G_education,G_physicaladdress,G_postaddress,G_cellphone,G_emailaddress,G_relationship,stu_parentID) " & _
                           "VALUES (" & General.DBNum(cboGuardianTitle.SelectedValue) & "," & General.DBText(txtGuardianFirstName.Text) & "," & General.DBText(txtGuardianLastName.Text) & "," & General.DBText(txtGuardianOccupation.Text) & "," & General.DBText(txtGuardianReligion.Text) & "," & General.DBText(txtGuardianEduLevel.Text) & "," & General.DBText(txtGuardianResidentialAddress.Text) & "," & General.DBText(txtGuardianPostalAddress.Text) & "," & General.DBText(txtGuardianPhone.Text) & "," & General.DBText(txtGuardianEmailAddress.Text) & "," & General.DBText(txtGuardianRelationToStudent.Text) & "," & General.DBText(txtParentID.Text) & ")"

                    General.ExecuteSQLReturn(strsqlStudent)

                End If
            Else

                ' The guardian update also writes G_relationship and moves stu_parentID to the
                ' current ID.
                strsqlStudent = "UPDATE tblGuardian SET " & _
                                "G_title = " & General.DBNum(cboGuardianTitle.SelectedValue) & "," & _
                                "G_firstname = " & General.DBText(txtGuardianFirstName.Text) & "," & _
                                "G_lastname = " & General.DBText(txtGuardianLastName.Text) & "," & _
                                "G_occupation = " & General.DBText(txtGuardianOccupation.Text) & "," & _
                                "G_religion = " & General.DBText(txtGuardianReligion.Text) & "," & _
                                "G_education = " & General.DBText(txtGuardianEduLevel.Text) & "," & _
                                "G_physicaladdress = " & General.DBText(txtGuardianResidentialAddress.Text) & "," & _
                                "G_postaddress = " & General.DBText(txtGuardianPostalAddress.Text) & "," & _
                                "G_cellphone = " & General.DBText(txtGuardianPhone.Text) & "," & _
                                "G_emailaddress = " & General.DBText(txtGuardianEmailAddress.Text) & "," & _
                                "G_relationship = " & General.DBText(txtGuardianRelationToStudent.Text) & "," & _
                                "stu_parentID = " & General.DBText(txtParentID.Text) & _
                                " WHERE stu_parentID =" & General.DBText(txtOldParentID.Text)

                General.ExecuteSQL(strsqlStudent)

            End If


            ' Other-info rows are keyed by student ID, not parent ID. Only specify pairs 1 to 5
            ' are stored here, while the printed sheet reads all ten.
            strsqlStudent = "SELECT count(*) AS noofstudentid FROM studentotherinfo where student_ID=" & General.DBText(txtStudent_ID.Text)


            reader = General.CreateReader(strsqlStudent)
            While reader.Read
                nStudentOtherInfo = CInt(reader("noofstudentid"))
            End While
            reader.Close()
            reader = Nothing

            ' A count of zero leads to a fresh insert. Any other count updates every row for this
            ' student.
            If nStudentOtherInfo = 0 Then

                strsqlStudent = "INSERT INTO studentotherinfo " & _
                    "(specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,student_id) " & _
                    "VALUES (" & _
                    General.DBCombo(cboSpecify1) & "," & General.DBText(txtSpecify1.Text) & "," & _
                    General.DBCombo(cboSpecify2) & "," & General.DBText(txtSpecify2.Text) & "," & _
                    General.DBCombo(cboSpecify3) & "," & General.DBText(txtSpecify3.Text) & "," & _
                    General.DBCombo(cboSpecify4) & "," & General.DBText(txtSpecify4.Text) & "," & _
                    General.DBCombo(cboSpecify5) & "," & General.DBText(txtSpecify5.Text) & "," & _
                    General.DBText(txtStudent_ID.Text) & ")"
                General.ExecuteSQLReturn(strsqlStudent)
            Else

                strsqlStudent = "UPDATE studentotherinfo SET " & _
                    "specify1 = " & General.DBCombo(cboSpecify1) & _
                    ",otherinfo1 = " & General.DBText(txtSpecify1.Text) & _
                    ",specify2 = " & General.DBCombo(cboSpecify2) & _
                    ",otherinfo2 = " & General.DBText(txtSpecify2.Text) & _
                    ",specify3 = " & General.DBCombo(cboSpecify3) & _
                    ",otherinfo3 = " & General.DBText(txtSpecify3.Text) & _
                    ",specify4 = " & General.DBCombo(cboSpecify4) & _
                    ",otherinfo4 = " & General.DBText(txtSpecify4.Text) & _
                    ",specify5 = " & General.DBCombo(cboSpecify5) & _
                    ",otherinfo5 = " & General.DBText(txtSpecify5.Text) & _
                    " WHERE student_id =" & General.DBText(txtStudent_ID.Text)

                General.ExecuteSQL(strsqlStudent)
            End If

            ' nStudentOtherInfo is reused for the medical count. Because count(*) always yields a
            ' row, the value left from the other-info query is replaced before it is tested.
            strsqlStudent = "SELECT count(*) AS noofstudentid FROM medinfo where student_ID=" & General.DBText(txtStudent_ID.Text)


            reader = General.CreateReader(strsqlStudent)
            While reader.Read
                nStudentOtherInfo = CInt(reader("noofstudentid"))
            End While
            reader.Close()
            reader = Nothing

            If nStudentOtherInfo = 0 Then

                ' Medical details are five pairs, each a combo and a text box, written together
                ' with the student ID.
                strsqlStudent = "INSERT INTO medinfo " & _
                    "(med1,info1,med2,info2,med3,info3,med4,info4,med5,info5,student_id) " & _
                    "VALUES (" & _
                    General.DBCombo(cbomed1) & "," & General.DBText(txtmed1.Text) & "," & _
                    General.DBCombo(cbomed2) & "," & General.DBText(txtmed2.Text) & "," & _
                    General.DBCombo(cbomed3) & "," & General.DBText(txtmed3.Text) & "," & _
                    General.DBCombo(cbomed4) & "," & General.DBText(txtmed4.Text) & "," & _
                    General.DBCombo(cbomed5) & "," & General.DBText(txtmed5.Text) & "," & _
                    General.DBText(txtStudent_ID.Text) & ")"
                General.ExecuteSQLReturn(strsqlStudent)
            Else

                strsqlStudent = "UPDATE medinfo SET " & _
                    "med1 = " & General.DBCombo(cbomed1) & _
                    ",info1 = " & General.DBText(txtmed1.Text) & _
                    ",med2 = " & General.DBCombo(cbomed2) & _
                    ",info2 = " & General.DBText(txtmed2.Text) & _
                    ",med3 = " & General.DBCombo(cbomed3) & _
                    ",info3 = " & General.DBText(txtmed3.Text) & _
                    ",med4 = " & General.DBCombo(cbomed4) & _
                    ",info4 = " & General.DBText(txtmed4.Text) & _
                    ",med5 = " & General.DBCombo(cbomed5) & _
                    ",info5 = " & General.DBText(txtmed5.Text) & _
                    " WHERE student_id =" & General.DBText(txtStudent_ID.Text)

                General.ExecuteSQL(strsqlStudent)
            End If

            ' The subject list is replaced, not merged. Every existing subject row for the student
            ' is deleted, and the items in the list view are then inserted again. An empty list
            ' view leaves the student with no subject rows.
            strsqlStudent = "DELETE FROM studentsubject where student_id =" & General.DBText(txtStudent_ID.Text)
            General.ExecuteSQL(strsqlStudent)

            Dim n As Integer = lvwSubStudOffered.Items.Count - 1
            Dim I As Integer = 0
            Dim SubcourseID As Integer
            For I = I To n
                ' GetSubjectID turns each item's text into the subject value before insertion. A
                ' subject listed twice is inserted twice.
                SubcourseID = GetSubjectID(lvwSubStudOffered.Items(I).Text)
                strsqlStudent = "INSERT INTO studentsubject " & _
                "(subject,student_id) " & _
                "VALUES (" & General.DBNum(SubcourseID) & "," & General.DBText(txtStudent_ID.Text) & ")"
                General.ExecuteSQLReturn(strsqlStudent)
            Next

            ' Commit is reached only when every statement above ran without throwing.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception

            ' The rollback comes before the logging and the email, and False is the only signal
            ' the caller gets.
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(ErrorMessage)
            Return False

        End Try


    End Function

    Private Function SaveAttendanceCont() As Boolean


    End Function

    ''' <summary>
    ''' Rebuilds PrintStudentInfo so that it describes the form as it stands, inside a transaction
    ''' like SaveFormData. Any exception rolls back and returns False.
    ''' </summary>
    Private Function SaveFormDataForPrinting() As Boolean
        Dim ErrorMessage As String
        Dim strsql As String

        Try

            Me.Cursor = Cursors.WaitCursor
            General.TransactionBegin()


            ' Every existing row is deleted first, so after a successful run the table holds only
            ' the single row inserted below.
            strsql = "DELETE FROM PrintStudentInfo"
            General.ExecuteSQL(strsql)


            ' Unlike SaveFormData, combo boxes contribute their shown Text, not SelectedValue, so
            ' the row holds the displayed wording. Each name is joined with single spaces. A blank
            ' middle name gives "First  Last" with two spaces, and a parent with both names blank
            ' gets a name of one space.
            strsql = ("INSERT INTO PrintStudentInfo " & _
                    "(Studentname,StudentID,Nationality,Status,datebirth,dateadmitted,sex,classForm,physicaladdress,postaladdress,program,parentid,educationlevel,house,POB,f_title,fatherName,f_occupation,f_religion,f_education,f_physicaladdress,f_postaladdress,F_CellPhone,f_emailaddress,m_title,mothername,m_occupation,m_religion,m_education,m_physicaladdress,m_postaladdress,m_cellphone,m_emailaddress,G_title,G_name,G_occupation,G_religion,G_education,G_physicaladdress,G_postaddress,G_cellphone,G_emailaddress,G_relationship) " & _
                    "Values (" & _
                    General.DBText(txtFirstname.Text & " " & txtMiddlename.Text & " " & txtLastName.Text) & "," & _
                    General.DBText(txtStudent_ID.Text) & "," & _
                    General.DBText(cboNationality.Text) & "," & _
                    General.DBText(cboStatus.Text) & "," & _
                    General.DBDate(dtpDOB.Value) & "," & _
                    General.DBDate(dtpDOA.Value) & "," & _
                    General.DBText(cboSex.Text) & "," & _
                    General.DBText(cboClass.Text) & "," & _
                    General.DBText(txtResidentialAddress.Text) & "," & _
                    General.DBText(txtPostalAddress.Text) & "," & _
                    General.DBText(cboProgramme.Text) & "," & _
                    General.DBText(txtParentID.Text) & "," & _
                    General.DBText(cboEducationLevel.Text) & "," & _
                    General.DBText(cboHouse.Text) & "," & _
                     General.DBText(txtPlaceOfBirth.Text) & "," & _
                     General.DBText(cboFatherTitle.Text) & "," & _
                     General.DBText(txtFatherFirstName.Text & " " & txtFatherLastName.Text) & "," & _
                     General.DBText(txtFatherOccupation.Text) & "," & _
                     General.DBText(txtFatherReligion.Text) & "," & _
                     General.DBText(txtFatherEduLevel.Text) & "," & _
                     General.DBText(txtFatherResidentialAddress.Text) & "," & _
                     General.DBText(txtFatherPostalAddress.Text) & "," & _
                     General.DBText(txtFatherPhone.Text) & "," & _
                     General.DBText(txtFatherEmailAddress.Text) & "," & _
                     General.DBText(cboMotherTitle.Text) & "," & _
                     General.DBText(txtMotherFirstName.Text & " " & txtMotherLastName.Text) & "," & _
                     General.DBText(txtMotherOccupation.Text) & "," & _
                     General.DBText(txtMotherReligion.Text) & "," & _
                     General.DBText(txtMotherEduLevel.Text) & "," & _
                     General.DBText(txtMotherResidentialAddress.Text) & "," & _
                     General.DBText(txtMotherPostalAddress.Text) & "," & _
                     General.DBText(txtMotherPhone.Text) & "," & _
                     General.DBText(txtMotherEmailAddress.Text) & "," & _
                     General.DBText(cboGuardianTitle.Text) & "," & _
                     General.DBText(txtGuardianFirstName.Text & " " & txtGuardianLastName.Text) & "," & _
                     General.DBText(txtGuardianOccupation.Text) & "," & _
                     General.DBText(txtGuardianReligion.Text) & "," & _
                     General.DBText(txtGuardianEduLevel.Text) & "," & _
                     General.DBText(txtGuardianResidentialAddress.Text) & "," & _
                     General.DBText(txtGuardianPostalAddress.Text) & "," & _
                     General.DBText(txtGuardianPhone.Text) & "," & _
                     General.DBText(txtGuardianEmailAddress.Text) & "," & _
                     General.DBText(txtGuardianRelationToStudent.Text) & ")")


            ' This insert goes through ExecuteSQLReturn, as every INSERT in this file does, while
            ' the delete uses ExecuteSQL.
            General.ExecuteSQLReturn(strsql)

            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception

            ' As in SaveFormData, the error is rolled back, logged and emailed, and the caller
            ' learns of it only through False.
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(ErrorMessage)
            Return False

        End Try


    End Function

End Class
