' Saves the credit rows of the student edit form and captures the student photo. SaveCredit
' inserts or updates each grid row in tblStudentCredit and copies each credit into the first free
' numbered CreditN slot of the matching tblStudentBill row. It then recomputes the student's
' TotalBill fee due from the grid totals. The camera handlers share the webcam field: one click
' starts it, capture or stop ends it, and the photo is written as the student ID plus .jpg in the
' configured folder. Option Compare Text makes the button-caption test case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True once every row is handled. Any exception is logged, emailed with its stack
    ''' trace, and reported as False.
    ''' </summary>
    Private Function SaveCredit() As Boolean
        ' dbReset stays at 1, except while a row's bill slots are being written, when it is 2.
        dbReset = 1
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sql As String
            Dim creditCounter As Integer
            Dim traverseCredit As Integer
            ' creditCounter is set only once, so each row's slot search starts at the slot where
            ' the previous row's search stopped.
            creditCounter = 1
            Dim NewFeeDue As Decimal
            Dim TotalCredit As Decimal
            Dim OriginalBill As Decimal
            Dim UnpaidBill As Decimal
            Dim FeeDue As Decimal
            ' Each row goes through three separate checks in order: insert, update, then bill
            ' slot. One row can take part in more than one of them.
            For traverseCredit = 0 To dgvCredit.Rows.Count - 1
                ' A row with no colCreditID, a term, a year and an empty colCredit is new and gets
                ' inserted.
                If dgvCredit.Rows(traverseCredit).Cells("colCreditID").Value Is Nothing Then
                    If Not dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value Is Nothing Then
                        If Not dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value Is Nothing Then
                            If dgvCredit.Rows(traverseCredit).Cells("colCredit").Value Is Nothing Then
                                sql = "INSERT INTO tblStudentCredit(StudentID,CreditType,Amount,term,academicyear) VALUES (" + General.DBText(txtStudent_ID.Text) + "," + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditType").Value.ToString) + "," + General.DBNum(dgvCredit.Rows(traverseCredit).Cells("colAmount").Value.ToString) + "," + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value.ToString) + "," + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value.ToString) + ")"
                                General.ExecuteSQL(sql)
                            End If
                        End If
                    End If
                End If
                ' A row with an ID, term, year and colCredit already set is updated in place by
                ' its ID.
                If Not dgvCredit.Rows(traverseCredit).Cells("colCreditID").Value Is Nothing Then
                    If Not dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value Is Nothing Then
                        If Not dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value Is Nothing Then
                            If Not dgvCredit.Rows(traverseCredit).Cells("colCredit").Value Is Nothing Then
                                sql = "UPDATE tblStudentCredit SET CreditType=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditType").Value.ToString) + ",term=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value.ToString) + ",academicyear=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value.ToString) + ",Amount=" + General.DBNum(dgvCredit.Rows(traverseCredit).Cells("colAmount").Value.ToString) + " WHERE ID=" + General.DBNum(dgvCredit.Rows(traverseCredit).Cells("colCreditID").Value.ToString)
                                General.ExecuteSQL(sql)
                            End If
                        End If
                    End If
                End If
                ' The bill-slot step runs for any row with a term, year and type, whether it was
                ' just inserted or updated, as long as a student ID is entered.
                If txtStudent_ID.Text <> String.Empty Then
                    If Not dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value Is Nothing Then
                        If Not dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value Is Nothing Then
                            If Not dgvCredit.Rows(traverseCredit).Cells("colCreditType").Value Is Nothing Then
                                If dbReset = 1 Then dbReset = 2
                                ' Probes CreditN columns upward, at most RowCount times. For
                                ' example, if Credit1 holds another type and Credit2 is null, the
                                ' Credit2 query returns no row, so slot 2 is written and the loop
                                ' ends.
                                For c_counter As Integer = 1 To dgvCredit.RowCount
                                    Dim dbcl As SqlDataReader = Nothing
                                    Dim TextTest As String = ""
                                    Dim updateText As String = ""
                                    Dim exists As Boolean = False
                                    ' Returns a row only when that slot is already filled for this
                                    ' student, term and year.
                                    TextTest = "SELECT Credit" & creditCounter & " FROM tblStudentBill WHERE StudentID =" + General.DBText(txtStudent_ID.Text) + " AND term=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value.ToString) + " AND academicyear=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value.ToString) + " AND Credit" & creditCounter & " Is Not Null"
                                    updateText = "UPDATE tblStudentBill SET Credit" & creditCounter & "=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditType").Value.ToString) + ",Credit" & creditCounter & "Amount=" + General.DBNum(dgvCredit.Rows(traverseCredit).Cells("colAmount").Value.ToString) + " WHERE StudentID=" + General.DBText(txtStudent_ID.Text) + " AND term=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditTerm").Value.ToString) + " AND academicyear=" + General.DBText(dgvCredit.Rows(traverseCredit).Cells("colCreditAcademicYear").Value.ToString)
                                    dbcl = General.CreateReader(TextTest)
                                    Dim creditSlotFree As Boolean = False
                                    ' A slot is free when empty or when it already holds this credit (saved again).
                                    If Not dbcl.Read() OrElse dbcl(0).ToString = dgvCredit.Rows(traverseCredit).Cells("colCreditType").Value.ToString Then creditSlotFree = True
                                    ' The reader is closed before ExecuteSQL runs on the slot.
                                    dbcl.Close()
                                    dbcl = Nothing
                                    If creditSlotFree Then
                                        General.ExecuteSQL(updateText)
                                        Exit For
                                    End If
                                    ' Advances only when the slot holds a different credit type.
                                    creditCounter += 1
                                Next
                                ' Sums colAmount, with an empty cell counted as 0. The text is
                                ' converted to Decimal, so non-numeric text throws and the method
                                ' returns False.
                                NewFeeDue += IIf(dgvCredit.Rows(traverseCredit).Cells("colAmount").Value.ToString = String.Empty, 0, dgvCredit.Rows(traverseCredit).Cells("colAmount").Value.ToString)
                                If Not dgvCredit.Rows(traverseCredit).Cells("colOriginalAmt").Value Is Nothing Then
                                    ' Only rows with colOriginalAmt set add to TotalCredit.
                                    TotalCredit += dgvCredit.Rows(traverseCredit).Cells("colOriginalAmt").Value.ToString
                                End If
                            End If
                        End If
                    End If
                End If
                dbReset = 1
            Next

            ' Example: a TotalCredit of 500 and a NewFeeDue of 300 give UnpaidBill 200, so FeeDue
            ' becomes OriginalBill + 200. Swapping the two numbers gives OriginalBill - 200.
            UnpaidBill = TotalCredit - NewFeeDue
            OriginalBill = GetTotalBillBefore(txtStudent_ID.Text)
            If TotalCredit > NewFeeDue Then
                FeeDue = OriginalBill + UnpaidBill
            ElseIf TotalCredit = NewFeeDue Then
                ' When the totals are equal, the update below is skipped, so this value is never
                ' written.
                FeeDue = TotalCredit
            Else
                FeeDue = OriginalBill - Math.Abs(UnpaidBill)
            End If
            If TotalCredit <> NewFeeDue Then
                sql = "UPDATE TotalBill SET feedue =" + General.DBNum(FeeDue) + " WHERE StudentID =" + General.DBText(txtStudent_ID.Text)
                General.ExecuteSQL(sql)
            End If
            Me.Cursor = Cursors.Default

            Return True

        Catch ex As Exception
            ' The error is logged and also emailed, together with its stack trace.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(ErrMsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the frame currently shown in picPhoto. The folder setting is joined directly to the
    ''' ID, so it must end with a separator.
    ''' </summary>
    Private Sub camSigCapture_Click(sender As Object, e As EventArgs) Handles camSigCapture.Click
        btnStartCam.Enabled = True
        btnSigVideoFormat.Visible = False
        camSigCapture.Visible = False
        camSigStop.Visible = False
        webcam.Stop()
        picPhoto.Image.Save(My.Settings.PhotoFolder + txtStudent_ID.Text + ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
        txtFilePath.Text = My.Settings.PhotoFolder + txtStudent_ID.Text + ".jpg"
    End Sub

    ''' <summary>
    ''' Each click builds a new WebCam bound to picPhoto. The button caption then decides between
    ''' starting the live feed and pasting a picture from the clipboard.
    ''' </summary>
    Private Sub btnSigStartCamera_Click(sender As Object, e As EventArgs) Handles btnStartCam.Click
        webcam = New WebCam()
        webcam.InitializeWebCam(picPhoto)
        If Trim(btnStartCam.Text) = "Start Camera" Then
            webcam.Start()
            camSigCapture.Visible = True
            btnSigVideoFormat.Visible = True
        Else
            Dim data As IDataObject
            Dim pastedImage As System.Drawing.Image
            data = Clipboard.GetDataObject()
            ' Only Bitmap clipboard data is accepted. Anything else saves nothing, but the caption
            ' is still reset.
            If data.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
                pastedImage = CType(data.GetData(GetType(System.Drawing.Bitmap)), System.Drawing.Image)
                picPhoto.Image = pastedImage
                pastedImage.Save(My.Settings.PhotoFolder + txtStudent_ID.Text + ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                txtFilePath.Text = My.Settings.PhotoFolder + txtStudent_ID.Text + ".jpg"
            End If
            ' Resetting the caption makes the next click start the camera.
            btnStartCam.Text = "Start Camera"
        End If
    End Sub

    ''' <summary>
    ''' Releases the webcam, so the format button only works again after a new start.
    ''' </summary>
    Private Sub camSigStop_Click(sender As Object, e As EventArgs) Handles camSigStop.Click
        webcam.Stop()
        webcam = Nothing
        btnStartCam.Enabled = True
        camSigCapture.Visible = False
        btnSigVideoFormat.Visible = False
        camSigStop.Visible = False
        btnClearImage.Visible = True
    End Sub
    Private Sub btnSigVideoSource_Click(sender As Object, e As EventArgs) Handles btnSigVideoFormat.Click
        ' The format button is visible only while the camera runs, so webcam is set when this is
        ' clicked.
        webcam.ResolutionSetting()
    End Sub

    Private Sub btnClearImage_Click(sender As Object, e As EventArgs) Handles btnClearImage.Click
        ' Clears only the picture box. The saved file and txtFilePath are left unchanged.
        picPhoto.Image = Nothing
    End Sub
End Class
