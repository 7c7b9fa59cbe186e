' Handles the payment-entry steps of the monthly fee receipt form. Key handlers keep the amount
' boxes to digits, backspace and a single period. The preview button first asks the database
' whether the student still owes money, then checks the form fields, and only then opens the
' receipt preview dialog in "New" mode. The payment-method checkboxes switch their own input boxes
' on or off, and a helper fills the academic year list from the Year table. Option Compare Text
' makes the string comparisons in this file ignore case.
Option Compare Text

Imports System.Data.SqlClient
Partial Public Class frmReceiveMonthlyFees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters keystrokes for an amount box. A digit or backspace (Keys.Back, code 8) goes through,
    ''' and a period (code 46) goes through only while the text has no period yet. Any other
    ''' character is blocked by setting e.Handled to True. For example, with "12.5" in the box,
    ''' typing "." or "a" is rejected and typing "7" is accepted.
    ''' </summary>
    Private Sub rtbPTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Fail validation if there is already a period in the textbox.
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
    ''' Uses the same keystroke rule as rtbPTA_KeyPress: digits, backspace and at most one period.
    ''' </summary>
    Private Sub rtbSaleables_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Fail validation if there is already a period in the textbox.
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
    ''' Uses the same keystroke rule for the check amount box, which is wired through its Handles
    ''' clause.
    ''' </summary>
    Private Sub rtbCheckAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCheckAmount.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Fail validation if there is already a period in the textbox.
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
    ''' The database balance check runs before the field checks, so a student with nothing owed gets
    ''' the balance message even if fields are also empty. The dialog opens only when both checks
    ''' return True.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If Not FindBill() Then Exit Sub
        If Not ValidateFormData() Then Exit Sub
        frmMonthlyReceiptPreview.Tag = "New"
        frmMonthlyReceiptPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only when the query finds a positive unpaid amount for the student in
    ''' lblStudentID. It returns False after showing a message when nothing is owed, and also
    ''' returns False when any error occurs.
    ''' </summary>
    Private Function FindBill() As Boolean
        Dim strSQL As String
        Dim dtrData As SqlClient.SqlDataReader = Nothing
        Dim decLeftAmount As Decimal

        Try
            ' A null amountpaid counts as 0. For example, feedue 500 with amountpaid NULL gives
            ' AmountLeft 500. Feedue 500 with amountpaid 500 fails the WHERE test, so no row is
            ' returned.
            strSQL = "SELECT (feedue -  CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END) As AmountLeft FROM TotalBill WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND (feedue > CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END)"

            dtrData = General.CreateReader(strSQL)
            ' When several rows match, each read overwrites decLeftAmount, so the value from the
            ' last row read is the one kept.
            While dtrData.Read
                decLeftAmount = General.DBGetDecimal(dtrData.Item("AmountLeft"))
            End While
            dtrData.Close()
            dtrData = Nothing

            ' If no row came back, decLeftAmount keeps its default of 0, which leads to this
            ' "nothing outstanding" path.
            If decLeftAmount = 0 Then
                MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", MsgBoxStyle.Exclamation, "ElneTec")
                rtbReceivedFrom.Focus()
                Return False
            End If
            Return True

        Catch ex As Exception
            ' The reader may still be open when the exception happens, so it is closed here. The
            ' error is then written to the log and emailed, and False keeps the preview from
            ' opening.
            If Not IsNothing(dtrData) Then
                dtrData.Close()
                dtrData = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strBody As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strBody)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure. That failure shows its
    ''' message and moves focus, mostly to the field that needs correcting.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If rtbAmountDue.Text = "" Then
            MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        ElseIf Trim(lblStudentID.Text) = "" Then
            MsgBox("Please select student", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        ElseIf Trim(rtbReceivedFrom.Text) = "" Then
            MsgBox("Please supply Name of payee", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        ElseIf rtbAmountPaid.Text = "" Or rtbAmountPaid.Text = "0.00" Or rtbAmountPaid.Text = "0" Then
            MsgBox("Please supply amount been paid", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmountPaid.Focus()
            Return False
        ElseIf cboDescription.SelectedIndex = -1 Then
            MsgBox("Please selected receipt description", MsgBoxStyle.Exclamation, "ElneTec")
            cboDescription.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Puts a marker text in txtCash while cash is ticked and empties it when cash is unticked.
    ''' </summary>
    Private Sub chkCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCash.CheckedChanged
        If chkCash.Checked = True Then
            txtCash.Text = "Cash"
        Else
            txtCash.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Turns on the slip amount and slip number boxes while the pay-in slip option is ticked.
    ''' Unticking turns them off and clears their text, so values typed earlier do not stay behind.
    ''' </summary>
    Private Sub chkPayInSlip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayInSlip.CheckedChanged
        If chkPayInSlip.Checked = True Then
            rtbSlipAmount.Enabled = True
            rtbSlipNumber.Enabled = True
            txtPayInSlip.Text = "PayInSlip"
        Else
            rtbSlipAmount.Enabled = False
            rtbSlipNumber.Enabled = False
            txtPayInSlip.Text = ""
            rtbSlipAmount.Text = ""
            rtbSlipNumber.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Controls the draft fields (receipt, amount, bank and branch) the same way, with "Draft" as
    ''' the marker text.
    ''' </summary>
    Private Sub chkPostalOrder_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPostalOrder.CheckedChanged
        If chkPostalOrder.Checked = True Then
            rtbBDReceipt.Enabled = True
            rtbDraftAmount.Enabled = True
            rtbBank.Enabled = True
            rtbBranch.Enabled = True
            txtPostalOrder.Text = "Draft"
        Else
            rtbBDReceipt.Enabled = False
            rtbDraftAmount.Enabled = False
            rtbBank.Enabled = False
            rtbBranch.Enabled = False
            txtPostalOrder.Text = ""
            rtbBank.Text = ""
            rtbBranch.Text = ""
            rtbBDReceipt.Text = ""
            rtbDraftAmount.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit, backspace and single-period filter for the draft amount.
    ''' </summary>
    Private Sub rtbDraftAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDraftAmount.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Fail validation if there is already a period in the textbox.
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
    ''' Uses the same digit, backspace and single-period filter for the pay-in slip amount.
    ''' </summary>
    Private Sub rtbSlipAmount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSlipAmount.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Fail validation if there is already a period in the textbox.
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
    ''' Empties the fee grid. Any exception is logged and emailed and is not passed on to the
    ''' caller.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvFee.Rows.Clear()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strBody As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strBody)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the year list from scratch, with the distinct years sorted in descending order, and
    ''' then selects the first entry.
    ''' </summary>
    Private Sub GetAcademicYear()
        cboAcademicYear.Items.Clear()

        Dim strSQL As String = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        Dim dtrData As SqlClient.SqlDataReader
        dtrData = General.CreateReader(strSQL)
        Do While dtrData.Read()
            cboAcademicYear.Items.Add(dtrData.Item("academicyear").ToString)
        Loop
        dtrData.Close()
        dtrData = Nothing

        ' If the Year table returns no rows, no year is selected.
        If cboAcademicYear.Items.Count > 0 Then cboAcademicYear.SelectedIndex = 0
    End Sub
End Class
