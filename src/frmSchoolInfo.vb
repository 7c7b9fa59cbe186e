' Loads the school details into the form with its text boxes disabled, and writes edits back with
' an UPDATE that has no WHERE clause, so every row of school_details gets the same values. A save
' must pass validation first, and a successful save reloads the form from the database. The logo
' moves as bytes: bytBLOBData keeps the bytes last read, and a save either reads the file named in
' txtFilePath or sends those kept bytes back. Option Compare Text makes the string comparisons
' here case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.IO

Public Class frmSchoolInfo
    Inherits BaseCodeForm
    Dim StartingOver As Boolean
    Dim OrigLoginID As String
    ''' <summary>
    ''' Set only by EditRecord, so EditRecord always returns the ID it was given.
    ''' </summary>
    Dim EditActiveID As Integer
    ''' <summary>
    ''' Shows the staff edit dialog modally and, once it closes, returns the recordID it was given.
    ''' </summary>
    Public Overrides Function EditRecord(recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditStaffInfo.ShowDialog()

        Return EditActiveID
    End Function
    ''' <summary>
    ''' Logo bytes from the most recent load, reused by SaveFormData when no new file was picked.
    ''' The loop never clears them, so if a reload reads no rows they keep their previous value.
    ''' </summary>
    Dim bytBLOBData() As Byte
    Dim imgDataNew As Byte
    ''' <summary>
    ''' Read once, when the form instance is created.
    ''' </summary>
    Dim connectionString As String = My.Settings.DBConnection
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs)


        If vbYes = MsgBox("Do you want to exit Student Info", vbCritical + vbYesNo + vbQuestion, "ElneTec") Then

            Me.Close()
        End If
    End Sub

    Private Sub frmSchoolInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Clears first so the fields stay blank if the query returns no rows. txtMotto and
        ' txtFilePath are not among the fields ClearForm resets.
        Call ClearForm()
        Call displaySchoolInfo()
    End Sub
    
    Private Sub ClearForm()
        'Return the form/s to default values
        txtSchoolID.Text = ""
        txtSchoolName.Text = ""
        txtLocation.Text = ""
        txtPostal.Text = ""
        txtTel.Text = ""
        txtFax.Text = ""
        txtEmailAddress.Text = ""
        txtWebAddress.Text = ""

        chkJHS.Checked = False
        chkSHS.Checked = False
        chkPrimary.Checked = False
        picPhoto.Image = Nothing

    End Sub
    Private Sub displaySchoolInfo()
        ' Text boxes start disabled, so the loaded values show read-only.
        DisableControl()

        On Error GoTo Label0

        Dim sql As String
        sql = "SELECT * FROM school_details"
        Dim sqlRdr As SqlDataReader
        sqlRdr = General.CreateReader(sql)
        ' Each row overwrites the fields, so when there are several rows the last one read is what
        ' shows.
        While (sqlRdr.Read())
            Me.txtSchoolID.Text = sqlRdr.Item("school_id").ToString
            Me.txtSchoolName.Text = sqlRdr.Item("school_name").ToString
            Me.txtLocation.Text = sqlRdr.Item("school_location").ToString
            Me.txtPostal.Text = sqlRdr.Item("school_postal").ToString
            Me.txtTel.Text = sqlRdr.Item("school_tel1").ToString
            ' txtMotto is stored in the school_tel2 column.
            Me.txtMotto.Text = sqlRdr.Item("school_tel2").ToString
            Me.txtFax.Text = sqlRdr.Item("school_fax").ToString
            Me.txtEmailAddress.Text = sqlRdr.Item("school_email").ToString
            Me.txtWebAddress.Text = sqlRdr.Item("school_web").ToString
            ' IIf evaluates both branches. Empty text gives False; any other text is converted to
            ' Boolean, so "True" ticks the box. Text that cannot convert throws and jumps to
            ' Label0. SaveFormData writes these flags as "True"/"False", which completes the round
            ' trip.
            Me.chkJHS.Checked = IIf(General.DBGetText(sqlRdr.Item("school_tel4")) = String.Empty, False, General.DBGetText(sqlRdr.Item("school_tel4")))
            Me.chkSHS.Checked = IIf(General.DBGetText(sqlRdr.Item("school_tel3")) = String.Empty, False, General.DBGetText(sqlRdr.Item("school_tel3")))
            Me.chkPrimary.Checked = IIf(General.DBGetText(sqlRdr.Item("school_fax2")) = String.Empty, False, General.DBGetText(sqlRdr.Item("school_fax2")))
            ' A null logo column cannot be assigned to a Byte array, so it throws and also ends up
            ' in Label0.
            bytBLOBData = sqlRdr.Item("school_logo")
        End While
        sqlRdr.Close()
        sqlRdr = Nothing
        If bytBLOBData IsNot Nothing Then
            ' The stream is left open, which Image.FromStream needs for as long as the image is in
            ' use.
            Dim mstream As New System.IO.MemoryStream(bytBLOBData)
            picPhoto.Image = System.Drawing.Bitmap.FromStream(mstream)
        End If
        Exit Sub

Label0:
        ' Reports the failure, then closes the reader if it is still open, ignoring any further
        ' errors.
        Call General.GeneralError("School Info.displaySchoolInfo()", Err.GetException)

        On Error Resume Next
        If Not sqlRdr Is Nothing Then
            sqlRdr.Close()
            sqlRdr = Nothing
        End If

    End Sub

   
    ''' <summary>
    ''' Order matters: validation gates the save, and the reload only runs when the save returns
    ''' True, which also disables the text boxes again.
    ''' </summary>
    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click
        ' Save data record to DB
        ' Validate form

        If Not Me.ValidateFormData Then Exit Sub

        ' Save form data
        If Not Me.SaveFormData() Then Exit Sub
        'And reload the Data form

        MsgBox("School details update was successful", vbExclamation, "ElneTec")
        Call displaySchoolInfo()
    End Sub

    ''' <summary>
    ''' Walks only the form's top-level Controls and matches the exact TextBox type, so boxes inside
    ''' containers and TextBox subclasses are left unchanged.
    ''' </summary>
    Private Sub DisableControl()
        For Loopcntr As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(Loopcntr).GetType Is GetType(TextBox) Then
                Me.Controls.Item(Loopcntr).Enabled = False
            End If
        Next Loopcntr
        Me.cmdModify.Text = "Modify"
    End Sub


    ''' <summary>
    ''' Checks the name, then location, telephone and postal. The first empty one gets focus and a
    ''' yellow background, and the method stops there with False. Nothing here sets the colour back.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo Label0
        If Me.txtSchoolName.Text = "" Then
            MsgBox("Please supply a School name", vbExclamation, "ElneTec")
            txtSchoolName.Focus()
            Me.txtSchoolName.BackColor = Color.Yellow

            Return False
        End If
        If Me.txtLocation.Text = "" Then
            MsgBox("Please supply a School Location", vbExclamation, "ElneTec")
            Me.txtLocation.Focus()
            Me.txtLocation.BackColor = Color.Yellow

            Return False
        End If
        If Me.txtTel.Text = "" Then
            MsgBox("Please supply a School telephone", vbExclamation, "ElneTec")
            Me.txtTel.Focus()
            Me.txtTel.BackColor = Color.Yellow

            Return False
        End If
        If Me.txtPostal.Text = "" Then
            MsgBox("Please supply a School postal address", vbExclamation, "ElneTec")
            Me.txtPostal.Focus()
            Me.txtPostal.BackColor = Color.Yellow

            Return False
        End If

        ' if all else fails ----
        Return True
Label0:
        Call General.GeneralError("Staff_Info.ValidateFormData", Err.GetException)
        Return False
    End Function

    Private Function SaveFormData() As Boolean
        ' Never changes from -1, so the update block below always runs.
        Dim intRecFound As Integer = -1
        Dim imgData() As Byte
        Dim oCon As New SqlConnection(connectionString)

        On Error GoTo CreateError

        Me.Cursor = Cursors.WaitCursor


        If intRecFound = -1 Then
            Dim iNumRecs As Integer
            iNumRecs = 0

            Dim insCmd As SqlCommand
            Dim newImageData() As Byte

            ' Without a WHERE clause, this statement rewrites every row of the table.
            insCmd = New SqlCommand("UPDATE school_Details SET " & _
                                                 "school_name=@txtSchoolName," & _
                                                 "school_location=@txtLocation," & _
                                                 "school_postal=@txtPostal," & _
                                                 "school_tel1=@txtTel," & _
                                                 "school_tel2=@txtMotto," & _
                                                 "school_fax=@txtFax," & _
                                                 "school_email= @txtEmailAddress," & _
                                                 "school_logo= @image," & _
                                                 "school_tel3= @chkSHS," & _
                                                 "school_tel4= @chkJHS," & _
                                                 "school_fax2= @chkPRIMARY," & _
                                                 "school_web= @txtWebAddress", oCon)


            ' Every text field is sent as VarChar with a size of 4000.
            Dim paramAssetNumber As New SqlParameter("@txtSchoolName", SqlDbType.VarChar, 4000)
            paramAssetNumber.Value = txtSchoolName.Text
            insCmd.Parameters.Add(paramAssetNumber)


            Dim paramAssetDesc As New SqlParameter("@txtLocation", SqlDbType.VarChar, 4000)
            paramAssetDesc.Value = txtLocation.Text
            insCmd.Parameters.Add(paramAssetDesc)

            Dim paramDateAcquired As New SqlParameter("@txtPostal", SqlDbType.VarChar, 4000)
            paramDateAcquired.Value = txtPostal.Text
            insCmd.Parameters.Add(paramDateAcquired)


            Dim paramOwner As New SqlParameter("@txtTel", SqlDbType.VarChar, 4000)
            paramOwner.Value = Me.txtTel.Text
            insCmd.Parameters.Add(paramOwner)


            Dim paramStatus As New SqlParameter("@txtMotto", SqlDbType.VarChar, 4000)
            paramStatus.Value = Me.txtMotto.Text
            insCmd.Parameters.Add(paramStatus)

            Dim paramAsset As New SqlParameter("@txtFax", SqlDbType.VarChar, 4000)
            paramAsset.Value = Me.txtFax.Text
            insCmd.Parameters.Add(paramAsset)

            Dim paramEmail As New SqlParameter("@txtEmailAddress", SqlDbType.VarChar, 4000)
            paramEmail.Value = Me.txtEmailAddress.Text
            insCmd.Parameters.Add(paramEmail)


            Dim paramWeb As New SqlParameter("@txtWebAddress", SqlDbType.VarChar, 4000)
            paramWeb.Value = Me.txtWebAddress.Text
            insCmd.Parameters.Add(paramWeb)

            ' The Boolean Checked value goes out as VarChar text such as "True" or "False", which
            ' displaySchoolInfo converts back to Boolean.
            Dim paramSHS As New SqlParameter("@chkSHS", SqlDbType.VarChar, 4000)
            paramSHS.Value = Me.chkSHS.Checked
            insCmd.Parameters.Add(paramSHS)

            Dim paramJHS As New SqlParameter("@chkJHS", SqlDbType.VarChar, 4000)
            paramJHS.Value = Me.chkJHS.Checked
            insCmd.Parameters.Add(paramJHS)
            Dim paramPrimary As New SqlParameter("@chkPRIMARY", SqlDbType.VarChar, 4000)
            paramPrimary.Value = Me.chkPrimary.Checked
            insCmd.Parameters.Add(paramPrimary)


            'Read in Image filename and convert to binary
            If txtFilePath.Text <> "" Then
                ' txtFilePath is filled by btnChangePix_Click when a picture is chosen.
                Dim fImage As New FileInfo(txtFilePath.Text)

                '...Holds the Image
                Dim oStream As Stream = fImage.OpenRead()

                '...Read in the picture as a byte()
                newImageData = New Byte(oStream.Length - 1) {}
                ' The whole file is read into a buffer sized to its length with a single Read
                ' call. The stream is not closed here.
                oStream.Read(newImageData, 0, fImage.Length)

                Dim paramImage As New SqlParameter("@Image", SqlDbType.VarBinary)
                paramImage.Value = newImageData
                insCmd.Parameters.Add(paramImage)
            Else
                ' With no new file, the bytes from the last load are sent back, so the stored logo
                ' stays the same.
                imgData = bytBLOBData

                Dim paramImage As New SqlParameter("@Image", SqlDbType.VarBinary)
                paramImage.Value = imgData
                insCmd.Parameters.Add(paramImage)
            End If
            ' END IMAGE
            oCon.Open()
            ' The connection is closed and disposed only on this success path.
            insCmd.ExecuteNonQuery()
            oCon.Close()
            oCon.Dispose()


            iNumRecs = iNumRecs + 1

        End If

        Me.Cursor = Cursors.Default


        Return True

CreateError:
        ' Resets the cursor and returns False, so cmdModify_Click shows no success message and
        ' does not reload.
        Me.Cursor = Cursors.Default

        Call General.GeneralError("Staff_Info.SaveFormData", Err.GetException)

        Return False

    End Function

    Private Sub btnChangePix_Click(sender As Object, e As EventArgs) Handles btnChangePix.Click

        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            ' FilterIndex counts from 1, so 4 selects the fourth pair in the filter string (JPEGs)
            ' as the default.
            .FilterIndex = 4
        End With


        If (ofdSelectPhoto.ShowDialog = DialogResult.OK) Then
            ' Only previews the picture; the database is not updated until a save reads the file
            ' from txtFilePath.
            picPhoto.Image = Image.FromFile(ofdSelectPhoto.FileName)
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            txtFilePath.Text = ofdSelectPhoto.FileName
        End If
    End Sub
End Class
