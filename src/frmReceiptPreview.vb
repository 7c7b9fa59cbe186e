''' <summary>
''' A termly receipt before it is printed. Opened by Receipt (Tag "New"): Print records the payment in
''' feesPaid and Totalbill, moves the receipt counter on and shows the TermReceipt layout, which reads
''' lblInsured, lblAmountWords, lblClass and the POS / duplicate choice here. Opened by frmRetrieveReceipt
''' (Tag "Retrieve"): Print writes the corrected amount to that receipt's feesPaid row and moves the
''' student's Totalbill paid amount by the change.
''' </summary>
Public Class frmReceiptPreview
    Inherits Form

    Friend lblInsured As New Label With {.AutoSize = True}, lblAmountWords As New Label With {.AutoSize = True}, lblClass As New Label
    Friend chkPOS As New CheckBox With {.Text = "POS Receipt"}, chkDuplicate As New CheckBox With {.Text = "Duplicate", .Checked = True}
    Friend WithEvents btnPrint As New Button With {.Text = "Print"}

    Public Sub New()
        Text = "Receipt"
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        panel.Controls.AddRange(New Control() {lblInsured, lblClass, lblAmountWords, chkPOS, chkDuplicate, btnPrint})
        Controls.Add(panel)
    End Sub

    ''' <summary>
    ''' Any Tag other than "New", including no Tag at all, takes the retrieve path in Load and in
    ''' Print.
    ''' </summary>
    Private ReadOnly Property IsNew As Boolean
        Get
            Return CStr(Tag) = "New"
        End Get
    End Property

    Private Sub frmReceiptPreview_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If IsNew Then
            lblInsured.Text = Receipt.lblName.Text.ToUpper
            lblClass.Text = Receipt.cboClass.Text.ToUpper
            lblAmountWords.Text = ConvertCurrencyToWords(Receipt.rtbAmountPaid.Text).ToUpper
            ' The first row of the receipt table holds the counter. Print stores this number with
            ' the payment and only then advances the counter, so the receipt keeps the number
            ' shown here.
            ReceiptNumber = CStr(Receipt.Query("SELECT receiptno FROM receipt").Rows(0)(0))
        Else
            lblInsured.Text = frmRetrieveReceipt.lblName.Text.ToUpper
            lblClass.Text = frmRetrieveReceipt.lblClass.Text.ToUpper
            lblAmountWords.Text = ConvertCurrencyToWords(frmRetrieveReceipt.rtbAmountPaid.Text).ToUpper
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Try
            ' The writes run in one transaction, so the payment row, the bill total and the
            ' counter all change together or none of them does.
            TransactionBegin()
            If IsNew Then
                ' Val reads only the leading number and stops at the first character it can't
                ' parse. For example, "1,500" gives 1 and "abc" gives 0.
                Dim paid As Decimal = CDec(Val(Receipt.rtbAmountPaid.Text))
                ' Each payment-method flag is True when its box holds non-blank text, so more than
                ' one can be set on the same payment.
                Receipt.Query("INSERT INTO feesPaid (itemname,unitprice,totalprice,PaymentDate,StudentID,ReceiptNo,paymenttype,receivedfrom,cashpayment,bankdraft,chequepayment,payinslip,academicyear,ReceivedBy) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,'Receipt',@p6,@p9,@p10,@p11,@p12,@p7,@p8)",
                              Receipt.cboDescription.Text, paid, CDec(Val(Receipt.rtbAmountDue.Text)), Receipt.dtpReceivedDate.Value.Date, Receipt.lblStudentID.Text, ReceiptNumber, Receipt.lblName.Text, CurrentAcademicYear, LoggedInUserName,
                              Trim(Receipt.txtCash.Text) <> "", Trim(Receipt.txtPostalOrder.Text) <> "", Trim(Receipt.txtCheque.Text) <> "", Trim(Receipt.txtPayInSlip.Text) <> "")
                ' CASE treats a NULL amountpaid as 0, so a first payment of 500 leaves 500 rather
                ' than NULL.
                Receipt.Query("UPDATE Totalbill SET amountpaid = CASE WHEN amountpaid IS NULL THEN 0 ELSE amountpaid END + @p0 WHERE studentid=@p1", paid, Receipt.lblStudentID.Text)
                Receipt.Query("UPDATE receipt SET receiptno = receiptno + 1")
            Else
                Dim paid As Decimal = CDec(Val(frmRetrieveReceipt.rtbAmountPaid.Text))
                Receipt.Query("UPDATE feesPaid SET unitprice=@p0, receivedfrom=@p1, ReceivedBy=@p2 WHERE ID=@p3", paid, frmRetrieveReceipt.rtbReceivedFrom.Text, LoggedInUserName, CInt(frmRetrieveReceipt.txtItemID.Text))
                ' Only the change is added: with 500 in txtOldBalance and 450 entered, amountpaid
                ' moves by -50.
                Receipt.Query("UPDATE Totalbill SET amountpaid = CASE WHEN amountpaid IS NULL THEN 0 ELSE amountpaid END + @p0 WHERE studentid=@p1", paid - CDec(Val(frmRetrieveReceipt.txtOldBalance.Text)), frmRetrieveReceipt.lblStudentID.Text)
            End If
            TransactionCommit()
        Catch ex As Exception
            ' After a rollback the form stays open and no report is shown, so Print can be tried
            ' again.
            TransactionRollback()
            GeneralError("frmReceiptPreview.btnPrint_Click", ex)
            Exit Sub
        End Try
        ' Retrieved receipts close right after saving without showing the layout.
        If IsNew Then
            ReportBuiltinViewer.Tag = "TermReceipt"
            ReportBuiltinViewer.ShowDialog()
        End If
        Close()
    End Sub
End Class
