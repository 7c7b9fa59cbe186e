Option Compare Text

Imports System.Data.SqlClient

Partial Public Class AddStudent

    ''' <summary>
    ''' Writes the new student (prefix plus number from auto_student_id), the photo and the
    ''' checked subjects in one transaction, and moves the parent counter past a new parent ID.
    ''' CurrentStudentID (bare number) and CurrentParentID are left set for the parent, other-info
    ''' and bill dialog that tsbSave opens next; tsbSave itself advances auto_student_id.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim cmd As SqlCommand
        Dim StudentID As String = stud_ID_Prefix & txtStudent_ID.Text
        Try
            Me.Cursor = Cursors.WaitCursor

            cmd = New SqlCommand("SELECT COUNT(*) FROM student WHERE student_ID=@student", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@student", StudentID)
            If CInt(cmd.ExecuteScalar()) > 0 Then
                Me.Cursor = Cursors.Default
                MsgBox("Student ID " & StudentID & " is already in use. Please change the student ID counter and try again", MsgBoxStyle.Exclamation, "ElneTec")
                Return False
            End If

            If picPhoto.Image IsNot Nothing Then
                ResizeImage()
                Dim ImageStream As New System.IO.MemoryStream
                picPhoto.Image.Save(ImageStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                bytBLOBData = ImageStream.ToArray
            Else
                bytBLOBData = Nothing
            End If

            TransactionBegin()

            cmd = New SqlCommand("INSERT INTO student (student_ID,firstname,middlenames,lastname,datebirth,dateadmitted,datecommenced,sex,class,physicaladdress,postaladdress,program,parentid,PhoneSMS,Nationality,noofyears,AdmissionYear,educationlevel,ResidenceType,ResidentialArea,house,EmailAddress,PlaceOfBirth,Image) " &
                "VALUES (@student,@first,@middle,@last,@dob,@doa,@dac,@sex,@class,@physical,@postal,@program,@parent,@phone,@nationality,@years," &
                "(SELECT TOP 1 ID FROM tblAcademicYear WHERE academicyear=@admissionyear),@edulevel,@residencetype,@area,@house,@email,@birthplace,@image)", HyperplusDB, HoldTransaction)
            With cmd.Parameters
                .AddWithValue("@student", StudentID)
                .AddWithValue("@first", Trim(txtFirstname.Text))
                .AddWithValue("@middle", Trim(txtMiddleName.Text))
                .AddWithValue("@last", Trim(txtLastName.Text))
                .AddWithValue("@dob", dtpDOB.Value.Date)
                .AddWithValue("@doa", dtpDOA.Value.Date)
                .AddWithValue("@dac", dtpDAC.Value.Date)
                .AddWithValue("@sex", ComboID(cboSex))
                .AddWithValue("@class", ComboID(cboClass))
                .AddWithValue("@physical", txtResidentialAddress.Text)
                .AddWithValue("@postal", txtPostalAddress.Text)
                .AddWithValue("@program", ComboID(cboProgramme))
                .AddWithValue("@parent", Trim(txtParentID.Text))
                .AddWithValue("@phone", txtPhoneSMS.Text)
                .AddWithValue("@nationality", ComboID(cboNationality))
                .AddWithValue("@years", nudCourseDuration.Text)
                .AddWithValue("@admissionyear", cboAcademicYear.Text)
                .AddWithValue("@edulevel", ComboID(cboEducationLevel))
                .AddWithValue("@residencetype", ComboID(cboResidenceType))
                .AddWithValue("@area", ComboID(cboResidencyArea))
                .AddWithValue("@house", ComboID(cboHouse))
                .AddWithValue("@email", Trim(txtEmailAddress.Text))
                .AddWithValue("@birthplace", txtPlaceOfBirth.Text)
                .Add("@image", SqlDbType.VarBinary, -1).Value = IIf(bytBLOBData Is Nothing, DBNull.Value, bytBLOBData)
            End With
            cmd.ExecuteNonQuery()

            GetWhichSubject()

            ' A parent ID at or above the counter is a new family, so the next student is offered
            ' the number after it. A lower ID links the student to an existing family.
            If Val(txtParentID.Text) >= intParentID Then
                cmd = New SqlCommand("UPDATE auto_parent_id SET auto_parent_id=@next", HyperplusDB, HoldTransaction)
                cmd.Parameters.AddWithValue("@next", CInt(Val(txtParentID.Text)) + 1)
                cmd.ExecuteNonQuery()
            End If

            TransactionCommit()

            General.CurrentStudentID = txtStudent_ID.Text
            General.CurrentParentID = CInt(Val(txtParentID.Text))
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            TransactionRollback()
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(stTrace)
            MsgBox("The student was not saved: " & ex.Message, MsgBoxStyle.Critical, "ElneTec")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The ID behind a combo's selected entry, or NULL when none (or the "add new" entry) is
    ''' chosen.
    ''' </summary>
    Private Function ComboID(ByVal cbo As ComboBox) As Object
        If TypeOf cbo.SelectedItem Is ListItemData AndAlso CInt(DBCombo(cbo)) <> -1 Then Return CInt(DBCombo(cbo))
        Return DBNull.Value
    End Function

End Class
