' Handles a receipt form's money and printing steps: it adds a newly typed payment to the stored
' amount in tblStudentBill, reads the receipt counter and writes it back one higher, and prints a
' screen capture of the form. GetFormImage must run before pd prints, because pd_PrintPage only
' draws the formImage bitmap it leaves behind. The bill and counter-reading methods log errors
' through el and email them, while UpdateReceiptNo reports through GeneralError. All three return
' False or 0 instead of throwing.
Imports System.Data.SqlClient

Partial Public Class frmMonthlyReceiptPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the bill's current AmountPaid for the term and student shown on frmRetrieveReceipt,
    ''' adds the amount typed there, and writes the sum back with the same filter. True means the
    ''' UPDATE ran; False means an exception was caught.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill() As Boolean
        Dim rsBill As SqlDataReader

        Try


            Dim strSQL2 As String = "SELECT amountpaid FROM tblStudentbill where Term=" & _
                                        DBText(frmRetrieveReceipt.txtTerm.Text) & " AND AcademicYear=" & DBText("") & _
                                        " AND StudentID=" & DBText(frmRetrieveReceipt.lblStudentID.Text)

            rsBill = General.CreateReader(strSQL2)

            Dim currentValue As Decimal
            ' If several bill rows match, each one overwrites currentValue, so only the last row
            ' read counts; with no rows it stays 0.
            While rsBill.Read
                ' The stored decimal is kept with its cents, so 120.75 already paid
                ' plus "30" typed gives 150.75.
                currentValue = General.DBGetDecimal(rsBill.Item("amountpaid"))

            End While
            rsBill.Close()
            rsBill = Nothing

            Dim AmountPaid As Decimal
            ' Val reads only the leading number of the text, so "30abc" adds 30 and an empty or
            ' non-numeric box adds 0.
            AmountPaid = currentValue + Val(frmRetrieveReceipt.rtbAmountPaid.Text)

            Cursor = Cursors.WaitCursor
            Dim strSQL As String = "UPDATE tblStudentBill SET AmountPaid =" & DBNum(AmountPaid) & " where Term=" & DBText(frmRetrieveReceipt.txtTerm.Text) & " AND AcademicYear=" & DBText("") & " AND StudentID=" & DBText(frmRetrieveReceipt.lblStudentID.Text)
            Call General.ExecuteSQL(strSQL)
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            TransactionRollback()
            If rsBill Is Nothing = False Then
                rsBill.Close()
                rsBill = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body2 As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            Call General.SendEmail(body2)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Shows the counter in both receipt labels, e.g. 42 becomes "SFD42", stores that text in
    ''' ReceiptNumber and returns the number. With several rows the last one wins. With no rows the
    ''' labels keep their text and 0 is returned; on error Return Nothing also gives 0 for an
    ''' Integer.
    ''' </summary>
    Private Function GetAutomaticReceiptID() As Integer

        Dim strSQL As String
        Dim AutomaticID As Long
        Dim rs As SqlDataReader
        Try
            strSQL = "SELECT receiptno from receipt"

            rs = General.CreateReader(strSQL)
            Do While rs.Read

                AutomaticID = General.DBGetInteger(rs.Item("receiptno"))
                lblReceiptNumber.Text = "SFD" & AutomaticID
                lblDupReceiptNo.Text = "SFD" & AutomaticID
                ReceiptNumber = lblReceiptNumber.Text

            Loop
            rs.Close()
            rs = Nothing
            Return AutomaticID

        Catch ex As Exception
            If rs Is Nothing = False Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            Call General.SendEmail(body)
            Return Nothing
        End Try

    End Function


    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        e.Graphics.DrawImage(formImage, 100, 100)

    End Sub


    Private Sub GetFormImage()
        Dim g As System.Drawing.Graphics
        Dim formSize As Size
        ' Create graphic context to drawing area
        g = Me.CreateGraphics
        formSize = Me.Size
        If formImage IsNot Nothing Then formImage.Dispose()
        formImage = New Bitmap(formSize.Width, formSize.Height, g)
        Dim ig As Graphics = Graphics.FromImage(formImage)

        ' copy the screen to the graphic from the form top-left corner to
        ' the graphic to the right-bottom corner

        ' position the form image on form top-left client corner (excl the title bar)
        Dim hdcSource As IntPtr = g.GetHdc()

        Dim ihdcDest As IntPtr = ig.GetHdc()

        ' get the form border (frame) size
        Dim borderWidth As Integer = Me.Width - Me.ClientRectangle.Width
        ' The width and height differences are the frame sizes, so client size plus them is the
        ' outer size. An 800x600 form with a 784x561 client area gives 16 and 39, so the copy is
        ' 800x600, matching the bitmap; with both offsets 0 it starts at the client area's
        ' top-left on screen.
        Dim bottomHeight As Integer = Me.Height - Me.ClientRectangle.Height
        Dim titlebarHeight As Integer = 0

        Dim borderLeft As Integer = 0

        ' copy the form from the screen to the graphic
        Graphics.FromImage(formImage).CopyFromScreen(Me.PointToScreen(New Point(0 - borderLeft, 0 - titlebarHeight)), Point.Empty, New Size(Me.ClientRectangle.Width + borderWidth, Me.ClientRectangle.Height + bottomHeight))

        ' Release GDI objects
        g.ReleaseHdc(hdcSource)

        ig.ReleaseHdc(ihdcDest)
        ig.Dispose()
        g.Dispose()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes oldReceiptNo + 1 into receiptno, so 41 becomes 42. The UPDATE has no WHERE, so every
    ''' row of receipt gets the new value; passing what GetAutomaticReceiptID returned moves the
    ''' counter one past the number just shown.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean
        Dim strSQL As String
        Dim newReceiptNumber As Integer

        newReceiptNumber = oldReceiptNo + 1

        On Error GoTo Err_Handler
        Cursor = Cursors.WaitCursor
        ''Increments No in Store and update no
        strSQL = "UPDATE receipt SET receiptno =" & DBNum(newReceiptNumber)
        Call ExecuteSQL(strSQL)
        Cursor = Cursors.Default
        Return True

Err_Handler:
        Cursor = Cursors.Default
        Call GeneralError("Sales.UpdateReceiptNo", Err.GetException())
        Return False


    End Function



    ''' <summary>
    ''' Runs on the worker thread. Only when the ping succeeds does it insert a fixed row through
    ''' the linked server MYSQLONLINE using OPENQUERY; otherwise it does nothing.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If My.Computer.Network.Ping("203.0.113.10") Then
            'Connected to the Internet
            Dim strselect As String = "SELECT ID, FullName FROM onlinebank.activity"
            Dim strInsert As String = "INSERT OPENQUERY(MYSQLONLINE,'" & strselect & "')" & "VALUES (" & DBText("6") & "," & DBText("joh") & ")"
            Call ExecuteSQLReturn(strInsert)
        Else
            'Not Connected to the Internet
        End If


    End Sub

    Private Sub btnChangeFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FontDialog1.ShowDialog()


    End Sub


End Class
