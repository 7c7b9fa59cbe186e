' Lets a user look up stored fee receipts, either by a typed student ID or by a payment date
' range, and view the payment recorded on one of them. Search results fill lsbReceipts with
' receipt numbers. Selecting an item runs GetPaymentDetails, which loads the receipt row into the
' fields and sets lblStudentID; GetStudentDetail and GetAmountRemaining then read that label, so
' they must run after it. The navigation buttons only change the list selection, which re-enters
' the same load path. The payment-method check boxes enable or clear their detail fields and
' restore saved amounts from the hidden copies that GetPaymentDetails fills.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Net.Mail

Public Class frmRetrieveReceipt
    Private documentContents As String
    Private strlist As List(Of String) = New List(Of String)
    Private stringToPrint As String
    Private cboClassTextArray() As String
    Private cboAcademicYearTextArray() As String
    Private cboParentIDTextArray() As String
    Private intStudentID As Integer
    Private intParentID As Integer
    Dim el As New ErrorLogger
    Dim OldAccount As Decimal
    Dim Term As String
    ''' <summary>
    ''' Runs once when the form loads: ClearControlsOnForm empties the search results and detail
    ''' fields, then txtCash gets "Cash". ClearControlsOnForm leaves chkCash and txtCash alone, so
    ''' txtCash holds "Cash" whether or not chkCash is ticked.
    ''' </summary>
    Private Sub frmRetrieveReceipt_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ClearControlsOnForm()
        GetAcademicYear()
        txtCash.Text = "Cash"
    End Sub

    ''' <summary>
    ''' Fires on deselection as well as selection, so the Count check skips loading when nothing is
    ''' selected. The loop keeps the last selected item's text, which is the only one when a single
    ''' row is selected. The call order matters: GetPaymentDetails writes lblStudentID from the
    ''' receipt row, and the next two calls read it. Swapped, they would show the previous receipt's
    ''' student and balance.
    ''' </summary>
    Private Sub lsbReceipts_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsbReceipts.SelectedIndexChanged
        Dim Items As ListView.SelectedListViewItemCollection = lsbReceipts.SelectedItems
        Dim lvItem As ListViewItem
        Dim ReceiptNo As String
        btnNext.Enabled = True
        btnPrevious.Enabled = True

        If (Items.Count > 0) Then
            For Each lvItem In Items
                ReceiptNo = lvItem.Text
                lblReceiptNo.Text = ReceiptNo
            Next lvItem
            GetPaymentDetails(ReceiptNo)
            GetStudentDetail(lblStudentID.Text)
            GetAmountRemaining(lblStudentID.Text)
        End If
    End Sub

    Private Sub GetPaymentDetails(ByVal ReceptNo As String)
        Dim strSQL As String
        Dim objRsReceipt As SqlDataReader
        Try
            ' RTrim on the column lets a stored receipt number with trailing spaces still match
            ' the typed or listed value.
            strSQL = "SELECT * FROM FeesPaid WHERE RTrim(ReceiptNo)=" & DBText(ReceptNo)
            objRsReceipt = CreateReader(strSQL)

            ' One row per receipt is expected; if several rows share the number, each pass
            ' overwrites the fields and the last row read is what stays on screen.
            While objRsReceipt.Read
                rtbSchoolFees.Text = DBGetText(objRsReceipt("itemname"))
                rtbAmountPaid.Text = DBGetText(objRsReceipt("unitprice"))
                txtOldBalance.Text = DBGetText(objRsReceipt("unitprice"))
                rtbAmountDue.Text = DBGetText(objRsReceipt("totalprice"))
                lblStudentID.Text = DBGetText(objRsReceipt("StudentID"))
                lblReceiptNo.Text = DBGetText(objRsReceipt("ReceiptNo"))
                rtbChequeNo.Text = DBGetText(objRsReceipt("ChequeNo"))
                rtbReceivedFrom.Text = DBGetText(objRsReceipt("receivedfrom"))
                ' Assigning text to Checked relies on VB's implicit String-to-Boolean conversion;
                ' a value it can't convert throws, and the Catch below handles it. Each assignment
                ' that changes a box's state runs that box's CheckedChanged handler mid-loop. The
                ' amount lines further down therefore overwrite whatever the handlers copied in
                ' from the previous receipt's saved amounts.
                chkPostalOrder.Checked = DBGetText(objRsReceipt("bankdraft"))
                chkCash.Checked = DBGetText(objRsReceipt("cashpayment"))
                chkCheque.Checked = DBGetText(objRsReceipt("chequepayment"))
                chkPayInSlip.Checked = DBGetText(objRsReceipt("payinslip"))
                rtbCheckAmount.Text = DBGetText(objRsReceipt("chequeamount"))
                ' txtChkAmt keeps a copy of the cheque amount. If the user unticks and re-ticks
                ' chkCheque, chkCheque_CheckedChanged copies it back into rtbCheckAmount.
                ' txtDraftAmt and txtSlipAmt do the same for the draft and slip amounts.
                txtChkAmt.Text = rtbCheckAmount.Text
                rtbDraftAmount.Text = DBGetText(objRsReceipt("bankdraftamount"))
                txtDraftAmt.Text = rtbDraftAmount.Text
                rtbSlipAmount.Text = DBGetText(objRsReceipt("payinslipamount"))
                txtSlipAmt.Text = rtbSlipAmount.Text
                rtbSlipNumber.Text = DBGetText(objRsReceipt("PayinSlipNo"))
                rtbBDReceipt.Text = DBGetText(objRsReceipt("draftreceiptno"))
                rtbBank.Text = DBGetText(objRsReceipt("Bank"))
                rtbBranch.Text = DBGetText(objRsReceipt("Branch"))
                txtItemID.Text = DBGetInteger(objRsReceipt("ID"))
            End While
            objRsReceipt.Close()
            objRsReceipt = Nothing
        Catch ex As Exception
            ' objRsReceipt is still Nothing here when CreateReader itself failed, so the close is
            ' guarded.
            If objRsReceipt IsNot Nothing Then
                objRsReceipt.Close()
                objRsReceipt = Nothing
            End If
            ' Failures are written to the error log and sent by email, not shown to the user.
            ' Fields filled before the failure keep their new values.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(mailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the totalprice that GetPaymentDetails put in rtbAmountDue with the student's
    ''' outstanding balance. If TotalBill has no row for the student, rtbAmountDue keeps totalprice
    ''' and lblCredit keeps its old text.
    ''' </summary>
    Private Sub GetAmountRemaining(ByVal StudentID As String)
        Dim strSQL As String
        Dim objRsReceipt As SqlDataReader
        Try
            strSQL = "SELECT (Feedue - AmountPaid) AS AmountRemaining FROM TotalBill WHERE RTrim(StudentID)=" & DBText(StudentID)
            objRsReceipt = CreateReader(strSQL)

            While objRsReceipt.Read
                ' Example: Feedue 500 and AmountPaid 650 give -150. The field shows 150 and
                ' lblCredit reads "Credit". A result of 0 or more clears the label.
                Dim AmountRemaining As Decimal = DBGetDecimal(objRsReceipt("AmountRemaining"))
                rtbAmountDue.Text = Math.Abs(AmountRemaining)
                If AmountRemaining < 0 Then
                    lblCredit.Text = "Credit"
                Else
                    lblCredit.Text = ""
                End If
            End While
            objRsReceipt.Close()
            objRsReceipt = Nothing
        Catch ex As Exception
            If objRsReceipt IsNot Nothing Then
                objRsReceipt.Close()
                objRsReceipt = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(mailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' stud_ID is untyped (Object), and the SQL puts the DBNum result inside single quotes. When no
    ''' row matches, lblName, lblClass and lblStudentID keep their previous values.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID)
        On Error GoTo L0
        Dim strSQL As String
        Dim FullName As String
        Dim rdoStudent As SqlDataReader
        strSQL = "SELECT classname,firstname,lastname FROM vwStudentClass WHERE student_id='" & DBNum(stud_ID) & "' ORDER BY lastname asc"
        rdoStudent = CreateReader(strSQL)
        While rdoStudent.Read
            FullName = DBGetText(rdoStudent("firstname")) & " " & DBGetText(rdoStudent("lastname"))
            lblClass.Text = DBGetText(rdoStudent("ClassName"))
            lblName.Text = FullName
            lblStudentID.Text = stud_ID
        End While
        rdoStudent.Close()
        rdoStudent = Nothing
        ' Exit Sub keeps a successful run from falling through into the error handler below.
        Exit Sub
L0:
        ' Err is read before the On Error Resume Next on the next line, because any On Error
        ' statement resets Err. After that, a failure while closing the reader is ignored instead
        ' of leaving the handler.
        GeneralError("GetStudentDetail.Receipt", Err.GetException)
        On Error Resume Next
        If rdoStudent IsNot Nothing Then
            rdoStudent.Close()
            rdoStudent = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Unticking chkCheque and chkPostalOrder fires their CheckedChanged handlers when they were
    ''' ticked, and those handlers clear their own detail fields too. The cash and pay-in-slip boxes
    ''' and their fields are left as they are.
    ''' </summary>
    Private Sub ClearControlsOnForm()
        lsbReceipts.Items.Clear()
        rtbReceivedFrom.Text = ""

        rtbCheckAmount.Text = ""
        dtpStartDate.Value = Today
        dtpEndDate.Value = Today
        rtbIndexNo.Text = ""
        lblName.Text = ""
        lblStudentID.Text = ""
        rtbAmountDue.Text = ""
        rtbAmountPaid.Text = ""
        rtbDraftAmount.Text = ""
        txtCheque.Text = ""
        rtbBDReceipt.Text = ""
        rtbChequeNo.Text = ""
        rtbBDReceipt.Text = ""
        lblReceiptNo.Text = ""
        chkCheque.Checked = False
        chkPostalOrder.Checked = False
    End Sub

    ''' <summary>
    ''' CType throws when the active control is not a RichTextBox, and the empty Catch turns that
    ''' into a no-op. With no active control, CType yields Nothing and the IsNot Nothing check skips
    ''' it.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmChild As Form = Me.ActiveMdiChild
        Try
            Dim tb As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If tb IsNot Nothing Then
                If tb.CanUndo Then
                    tb.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ClearUndo discards the box's undo history; no earlier edit is reapplied.
    ''' </summary>
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmChild As Form = Me.ActiveMdiChild
        Try
            Dim tb As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If tb IsNot Nothing Then
                tb.ClearUndo()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Cuts only when text is selected; if the focus is not on a RichTextBox, the cast fails and
    ''' the empty Catch ignores the click.
    ''' </summary>
    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim frmChild As Form = Me.ActiveMdiChild
        Try
            Dim tb As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If tb IsNot Nothing Then
                If tb.SelectedText <> "" Then
                    tb.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click


        Try
            ' A non-RichTextBox active control makes this cast throw. With no active control, cust
            ' is Nothing and the SelectionLength access throws once the clipboard holds text.
            ' Either way the Catch shows the "select a Text Box" message.
            Dim cust As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) = True Then
                If cust.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Answering No moves the caret to the end of the selection and collapses
                        ' it, so the paste inserts after the selected text instead of replacing
                        ' it.
                        cust.SelectionStart = (cust.SelectionStart + cust.SelectionLength)
                        cust.SelectionLength = 0
                    End If
                End If
                cust.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim frmChild As Form = Me.ActiveMdiChild
        Try
            Dim tb As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If tb IsNot Nothing Then
                If tb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(tb.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetReceiptByDate()
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetReceipt()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' move is untyped; Option Compare Text makes the "previous"/"next" comparisons
    ''' case-insensitive. The code uses only the first selected index. Setting Selected on the
    ''' neighbour raises SelectedIndexChanged, which loads that receipt.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        If lsbReceipts.SelectedItems.Count <> 0 Then
            Dim CurrentIndex As Integer
            Dim PreviousIndex As Integer
            Dim NextIndex As Integer
            ' The index is turned into a string and then implicitly converted back to Integer on
            ' assignment.
            CurrentIndex = lsbReceipts.SelectedIndices.Item(0).ToString
            If CurrentIndex <> -1 Then
                ' At index 0 "previous" does nothing. At the last index (Count - 1) "next" does
                ' nothing. Example: with 3 items and index 2 selected, "next" is ignored.
                If CurrentIndex <> 0 Then
                    If move = "previous" Then
                        PreviousIndex = CurrentIndex - 1
                        lsbReceipts.Items(PreviousIndex).Selected = True
                    End If
                End If
                If CurrentIndex <> lsbReceipts.Items.Count - 1 Then
                    If move = "next" Then
                        NextIndex = CurrentIndex + 1
                        lsbReceipts.Items(NextIndex).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Count - 1 is -1 for an empty list, so the guard skips selection. The same applies to the
    ''' Count &gt; 0 check in btnFirst_Click.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim LastIndex As Integer = lsbReceipts.Items.Count - 1
        If LastIndex >= 0 Then
            lsbReceipts.Items(LastIndex).Selected = True
        End If
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbReceipts.Items.Count > 0 Then
            lsbReceipts.Items(0).Selected = True
        End If
    End Sub

    Private Sub GetReceipt()
        ' The list is cleared before querying, so a search with no rows leaves it empty rather
        ' than showing the previous results.
        lsbReceipts.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim strSql As String
        Dim rdoReceipt As SqlDataReader
        Try
            ' Unlike GetPaymentDetails, this compares studentid without RTrim.
            strSql = "SELECT ReceiptNo FROM FeesPaid WHERE studentid=" & DBText(rtbIndexNo.Text)
            rdoReceipt = CreateReader(strSql)

            Dim lvItem As ListViewItem
            Dim ReceiptNo As String
            While rdoReceipt.Read
                ReceiptNo = DBGetText(rdoReceipt("ReceiptNo"))
                lvItem = lsbReceipts.Items.Add(ReceiptNo)

            End While
            ' HasRows still reports correctly after the read loop, so the "No Records found"
            ' message appears only for an empty result.
            If rdoReceipt.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            rdoReceipt.Close()
            rdoReceipt = Nothing
            ' The cursor is reset on both the success and the failure path, so a failed query
            ' doesn't leave the wait cursor showing.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rdoReceipt IsNot Nothing Then
                rdoReceipt.Close()
                rdoReceipt = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(mailMessage)
        End Try
    End Sub

    Private Sub GetReceiptByDate()
        lsbReceipts.Items.Clear()
        ' This search sets the default cursor before querying, not the wait cursor used in
        ' GetReceipt.
        Me.Cursor = Cursors.Default
        Dim strSql As String
        Dim rdoReceipt As SqlDataReader
        Try
            ' BETWEEN includes both end dates. A start date later than the end date returns no
            ' rows and shows the "No Records found" message.
            strSql = "SELECT ReceiptNo FROM FeesPaid WHERE PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value)
            rdoReceipt = CreateReader(strSql)

            Dim lvItem As ListViewItem
            Dim ReceiptNo As String
            While rdoReceipt.Read
                ReceiptNo = DBGetText(rdoReceipt("ReceiptNo"))
                lvItem = lsbReceipts.Items.Add(ReceiptNo)

            End While
            If rdoReceipt.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            rdoReceipt.Close()
            rdoReceipt = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rdoReceipt IsNot Nothing Then
                rdoReceipt.Close()
                rdoReceipt = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(mailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Carries no Handles clause. chkPostalOrder_CheckedChanged_1 is the handler attached to
    ''' chkPostalOrder here, and it also restores the draft amount from txtDraftAmt.
    ''' </summary>
    Private Sub chkPostalOrder_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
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
    ''' Carries no Handles clause and does the same as chkCheque_CheckedChanged, except that it
    ''' doesn't restore the amount from txtChkAmt.
    ''' </summary>
    Private Sub chkAmount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkCheque.Checked = True Then
            rtbCheckAmount.Enabled = True
            rtbChequeNo.Enabled = True
            txtCheque.Text = "Cheque"
        Else
            rtbCheckAmount.Enabled = False
            rtbChequeNo.Enabled = False
            txtCheque.Text = ""
            rtbCheckAmount.Text = ""
            rtbChequeNo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Carries no Handles clause. Accepts digits, backspace (8) and a period (46), setting Handled
    ''' to drop every other key. A period is dropped when the box already holds one. Example: with
    ''' "12.5", another "." is rejected while "0" gives "12.50". Char.IsDigit accepts Unicode
    ''' decimal digits, not only 0-9.
    ''' </summary>
    Private Sub rtbAmountPaid_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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
    ''' Same single-period numeric key filter as rtbAmountPaid_KeyPress, and likewise without a
    ''' Handles clause.
    ''' </summary>
    Private Sub rtbSchoolFees_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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
    ''' Same numeric key filter: digits, backspace and at most one period.
    ''' </summary>
    Private Sub rtbPTA_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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
    ''' Same numeric key filter: digits, backspace and at most one period.
    ''' </summary>
    Private Sub rtbSaleables_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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
    ''' Same numeric key filter, for the cheque amount box.
    ''' </summary>
    Private Sub rtbCheckAmount_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
        If ValidateFormData() = False Then
            Exit Sub
        Else
            ' The Tag is set before ShowDialog so that the preview form can tell it was opened
            ' from this form. The dialog is modal, so this form waits until the preview closes.
            frmReceiptPreview.Tag = "Retrieve"
            frmReceiptPreview.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order; the first failure shows its message, moves focus and returns False, so
    ''' only one problem is reported per click. A missing student focuses rtbReceivedFrom because
    ''' the student is chosen from the list, not typed.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(lblStudentID.Text) = "" Then
            MsgBox("Please select student", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()

            Return False

        End If
        If Trim(rtbReceivedFrom.Text) = "" Then
            MsgBox("Please supply Name of payee", MsgBoxStyle.Exclamation, "ElneTec")

            rtbReceivedFrom.Focus()
            Return False

        End If

        If Trim(rtbAmountPaid.Text) = "" Then
            MsgBox("Please supply amount been paid", MsgBoxStyle.Exclamation, "ElneTec")

            rtbAmountPaid.Focus()
            Return False

        End If

        ' Pay-in slip is counted here, so a payment ticked only as pay-in slip passes this
        ' check.
        If chkCash.Checked = False And chkCheque.Checked = False And chkPostalOrder.Checked = False And chkPayInSlip.Checked = False Then
            MsgBox("Please select at least on method of payment", MsgBoxStyle.Exclamation, "ElneTec")
            chkCash.Focus()
            Return False
        End If

        ' The cheque check looks only at rtbCheckAmount, not at rtbChequeNo.
        If chkCheque.Checked = True And rtbCheckAmount.Text = "" Then
            MsgBox("Please supply cheque amount", MsgBoxStyle.Exclamation, "ElneTec")

            rtbCheckAmount.Focus()
            Return False

        End If
        ' The draft check tests rtbBDReceipt. Cash and pay-in slip have no field checks after the
        ' method check above.
        If chkPostalOrder.Checked = True And rtbBDReceipt.Text = "" Then
            MsgBox("Please supply Postal Order/Bank Draft amount", MsgBoxStyle.Exclamation, "ElneTec")

            rtbBDReceipt.Focus()
            Return False


        End If
        Return True
    End Function

    ''' <summary>
    ''' Carries no Handles clause; chkCash_CheckedChanged_1 does the same work and is the one
    ''' attached to chkCash.
    ''' </summary>
    Private Sub chkCash_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkCash.Checked = True Then
            txtCash.Text = "Cash"
        Else
            txtCash.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Carries no Handles clause; chkPayInSlip_CheckedChanged_1 is attached to chkPayInSlip and
    ''' also restores the slip amount from txtSlipAmt.
    ''' </summary>
    Private Sub chkPayInSlip_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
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
    ''' Loads a receipt by typed number without touching the list selection. GetAmountRemaining is
    ''' not called, so rtbAmountDue keeps the receipt's totalprice. If the number matches no row,
    ''' lblStudentID keeps the earlier student and GetStudentDetail reloads that student.
    ''' </summary>
    Private Sub btnSearchReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchReceipt.Click
        GetPaymentDetails(rtbReceiptNo.Text)
        GetStudentDetail(lblStudentID.Text)
    End Sub

    ''' <summary>
    ''' Same numeric key filter: digits, backspace and at most one period.
    ''' </summary>
    Private Sub rtbDraftAmount_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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
    ''' Same numeric key filter: digits, backspace and at most one period.
    ''' </summary>
    Private Sub rtbSlipAmount_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or
            Asc(e.KeyChar) = 8 Or
            Asc(e.KeyChar) = 46 Then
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
    ''' Ticking enables the cheque fields and copies the saved amount back from txtChkAmt. Unticking
    ''' clears the visible fields but leaves txtChkAmt as it is. Example: a loaded cheque of 200
    ''' disappears when unticked and shows 200 again when re-ticked.
    ''' </summary>
    Private Sub chkCheque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheque.CheckedChanged
        If chkCheque.Checked = True Then
            rtbCheckAmount.Enabled = True
            rtbChequeNo.Enabled = True
            txtCheque.Text = "Cheque"
            rtbCheckAmount.Text = txtChkAmt.Text
        Else
            rtbCheckAmount.Enabled = False
            rtbChequeNo.Enabled = False
            txtCheque.Text = ""
            rtbCheckAmount.Text = ""
            rtbChequeNo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Ticking enables the draft fields and restores rtbDraftAmount from txtDraftAmt. Unticking
    ''' clears bank, branch, draft receipt and amount, but txtDraftAmt keeps the saved value.
    ''' </summary>
    Private Sub chkPostalOrder_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPostalOrder.CheckedChanged
        If chkPostalOrder.Checked = True Then
            rtbBDReceipt.Enabled = True
            rtbDraftAmount.Enabled = True
            rtbBank.Enabled = True
            rtbBranch.Enabled = True
            txtPostalOrder.Text = "Draft"
            rtbDraftAmount.Text = txtDraftAmt.Text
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
    ''' Ticking enables the slip fields and restores rtbSlipAmount from txtSlipAmt. Unticking clears
    ''' the slip amount and number but leaves txtSlipAmt as it is.
    ''' </summary>
    Private Sub chkPayInSlip_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayInSlip.CheckedChanged
        If chkPayInSlip.Checked = True Then
            rtbSlipAmount.Enabled = True
            rtbSlipNumber.Enabled = True
            txtPayInSlip.Text = "PayInSlip"
            rtbSlipAmount.Text = txtSlipAmt.Text
        Else
            rtbSlipAmount.Enabled = False
            rtbSlipNumber.Enabled = False
            txtPayInSlip.Text = ""
            rtbSlipAmount.Text = ""
            rtbSlipNumber.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Keeps txtCash in step with chkCash: "Cash" when ticked and empty otherwise.
    ''' </summary>
    Private Sub chkCash_CheckedChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles chkCash.CheckedChanged
        If chkCash.Checked = True Then
            txtCash.Text = "Cash"
        Else
            txtCash.Text = ""
        End If
    End Sub
End Class
