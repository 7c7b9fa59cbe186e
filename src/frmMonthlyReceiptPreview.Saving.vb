Option Compare Text
Imports System.Data.SqlClient
Imports System.Net

Partial Public Class frmMonthlyReceiptPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the print button: saves the payment, refreshes the Balance field, optionally sends
    ''' an SMS, then closes this preview and opens the report viewer. If the save fails, the user is
    ''' told and the form closes without any of the later steps.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, _
           ByVal e As System.EventArgs) Handles btnPrint.Click
        ' SaveFormData either commits every write or rolls them all back, so a True here means the
        ' feesPaid, total-bill and fee-item rows are all stored.
        If SaveFormData() Then
            ' Runs after the commit, so the balance read from TotalBill already includes this
            ' payment. SendSMS puts that Balance value into the message, so this call must stay
            ' before it.
            CalculateBalance()
            ' A text is sent only when the other form shows a phone number and the send box is
            ' ticked. If either is missing, the SMS is skipped silently.
            If Not frmReceiveMonthlyFees.lblPhoneSMS.Text = String.Empty Then
                If chkSendText.Checked Then
                    SendSMS()
                End If
            End If

            btnPrint.Visible = True
            btnCancel.Visible = True
            chkSendText.Visible = True
            MsgBox("Fee Saved", vbInformation + vbOKOnly, "ElneTec")
            ' Locks the fee grid on the calling form so the amounts just saved can't be edited
            ' there afterwards.
            frmReceiveMonthlyFees.dgvFee.ReadOnly = True
            Me.Close()
            ' Code after Me.Close still runs in this handler. Setting Tag before ShowDialog means
            ' the value is already in place when the viewer opens.
            ReportBuiltinViewer.Tag = "MonthReceipt"
            ReportBuiltinViewer.ShowDialog()
        Else
            MsgBox("An error occurred whiles applying changes please try again.", vbCritical + vbOKOnly, "ElneTec")
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes one history row per fee grid row that has a fee name and a non-blank amount paid.
    ''' Grid rows with an empty or missing amount, such as the grid's blank new row, add nothing.
    ''' </summary>
    Private Sub FeeItemHistory()
        Dim strSql As String
        For i As Integer = 0 To frmReceiveMonthlyFees.dgvFee.Rows.Count - 1
            ' A Nothing Value means the cell was never filled. Checking for it first keeps the
            ' ToString call below from throwing.
            If Not frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colfeename").Value Is Nothing Then
                If Not frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value Is Nothing Then
                    If frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value.ToString <> String.Empty Then
                        ' Each value is matched to its column by position, so the column list and
                        ' the VALUES list must stay in the same order. Every row gets the same
                        ' student, term, month, year, date, receipt number and user.
                        strSql = "INSERT INTO tblHistoryMonthlyFeeReceived (" & _
                            "feename,feecurrency,amtdue,AmtPaid,Balance,StudentID,Term,BillMonth" &
                            ",AcademicYear,PaymentDate,ReceiptNo,ReceivedBy) VALUES (" _
                            & General.DBText(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colfeename").Value) & "," _
                            & General.DBText(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colCurrency").Value) & "," _
                            & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmount").Value) & "," _
                            & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value) & "," _
                            & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colBalance").Value) & "," _
                            & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text) & "," _
                            & General.DBText(frmReceiveMonthlyFees.PaymentTerm) & "," _
                            & General.DBText(frmReceiveMonthlyFees.cboMonth.Text) & "," _
                            & General.DBText(frmReceiveMonthlyFees.cboAcademicYear.Text) & "," _
                            & General.DBDate(frmReceiveMonthlyFees.dtpReceivedDate.Value) & "," _
                            & General.DBText(lblReceiptNumber.Text) & "," _
                            & General.DBText(General.LoggedInUserName) & ")"
                        General.ExecuteSQLReturn(strSql)
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' For each named fee row, inserts a new tblMonthlyFeeReceived row or updates the existing one,
    ''' chosen by whether the row's colID is already stored. A CDec on non-numeric text throws out
    ''' of this loop, and SaveFormData then rolls the whole save back.
    ''' </summary>
    Private Sub UpdateFeeItems()
        For i As Integer = 0 To frmReceiveMonthlyFees.dgvFee.Rows.Count - 1
            Dim Original As Decimal
            Dim AmountPaidPrevious As Decimal
            Dim CurrentPaidAmount As Decimal
            If Not frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colfeename").Value Is Nothing Then
                ' The cell value is converted to Integer implicitly, so an empty colID becomes 0.
                ' FindFeePaid also returns False when its query fails, so in that case the row is
                ' inserted rather than updated.
                If Not FindFeePaid(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colID").Value) Then
                    ' New rows store colFeeID as FeeID. The check above looked up colID against
                    ' the table's ID column instead.
                    Dim strSql As String = "INSERT INTO tblMonthlyFeeReceived (" & _
                        "feename,feecurrency,amtdue,AmtPaid,Balance,StudentID,Term,BillMonth" &
                        ",AcademicYear,PaymentDate,ReceiptNo,ReceivedBy,FeeID) VALUES (" _
                        & General.DBText(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colfeename").Value) & "," _
                        & General.DBText(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colCurrency").Value) & "," _
                        & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmount").Value) & "," _
                        & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value) & "," _
                        & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colBalance").Value) & "," _
                        & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text) & "," _
                        & General.DBText(frmReceiveMonthlyFees.PaymentTerm) & "," _
                        & General.DBText(frmReceiveMonthlyFees.cboMonth.Text) & "," _
                        & General.DBText(frmReceiveMonthlyFees.cboAcademicYear.Text) & "," _
                        & General.DBDate(frmReceiveMonthlyFees.dtpReceivedDate.Value) & "," _
                        & General.DBText(lblReceiptNumber.Text) & "," _
                        & General.DBText(General.LoggedInUserName) & "," _
                        & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colFeeID").Value) & ")"
                    General.ExecuteSQLReturn(strSql)
                Else
                    'update fee 
                    If frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colOriginal").Value Is Nothing Then
                        ' Blank or missing cells count as 0 rather than throwing, so a row with no
                        ' earlier amount simply keeps its new amount.
                        Original = 0
                    Else
                        If frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colOriginal").Value.ToString = String.Empty Then
                            Original = 0
                        Else
                            Original = CDec(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colOriginal").Value)
                        End If


                    End If

                    If frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value Is Nothing Then
                        AmountPaidPrevious = 0
                    Else
                        If frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value.ToString = String.Empty Then
                            AmountPaidPrevious = 0
                        Else
                            AmountPaidPrevious = CDec(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colAmtPaid").Value)
                        End If

                    End If

                    ' Adds the amount in colAmtPaid to the amount in colOriginal. For example,
                    ' colOriginal 50 and colAmtPaid 30 store 80 in AmtPaid.
                    CurrentPaidAmount = AmountPaidPrevious + Original
                    Dim strsql As String
                    ' Only the row whose ID equals colID changes. Its date, term, month and year
                    ' are overwritten with the current form values, and its balance with
                    ' colBalance.
                    strsql = "UPDATE tblMonthlyFeeReceived SET AmtPaid = " & General.DBNum(CurrentPaidAmount) &
                    ",PaymentDate = " & General.DBDate(frmReceiveMonthlyFees.dtpReceivedDate.Value) & ",Term=" & General.DBText(frmReceiveMonthlyFees.PaymentTerm) & ",BillMonth=" & General.DBText(frmReceiveMonthlyFees.cboMonth.Text) & ",AcademicYear=" & General.DBText(frmReceiveMonthlyFees.cboAcademicYear.Text) &
                    ",Balance=" & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colBalance").Value) &
                    " WHERE ID = " & General.DBNum(frmReceiveMonthlyFees.dgvFee.Rows(i).Cells("colID").Value)
                    General.ExecuteSQL(strsql)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True when at least one tblMonthlyFeeReceived row has this ID. HasRows answers that
    ''' without reading any row.
    ''' </summary>
    Private Function FindFeePaid(ByVal FeeID As Integer) As Boolean
        Dim strSql As String
        Dim sdr As SqlDataReader
        Try
            strSql = "SELECT ID FROM tblMonthlyFeeReceived WHERE ID=" & General.DBNum(FeeID)
            sdr = General.CreateReader(strSql)
            Dim b As Boolean = sdr.HasRows
            sdr.Close()
            sdr = Nothing
            Return b
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
            ' A failed lookup is logged and emailed, then reported as not found.
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Same pattern as the overload above, but it checks Feespaid for any row of the current
    ''' student.
    ''' </summary>
    Private Function FindFeePaid() As Boolean
        Dim strSql As String
        Dim sdr As SqlDataReader
        Try
            strSql = "SELECT ID FROM Feespaid WHERE StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
            sdr = General.CreateReader(strSql)
            Dim b As Boolean = sdr.HasRows
            sdr.Close()
            sdr = Nothing
            Return b
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Sets the form-level Balance to feedue minus amountpaid from TotalBill for the current
    ''' student. For example, a feedue of 500 and an amountpaid of 320 give 180. With several rows
    ''' the last one read wins.
    ''' </summary>
    Private Sub CalculateBalance()
        Dim strSql As String

        Dim sdr As SqlDataReader
        Try


            ' With no matching row the loop never runs, and Balance keeps whatever value it
            ' already had.
            strSql = "SELECT (feedue - amountpaid) AS Balance FROM TotalBill WHERE StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
            sdr = General.CreateReader(strSql)
            Dim oBal As Object
            While sdr.Read
                oBal = sdr("Balance")
                Balance = General.DBGetDecimal(oBal)
            End While
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Builds a bulk-SMS GET request from the gateway host and port in settings and sends it. The
    ''' user sees a message box either way, and nothing is thrown to the caller.
    ''' </summary>
    Private Sub SendSMS()
        Dim request As WebRequest
        Dim response As WebResponse
        Dim sServer As String = My.Settings.SMSGatewayHost 'smsserver
        Dim sPort As String = My.Settings.SMSGatewayPort                  'smsportnumber
        Dim iType As Integer = 0                    'smstype 1 is FLash,0 normal
        Dim sMessage As String
        ' The message lists the payer, the amount from lblAmount and the Balance from
        ' CalculateBalance, each prefixed with GHC, followed by the current time.
        sMessage = "FEES RECEIVED FROM:" & Me.lblReceivedForm.Text & vbNewLine
        sMessage = sMessage & "CREDIT: GHC" & Me.lblAmount.Text & vbNewLine
        sMessage = sMessage & "BALANCE: GHC" & CStr(Balance) & vbNewLine
        sMessage = sMessage & "TIME:" & CStr(Now()) & " Thanks"
        ' The whole text, line breaks included, is URL-encoded so it can travel as one
        ' query-string value.
        sMessage = System.Web.HttpUtility.UrlEncode(sMessage)
        If iType = 2 Or iType = 6 Then
            sMessage = ConvertToUnicode(sMessage)
        End If

        Dim iDelivery_enquiry As Integer = 1

        ' Replace with start 1 and count 1 removes only the first "0" it finds, then 233 is put in
        ' front. For example, 0241234567 becomes 233241234567.
        Dim sDestination As String = "233" & Replace(frmReceiveMonthlyFees.lblPhoneSMS.Text, 0, "", 1, 1) 'number
        Dim sResponse As String = ""

        ' The user name and password are URL-encoded before they go into the query string.
        Dim thrUri As String = "http" & "://" & sServer & ":" & sPort & "/bulksms/bulksms" & _
            "?username=" & System.Web.HttpUtility.UrlEncode(Me.UserName) & "&password=" & System.Web.HttpUtility.UrlEncode(Password) & _
            "&type=" & iType & "&dlr=" & iDelivery_enquiry & "&destination=" & sDestination & _
            "&source=" & SenderName & "&message=" & sMessage

        thrUri = thrUri & ""
        request = WebRequest.Create(thrUri)
        ' The timeout is in milliseconds, so the request waits up to 25 seconds.
        request.Timeout = 25000

        Try
            ' The response body is read into sResponse but not checked. Reaching the success box
            ' only means the HTTP request completed.
            response = request.GetResponse()

            Dim oSr As New System.IO.StreamReader(response.GetResponseStream())
            sResponse = oSr.ReadToEnd()
            response.Close()
            MsgBox("Message(s) send to recepient: Tel " & frmReceiveMonthlyFees.lblPhoneSMS.Text, vbOKOnly, "ElneTec")
        Catch ex As Exception
            ' Every exception, not only a timeout, shows this same text.
            sResponse = "Request Timeout: Message failed - Note: This message usually displays when  you don't have enough credit for SMS or you are presently not connected to the internet."
            MsgBox(sResponse)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the whole save inside one transaction. It writes the feesPaid row and the bill total
    ''' first, then the per-fee rows and their history. It commits only if every step succeeds;
    ''' otherwise it rolls back, logs, emails and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strSql As String
            Dim PayerName As String
            ' When the received-from box is empty, the parent's name is stored as the payer.
            If frmReceiveMonthlyFees.rtbReceivedFrom.Text = "" Then
                PayerName = frmReceiveMonthlyFees.rtbParentName.Text
            Else
                PayerName = frmReceiveMonthlyFees.rtbReceivedFrom.Text
            End If

            ' Every write below, including those made in UpdateBill, UpdateTotalBill,
            ' UpdateFeeItems and FeeItemHistory, happens between this call and the commit or
            ' rollback.
            General.TransactionBegin()
            ' Under Option Compare Text this match ignores case. Any other Tag, including none,
            ' takes the update branch, which reads its values from frmRetrieveReceipt.
            If Me.Tag = "New" Then
                ' The new-payment branch reads from frmReceiveMonthlyFees. The receipt number
                ' comes from this form's label.
                strSql = "INSERT INTO feesPaid (" & _
                    "itemname,unitprice,TotalPrice,paymentdate,studentID" & _
                    ",receiptno,paymentType,receivedfrom,cashpayment,BankDraft,chequepayment,ChequeAmount,ChequeNo,DraftReceiptNo,BankDraftAmount" & _
                    ",PayinSlip,payinslipamount,PayInSlipNo,Bank,Branch,Quantity,ItemCode,ReceivedBy) VALUES (" _
                    & General.DBText(frmReceiveMonthlyFees.cboDescription.Text) & "," _
                    & General.DBNum(Val(frmReceiveMonthlyFees.rtbAmountPaid.Text)) & "," _
                    & General.DBNum(frmReceiveMonthlyFees.rtbAmountDue.Text) & "," _
                    & General.DBDate(frmReceiveMonthlyFees.dtpReceivedDate.Value) & "," _
                    & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text) & "," _
                    & General.DBText(lblReceiptNumber.Text) & "," _
                    & General.DBText("Receipt") & "," _
                    & General.DBText(PayerName) & "," _
                    & General.DBText(frmReceiveMonthlyFees.chkCash.Checked) & "," _
                    & General.DBText(frmReceiveMonthlyFees.chkPostalOrder.Checked) & "," _
                    & General.DBText(frmReceiveMonthlyFees.chkCheque.Checked) & "," _
                    & General.DBNum(frmReceiveMonthlyFees.rtbCheckAmount.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbChequeNo.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbBDReceipt.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbDraftAmount.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.chkPayInSlip.Checked) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbSlipAmount.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbSlipNumber.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbBank.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbBranch.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbChequeBank.Text) & "," _
                    & General.DBText(frmReceiveMonthlyFees.rtbChequeBankBranch.Text) & "," _
                    & General.DBText(General.LoggedInUserName) & ")"
                General.ExecuteSQLReturn(strSql)
                ' UpdateBill catches its own errors and returns False. Throwing here sends that
                ' failure to this method's catch, so the feesPaid insert is rolled back too.
                If Not UpdateBill() Then Throw New Exception("The total bill could not be updated.")
            Else
                ' The edit branch rewrites the existing feesPaid row named by
                ' frmRetrieveReceipt.txtItemID. Only the payment date still comes from
                ' frmReceiveMonthlyFees.
                strSql = "UPDATE feesPaid SET " _
                    & "itemname=" & General.DBText(frmRetrieveReceipt.rtbSchoolFees.Text) & ","
                strSql = strSql & "unitprice=" & General.DBNum(Val(frmRetrieveReceipt.rtbAmountPaid.Text)) & ","
                strSql = strSql & "TotalPrice=" & General.DBNum(Val(frmRetrieveReceipt.rtbAmountDue.Text)) & ","
                strSql = strSql & "paymentdate=" & General.DBDate(frmReceiveMonthlyFees.dtpReceivedDate.Value) & ","
                strSql = strSql & "receiptno=" & General.DBText(frmRetrieveReceipt.lblReceiptNo.Text) & ","
                strSql = strSql & "paymentType=" & General.DBText("Receipt") & ","
                strSql = strSql & "receivedfrom=" & General.DBText(PayerName) & ","
                strSql = strSql & "BankDraft=" & General.DBText(frmRetrieveReceipt.chkPostalOrder.Checked) & ","
                strSql = strSql & "chequepayment=" & General.DBText(frmRetrieveReceipt.chkCheque.Checked) & ","
                strSql = strSql & "cashpayment=" & General.DBText(frmRetrieveReceipt.chkCash.Checked) & ","
                strSql = strSql & "PayinSlip=" & General.DBNum(frmRetrieveReceipt.rtbCheckAmount.Text) & ","
                strSql = strSql & "ChequeNo=" & General.DBText(frmRetrieveReceipt.rtbChequeNo.Text) & ","
                strSql = strSql & "payinslipamount=" & General.DBText(frmRetrieveReceipt.rtbSlipAmount.Text) & ","
                strSql = strSql & "PayInSlipNo=" & General.DBText(frmRetrieveReceipt.rtbSlipNumber.Text) & ","
                strSql = strSql & "DraftReceiptNo=" & General.DBText(frmRetrieveReceipt.rtbBDReceipt.Text) & ","
                strSql = strSql & "BankDraftAmount=" & General.DBText(frmRetrieveReceipt.rtbDraftAmount.Text) & ","
                strSql = strSql & "Bank=" & General.DBText(frmRetrieveReceipt.rtbBank.Text) & ","
                strSql = strSql & "Branch=" & General.DBText(frmRetrieveReceipt.rtbBranch.Text) & ","
                strSql = strSql & "ReceivedBy=" & General.DBText(General.LoggedInUserName) & " WHERE ID=" & General.DBNum(frmRetrieveReceipt.txtItemID.Text)
                General.ExecuteSQL(strSql)
                ' UpdateTotalBill rethrows after logging, so a failure there also ends in this
                ' method's rollback.
                UpdateTotalBill()
            End If
            ' Both branches reach these two calls, so the per-fee rows and their history are
            ' written for new and edited receipts alike.
            UpdateFeeItems()
            FeeItemHistory()
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Nothing written since TransactionBegin is kept once this rollback runs.
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns AmountPaid for the given term and the current student, and sets the TotalBillDue
    ''' field from the same row as a side effect. With no row it returns 0.
    ''' </summary>
    Private Function GetFeePaidToDate(ByVal Term As String) As Decimal
        Dim strSql As String
        Dim sdr As SqlDataReader
        Dim TotalPaid As Decimal
        Try
            strSql = "SELECT AmountPaid,TotalBill FROM vwTotalStudentbill WHERE  Term=" _
                & General.DBText(Term) & " AND AcademicYear=" & General.DBText("") & _
                    " AND StudentID=" & General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            sdr = General.CreateReader(strSql)
            ' With several rows, the values from the last row read are the ones kept.
            While sdr.Read
                Dim o As Object
                o = sdr("AmountPaid")
                TotalPaid = General.DBGetDecimal(o)
                Dim oTotalBill As Object
                oTotalBill = sdr("TotalBill")
                TotalBillDue = General.DBGetDecimal(oTotalBill)
            End While
            ' If an exception is caught, execution falls past End Try, and the function returns
            ' the Decimal default of 0.
            Return TotalPaid
        Catch ex As Exception
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
        End Try
    End Function

    ''' <summary>
    ''' Adds the typed amount to the student's Totalbill amountpaid, or creates the student's first
    ''' Totalbill row. It returns False on any error after rolling back and logging.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Dim strSql As String
        Dim sdr As SqlDataReader
        Dim PreviousPaid As Decimal
        Dim oCounter As Object
        Dim counter As Integer
        Dim NewTotalPaid As Decimal
        Try
            ' A count query always returns one row, so counter is 0 when the student has no
            ' Totalbill row yet.
            strSql = "SELECT count(*) as counter FROM Totalbill where studentid=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
            sdr = General.CreateReader(strSql)
            While sdr.Read
                oCounter = sdr("counter")
                counter = General.DBGetInteger(oCounter)
            End While
            sdr.Close()
            sdr = Nothing


            If counter > 0 Then
                strSql = "SELECT amountpaid FROM Totalbill where studentid=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)

                sdr = General.CreateReader(strSql)
                While sdr.Read
                    oCounter = sdr("amountpaid")
                    PreviousPaid = General.DBGetDecimal(oCounter)
                End While
                sdr.Close()
                sdr = Nothing
            End If

            ' Val reads only the leading number, so "150abc" counts as 150. For example, 200
            ' already paid plus 150 gives 350. The UPDATE then applies that total to every
            ' Totalbill row of the student.
            If counter > 0 Then
                'List Exist
                NewTotalPaid = PreviousPaid + Val(frmReceiveMonthlyFees.rtbAmountPaid.Text)
                Me.Cursor = Cursors.WaitCursor
                strSql = "UPDATE Totalbill SET amountpaid =" & General.DBNum(NewTotalPaid) & " where studentid=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                General.ExecuteSQL(strSql)
            Else
                ' The first row takes feedue and amountpaid straight from the two text boxes.
                strSql = "INSERT INTO Totalbill (feedue,amountpaid,studentid) VALUES (" & General.DBText(frmReceiveMonthlyFees.rtbAmountDue.Text) & "," & General.DBText(frmReceiveMonthlyFees.rtbAmountPaid.Text) & "," & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text) & ")"
                General.ExecuteSQLReturn(strSql)
            End If
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            General.TransactionRollback()
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adjusts the student's Totalbill amountpaid when an existing receipt is edited. Errors are
    ''' logged and emailed, then thrown on to the caller.
    ''' </summary>
    Private Sub UpdateTotalBill()
        Dim strSql As String
        Dim sdr As SqlDataReader
        Dim PreviousPaid As Decimal

        Dim NewAmountPaid As Decimal
        Dim Difference As Decimal
        Try
            ' With several rows, the last amountpaid read is the one used.
            strSql = "SELECT amountpaid FROM Totalbill where studentid=" & General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            sdr = General.CreateReader(strSql)
            While sdr.Read
                PreviousPaid = General.DBGetDecimal(sdr("amountpaid"))
            End While
            sdr.Close()
            sdr = Nothing


            ' Difference is txtOldBalance minus the new amount. For example, 100 and 80 give 20,
            ' while 100 and 130 give -30.
            Difference = Val(frmRetrieveReceipt.txtOldBalance.Text) - Val(frmRetrieveReceipt.rtbAmountPaid.Text)

            ' Continuing that example with PreviousPaid 400: a Difference of 20 stores 380, and a
            ' Difference of -30 stores 430.
            NewAmountPaid = PreviousPaid - Difference

            Me.Cursor = Cursors.WaitCursor
            strSql = "UPDATE Totalbill SET amountpaid =" & General.DBNum(NewAmountPaid) & " where studentid=" & General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            General.ExecuteSQL(strSql)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            General.TransactionRollback()
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing

            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String
            strErr = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strErr)
            ' Rethrowing lets SaveFormData's catch roll back and return False instead of
            ' committing.
            Throw
        End Try
    End Sub


End Class
