' Shows a fee receipt for an existing student and, on Print, saves the payment and prints a screen
' image of the form. Load fills the labels from frmReceiveFeeOldStudent when Tag is "New",
' otherwise from frmRetrieveReceipt, adds the school details and the receipt counter, and spells
' out the amount through ConvertCurrencyToEnglish. SaveFormData puts every write in one
' transaction: a new payment then runs UpdateBilltblStudentBill_Receipt, UpdateBill and
' UpdateReceiptNo in that order, and an existing one runs UpdateBillIntblStudentBill and
' UpdateTotalBill. Only after it succeeds does GetFormImage fill formImage, which pd_PrintPage
' draws.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class frmReceiptPreviewOldStudent

    ''' <summary>
    ''' Receives the receipt counter in GetAutomaticReceiptID through an implicit conversion of the
    ''' label text to Integer. A counter that is not numeric makes that assignment throw, and the
    ''' method's Catch logs it after the label has already been set.
    ''' </summary>
    Dim newID As Integer
    ''' <summary>
    ''' Bill table for one payment, filled and read only by UpdateBilltblStudentBill_Receipt: 13
    ''' rows (0 to 12) by 3 columns. Column 0 is the amount still owed, column 1 is the
    ''' tblStudentBill row ID held as a Decimal, and column 2 is the amount already paid. A row
    ''' whose columns 0 and 1 are both zero is read as the end of the list, so rows past the last
    ''' bill read must hold zeros. A fourteenth row from the query would index past row 12 and
    ''' throw, and that method turns the exception into a rollback and False.
    ''' </summary>
    Dim Fees(12, 2) As Decimal
    ''' <summary>
    ''' Set by GetFeePaidToDate to the TotalBill of the last row its query returns, alongside the
    ''' AmountPaid value that the function returns.
    ''' </summary>
    Dim TotalBillDue As Decimal

    ''' <summary>
    ''' Copies pixels between two device contexts.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr,
                                                    ByVal nXDest As Integer,
                                                    ByVal nYDest As Integer,
                                                    ByVal nWidth As Integer,
                                                    ByVal nHeight As Integer,
                                                    ByVal hdcSrc As IntPtr,
                                                    ByVal nXSrc As Integer,
                                                    ByVal nYSrc As Integer,
                                                    ByVal dwRop As System.Int32) As Long

    ''' <summary>
    ''' Logo bytes from the school_logo column of the last School_Details row read. The field stays
    ''' Nothing when the table has no rows, and then no logo image is loaded.
    ''' </summary>
    Dim bytBLOBData As Byte()
    Dim imgDataNew As Byte

    ''' <summary>
    ''' Declared WithEvents so that pd_PrintPage can handle its PrintPage event. It is created in
    ''' the Load handler and printed from btnPrint_Click.
    ''' </summary>
    Private WithEvents pd As PrintDocument
    ''' <summary>
    ''' Filled by GetFormImage just before pd.Print and drawn by pd_PrintPage. Each capture replaces
    ''' the previous bitmap.
    ''' </summary>
    Dim formImage As Bitmap ' used to print
    ''' <summary>
    ''' Single logger shared by most of the Catch blocks in this form. Each of those blocks also
    ''' mails the same message, stack trace and the word Error through SendEmail.
    ''' </summary>
    Dim el As ErrorLogger = New ErrorLogger

    ''' <summary>
    ''' GetCorporateDetails and GetAutomaticReceiptID run before the Try and each trap their own
    ''' errors, so a failed read of the school details or the receipt counter still lets the labels
    ''' below be filled. Both branches read straight from another form's controls through its
    ''' default instance, so that form must already hold the payment being shown. Only the second
    ''' branch fills lblClass.
    ''' </summary>
    Private Sub frmReceiptPreviewOldStudent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GetCorporateDetails()
        Call GetAutomaticReceiptID()

        Try
            ' pd is created before the labels are filled, so the print button works even when
            ' filling them fails.
            pd = New PrintDocument
            ' Option Compare Text makes this comparison ignore case, so a Tag of "new" or "NEW"
            ' also takes the first branch. Any other value, including a Tag that was never set,
            ' takes the retrieval branch.
            If Me.Tag = "New" Then
                ' Assigning a Date to Text converts it with the current culture. Because Today
                ' carries a midnight time, the Visual Basic conversion shows only the date part.
                lblDate.Text = Date.Today
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmReceiveFeeOldStudent.rtbReceivedFrom.Text.ToUpper
                ' The four payment-method boxes are joined with slashes even when they are empty,
                ' so each method keeps a fixed slot. For example, cash of 500 with the other three
                ' boxes blank shows as 500///.
                lblPaymentMode.Text = (frmReceiveFeeOldStudent.txtCash.Text + "/" + frmReceiveFeeOldStudent.txtCheque.Text + "/" + frmReceiveFeeOldStudent.txtPostalOrder.Text + "/" + frmReceiveFeeOldStudent.txtPayInSlip.Text).ToUpper
                lblInsured.Text = frmReceiveFeeOldStudent.lblName.Text.ToUpper
                ' The amount is copied as typed. Only the words on the line below go through a
                ' numeric conversion.
                lblAmount.Text = frmReceiveFeeOldStudent.rtbAmountPaid.Text.ToUpper
                lblCustomerCode.Text = frmReceiveFeeOldStudent.lblStudentID.Text.ToUpper
                ' The typed amount is passed to ConvertCurrencyToEnglish as text, and the words
                ' come back in upper case. For 1250.50 the cedi part reads ONE THOUSAND TWO
                ' HUNDRED FIFTY GHANA CEDIS.
                lblAmountWords.Text = ConvertCurrencyToEnglish(frmReceiveFeeOldStudent.rtbAmountPaid.Text).ToUpper
                ' The narration puts a fixed prefix before the fee description typed on the
                ' payment form, and the whole line is upper-cased.
                lblNarration.Text = ("BEING THE PAYMENT OF " + frmReceiveFeeOldStudent.rtbSchoolFees.Text).ToUpper
                ' The receiving clerk is the logged-in user name, shown as stored without
                ' upper-casing. SaveFormData also writes this name to ReceivedBy when the payment
                ' is saved.
                lblPayTo.Text = LoggedInUserName
            Else
                lblDate.Text = Date.Today
                lblCurrency.Text = "GHANA CEDIS"
                ' Same layout as the first branch, read from frmRetrieveReceipt. That form holds
                ' an existing feesPaid entry, which SaveFormData rewrites on this path.
                lblReceivedForm.Text = frmRetrieveReceipt.rtbReceivedFrom.Text.ToUpper
                lblPaymentMode.Text = (frmRetrieveReceipt.txtCash.Text + "/" + frmRetrieveReceipt.txtCheque.Text + "/" + frmRetrieveReceipt.txtPostalOrder.Text + "/" + frmRetrieveReceipt.txtPayInSlip.Text).ToUpper
                lblInsured.Text = frmRetrieveReceipt.lblName.Text.ToUpper
                lblAmount.Text = frmRetrieveReceipt.rtbAmountPaid.Text.ToUpper
                ' Only the retrieval path fills the class label. On the New path it keeps its
                ' designer text.
                lblClass.Text = frmRetrieveReceipt.lblClass.Text.ToUpper
                lblCustomerCode.Text = frmRetrieveReceipt.lblStudentID.Text.ToUpper
                lblAmountWords.Text = ConvertCurrencyToEnglish(frmRetrieveReceipt.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = ("BEING THE PAYMENT OF " + frmRetrieveReceipt.rtbSchoolFees.Text).ToUpper
                lblPayTo.Text = LoggedInUserName
            End If

            ' Centring is set inside the Try after the labels, so an exception while filling them
            ' skips this line.
            Me.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception
            ' The error is written to the local log first. It is then emailed as the message, the
            ' stack trace and the word Error joined by line breaks. The form stays open and shows
            ' whatever labels were filled before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every School_Details row. Each row overwrites the two header labels and the logo
    ''' bytes, so with several rows the receipt shows the last row read.
    ''' </summary>
    Private Sub GetCorporateDetails()
        Dim strsql As String
        Dim rdr As SqlDataReader = Nothing

        Try
            strsql = "SELECT * FROM School_Details"
            rdr = CreateReader(strsql)
            While rdr.Read
                ' Joins the name and the location with a spaced dot, the same separator the
                ' contact line below uses.
                lblLocation.Text = DBGetText(rdr("School_Name")) & " . " & DBGetText(rdr("School_location"))
                ' Builds one contact line with a fixed caption before each value. Empty values
                ' still leave their captions, for example Tel: followed by nothing.
                lblContact.Text = " Tel: " & DBGetText(rdr("School_Tel1")) & " . Fax: " & DBGetText(rdr("School_Fax")) & " . Email: " & DBGetText(rdr("School_Email")) & " . Website: " & DBGetText(rdr("School_Web"))

                ' CType to a byte array throws InvalidCastException when school_logo is DBNull.
                ' Control then goes to the Catch and the logo is not loaded.
                bytBLOBData = CType(rdr("school_logo"), Byte())
            End While
            ' The reader is closed and cleared before the image is decoded. The Catch closes only
            ' a reader that is not Nothing, so it will not close this one a second time if
            ' decoding fails.
            rdr.Close()
            rdr = Nothing


            ' bytBLOBData is a field, so this test sees the bytes kept by the loop above. With no
            ' rows it is still Nothing, and picPhoto keeps whatever image it already had.
            If Not bytBLOBData Is Nothing Then
                ' The stream is not closed because an image created by FromStream needs its stream
                ' for as long as the image lives. Closing it here could break later drawing of
                ' picPhoto.
                Dim ms As New System.IO.MemoryStream(bytBLOBData)
                picPhoto.Image = System.Drawing.Bitmap.FromStream(ms)
            End If

        Catch ex As Exception

            ' The reader can still be open if the failure came from Read or CType, so it is closed
            ' here before logging.
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
        End Try
    End Sub

    ''' <summary>
    ''' The payment is saved before anything is printed, so a receipt is printed only for a
    ''' committed payment. The buttons are hidden while GetFormImage copies the form from the screen
    ''' and are shown again afterwards. The form closes on both paths.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If SaveFormData() Then
            btnPrint.Visible = False
            btnCancel.Visible = False
            ' Must run before pd.Print, because pd_PrintPage does nothing but draw formImage.
            Call GetFormImage()
            ' Print raises PrintPage for each page. The handler never sets HasMorePages, so the
            ' job has one page.
            pd.Print()
            btnPrint.Visible = True
            btnCancel.Visible = True
            Me.Close()
        Else
            ' On this path SaveFormData has already rolled back, logged and emailed the error. The
            ' user sees the message, and the form closes with nothing printed.
            MsgBox("An error occurred whiles applying changes please try again.", MsgBoxStyle.Critical, "ElneTec")
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' Writes the payment inside one transaction. When Tag is "New" it adds a feesPaid row, spreads
    ''' the amount over the student's bills, adds it to the Totalbill total and advances the receipt
    ''' counter. Otherwise it rewrites the feesPaid row chosen on frmRetrieveReceipt and adjusts
    ''' that term's bill and the Totalbill total. It returns True only when no exception reaches its
    ''' own Catch; on the "New" path a step that returns False raises one.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            Dim sql As String
            Dim receive As String

            ' The wait cursor stays up through the whole transaction. Both the success path and
            ' the Catch set it back to Default.
            Me.Cursor = Cursors.WaitCursor

            ' receive keeps its default of Nothing when the box is empty and otherwise takes the
            ' typed name. Both branches below store it as receivedfrom.
            If frmReceiveFeeOldStudent.rtbReceivedFrom.Text = "" Then
            Else
                receive = frmReceiveFeeOldStudent.rtbReceivedFrom.Text
            End If

            ' Every statement below runs after this call and ends in either TransactionCommit or,
            ' through the Catch, TransactionRollback.
            TransactionBegin()

            If Me.Tag = "New" Then

                'AND PAYMENT TO DB
                sql = "INSERT INTO feesPaid (itemname,unitprice,TotalPrice,paymentdate,studentID,receiptno,paymentType,receivedfrom,cashpayment,BankDraft,chequepayment,ChequeAmount,ChequeNo,DraftReceiptNo,BankDraftAmount,PayinSlip,payinslipamount,PayInSlipNo,Bank,Branch,ReceivedBy) VALUES (" _
                    & DBText(frmReceiveFeeOldStudent.rtbSchoolFees.Text) & "," _
                    & DBNum(Val(frmReceiveFeeOldStudent.rtbAmountPaid.Text)) & "," _
                    & DBNum(frmReceiveFeeOldStudent.rtbAmountDue.Text) & "," _
                    & DBDate(Now) & "," _
                    & DBText(frmReceiveFeeOldStudent.lblStudentID.Text) & "," _
                    & DBNum(frmReceiveFeeOldStudent.lblReceiptNo.Text) & "," _
                    & DBText("Receipt") & "," _
                    & DBText(receive) & "," _
                    & DBText(frmReceiveFeeOldStudent.chkCash.Checked) & "," _
                    & DBText(frmReceiveFeeOldStudent.chkPostalOrder.Checked) & "," _
                    & DBText(frmReceiveFeeOldStudent.chkCheque.Checked) & "," _
                    & DBNum(frmReceiveFeeOldStudent.rtbCheckAmount.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbChequeNo.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbBDReceipt.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbDraftAmount.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.chkPayInSlip.Checked) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbSlipAmount.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbSlipNumber.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbBank.Text) & "," _
                    & DBText(frmReceiveFeeOldStudent.rtbBranch.Text) & "," _
                    & DBText(LoggedInUserName) & ")"

                ' The INSERT lists 21 columns and 21 values in the same order, so a new column
                ' needs its value added at the matching place. Only the amount paid goes through
                ' Val, which stops at the first character that cannot be part of a number, so an
                ' entry of 1,200 gives 1. Check box states are passed through DBText, and the
                ' postal-order box fills the BankDraft column.
                Call ExecuteSQLReturn(sql)

                'Updating the totalBill table student
                ' Each step returns False when it fails, and the Catch below then rolls back the
                ' whole payment.
                If Not UpdateBilltblStudentBill_Receipt() Then Throw New Exception("The bills could not be updated.")

                ' Runs after UpdateBilltblStudentBill_Receipt, inside the same transaction.
                If Not UpdateBill() Then Throw New Exception("The total bill could not be updated.")
                ' lblReceiptNumber still holds the plain counter read by GetAutomaticReceiptID,
                ' which CInt can parse. UpdateReceiptNo then rewrites the label with an SFD prefix
                ' that CInt cannot parse, so this line can run only once per form. For a counter
                ' of 1045 the stored number becomes 1046.
                If Not UpdateReceiptNo(CInt(lblReceiptNumber.Text)) Then Throw New Exception("The receipt number could not be updated.")
            Else
                'AND PAYMENT TO DB
                sql = "UPDATE feesPaid SET " _
                    & "itemname=" & DBText(frmRetrieveReceipt.rtbSchoolFees.Text) & "," _
                    & "unitprice=" & DBNum(Val(frmRetrieveReceipt.rtbAmountPaid.Text)) & "," _
                    & "TotalPrice=" & DBNum(Val(frmRetrieveReceipt.rtbAmountDue.Text)) & "," _
                    & "paymentdate=" & DBDate(Now) & "," _
                    & "receiptno=" & DBText(frmRetrieveReceipt.lblReceiptNo.Text) & "," _
                    & "paymentType=" & DBText("Receipt") & "," _
                    & "receivedfrom=" & DBText(receive) & "," _
                    & "BankDraft=" & DBText(frmRetrieveReceipt.chkPostalOrder.Checked) & "," _
                    & "chequepayment=" & DBText(frmRetrieveReceipt.chkCheque.Checked) & "," _
                    & "cashpayment=" & DBText(frmRetrieveReceipt.chkCash.Checked) & "," _
                    & "PayinSlip=" & DBNum(frmRetrieveReceipt.rtbCheckAmount.Text) & "," _
                    & "ChequeNo=" & DBText(frmRetrieveReceipt.rtbChequeNo.Text) & "," _
                    & "payinslipamount=" & DBText(frmRetrieveReceipt.rtbSlipAmount.Text) & "," _
                    & "PayInSlipNo=" & DBText(frmRetrieveReceipt.rtbSlipNumber.Text) & "," _
                    & "DraftReceiptNo=" & DBText(frmRetrieveReceipt.rtbBDReceipt.Text) & "," _
                    & "BankDraftAmount=" & DBText(frmRetrieveReceipt.rtbDraftAmount.Text) & "," _
                    & "Bank=" & DBText(frmRetrieveReceipt.rtbBank.Text) & "," _
                    & "Branch=" & DBText(frmRetrieveReceipt.rtbBranch.Text) & "," _
                    & "ReceivedBy=" & DBText(LoggedInUserName) _
                    & " WHERE ID=" & DBNum(frmRetrieveReceipt.txtItemID.Text)

                ' This branch uses ExecuteSQL where the insert uses ExecuteSQLReturn. The WHERE
                ' clause picks the row by the ID in txtItemID, and studentID keeps its stored
                ' value.
                Call ExecuteSQL(sql)

                ' Runs after the feesPaid UPDATE and inside the same transaction. It adds the
                ' amount on frmRetrieveReceipt to the tblStudentBill row for the term in txtTerm.
                Call UpdateBillIntblStudentBill()

                ' Moves the student's Totalbill amountpaid by the difference between txtOldBalance
                ' and the new amount. UpdateTotalBill shows the arithmetic with numbers.
                Call UpdateTotalBill()
            End If


            ' Reached only when no exception has escaped the branch above. On the New path each
            ' helper that returns False has already been turned into a Throw, so that path never
            ' commits part of a payment.
            Call TransactionCommit()

            Me.Cursor = Cursors.Default

            ' Assigning to the function name sets the return value that btnPrint_Click tests
            ' before printing.
            SaveFormData = True
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            ' Undoes every write made since TransactionBegin, including the feesPaid insert or
            ' update, before the error is logged and emailed.
            Call TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
            ' False makes btnPrint_Click show its error message and close the form without
            ' printing.
            SaveFormData = False
        End Try

    End Function

    ''' <summary>
    ''' Reads AmountPaid and TotalBill from vwTotalStudentbill for the given term and for the
    ''' student on frmRetrieveReceipt. Each row read overwrites both values, so the last row wins.
    ''' TotalBill goes to the TotalBillDue field and AmountPaid is returned. With no rows the result
    ''' is 0. If an exception is caught, the function runs off its end, so it also returns 0 after
    ''' logging and emailing the error.
    ''' </summary>
    Private Function GetFeePaidToDate(ByVal Term As String) As Decimal
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        Dim Fee As Decimal
        Try
            strSQL = "SELECT AmountPaid,TotalBill FROM vwTotalStudentbill WHERE " _
                     & " Term=" & DBText(Term) _
                     & " AND AcademicYear=" & DBText("") _
                      & " AND StudentID=" & DBText(frmRetrieveReceipt.lblStudentID.Text)
            rdr = CreateReader(strSQL)

            While rdr.Read
                Fee = DBGetDecimal(rdr("AmountPaid"))
                TotalBillDue = DBGetDecimal(rdr("TotalBill"))
            End While

            Return Fee

        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
        End Try

    End Function

    ''' <summary>
    ''' Keeps one running total per student in Totalbill. If the student already has a row, it adds
    ''' the new payment to amountpaid; if not, it creates the row from the amount due and the amount
    ''' paid. It works inside SaveFormData's open transaction. On any exception it rolls back,
    ''' closes the reader, logs and returns False, which SaveFormData turns into a Throw.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        Dim Total As Decimal
        Dim counter As Integer
        Dim strSql2 As String
        Dim result As SqlDataReader
        Try


            ' COUNT(*) returns exactly one row, so the loop runs once and counter ends as the
            ' number of Totalbill rows for this student.
            strSQL = "SELECT count(*) as counter FROM Totalbill where studentid=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
            rdr = CreateReader(strSQL)
            While rdr.Read
                counter = DBGetInteger(rdr("counter"))
            End While
            rdr.Close()
            rdr = Nothing

            '------------------------------------------------------------------------------------------------------------

            If counter > 0 Then
                ' If the student has several rows, the last amountpaid read is the one carried
                ' forward.
                strSQL = "SELECT amountpaid FROM Totalbill where studentid=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                rdr = CreateReader(strSQL)
                While rdr.Read
                    Total = DBGetDecimal(rdr("amountpaid"))
                End While
                rdr.Close()
                rdr = Nothing
            End If

            '---------------------------------------------------------------------------------------------------------

            If counter > 0 Then
                Dim newTotal As Decimal
                ' Val reads the typed payment. With 300 stored and 200 paid, newTotal is 500.
                newTotal = Total + Val(frmReceiveFeeOldStudent.rtbAmountPaid.Text)

                Me.Cursor = Cursors.WaitCursor
                ' The UPDATE matches every Totalbill row for the student, so each one gets the
                ' same new total.
                strSql2 = "UPDATE Totalbill SET amountpaid =" & DBNum(newTotal) & " where studentid=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                Call ExecuteSQL(strSql2)
            Else
                ' A first payment creates the row from the due amount, the paid amount and the
                ' student ID. All three come from the payment form and go through DBText.
                strSQL = "INSERT INTO Totalbill (feedue,amountpaid,studentid) VALUES (" _
            & DBText(frmReceiveFeeOldStudent.rtbAmountDue.Text) & "," _
            & DBText(frmReceiveFeeOldStudent.rtbAmountPaid.Text) & "," _
            & DBText(frmReceiveFeeOldStudent.lblStudentID.Text) & ")"
                Call ExecuteSQLReturn(strSQL)
            End If

            ' Only the success path resets the cursor here. After an exception, SaveFormData's
            ' Catch resets it.
            Me.Cursor = Cursors.Default

            Return True
        Catch ex As Exception
            ' Rolls back here and again in SaveFormData's Catch, which runs once the False below
            ' has been turned into a Throw.
            Call TransactionRollback()
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Used on the retrieval path to shift the student's Totalbill amountpaid when an existing
    ''' payment is rewritten. Diff is txtOldBalance minus the new amount, and Diff is subtracted
    ''' from the stored total. Example: with 1000 stored, 300 in txtOldBalance and 250 entered, Diff
    ''' is 50 and the new total is 950. With no Totalbill row, Total stays 0 and the UPDATE changes
    ''' nothing. As a Sub, it reports failure only by rolling back and logging in its Catch.
    ''' </summary>
    Private Sub UpdateTotalBill()
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        Dim Total As Decimal

        Try
            strSQL = "SELECT amountpaid FROM Totalbill where studentid=" & DBText(frmRetrieveReceipt.lblStudentID.Text)
            rdr = CreateReader(strSQL)
            While rdr.Read
                ' If the student has several rows, the last value read is used.
                Total = DBGetDecimal(rdr("amountpaid"))
            End While
            rdr.Close()
            rdr = Nothing

            Dim newTotal As Decimal
            Dim Diff As Decimal
            ' Val turns each text into a number, reading only up to the first character that
            ' cannot be part of one. Blank text gives 0.
            Diff = Val(frmRetrieveReceipt.txtOldBalance.Text) - Val(frmRetrieveReceipt.rtbAmountPaid.Text)

            newTotal = Total - Diff


            Me.Cursor = Cursors.WaitCursor
            ' Writes the same total to every Totalbill row of the student.
            strSQL = "UPDATE Totalbill SET amountpaid =" & DBNum(newTotal) & " where studentid=" & DBText(frmRetrieveReceipt.lblStudentID.Text)
            Call ExecuteSQL(strSQL)
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Call TransactionRollback()
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the amount on frmRetrieveReceipt to the AmountPaid of the tblStudentBill row for this
    ''' student and the term in txtTerm, inside SaveFormData's transaction. With 250.50 stored and
    ''' 100 entered, the row becomes 350.50. If no row matches, Total stays 0 and the UPDATE changes
    ''' nothing. On an exception it rolls back, logs, emails and returns False.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill() As Boolean
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        ' Total is a Decimal, so a stored 250.50 keeps its cents.
        Dim Total As Decimal

        Try
            ' The SELECT and the UPDATE below use the same three filters, so the row that is read
            ' is the row that is written.
            strSQL = "SELECT amountpaid FROM tblStudentbill where" _
                     & " Term=" & DBText(frmRetrieveReceipt.txtTerm.Text) _
                     & " AND AcademicYear=" & DBText("") _
                      & " AND StudentID=" & DBText(frmRetrieveReceipt.lblStudentID.Text)
            rdr = CreateReader(strSQL)
            While rdr.Read
                Total = DBGetDecimal(rdr("amountpaid"))
            End While

            rdr.Close()
            rdr = Nothing

            Dim newTotal As Decimal

            ' The typed amount is parsed with Val, so text such as 100abc adds 100 and blank text
            ' adds nothing.
            newTotal = Total + Val(frmRetrieveReceipt.rtbAmountPaid.Text)


            Me.Cursor = Cursors.WaitCursor
            strSQL = "UPDATE tblStudentBill SET" _
                      & " AmountPaid =" & DBNum(newTotal) _
                      & " where Term=" & DBText(frmRetrieveReceipt.txtTerm.Text) _
                      & " AND AcademicYear=" & DBText("") _
                      & " AND StudentID=" & DBText(frmRetrieveReceipt.lblStudentID.Text)
            Call ExecuteSQL(strSQL)
            Me.Cursor = Cursors.Default


            Return True

        Catch ex As Exception
            Call TransactionRollback()
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Spreads one new payment across the student's outstanding bills from vwTotalOldStudentbill.
    ''' It fills each bill in the order the rows were read and carries any surplus to the next. Each
    ''' nesting level below handles one bill further along the list, so the depth of the nesting is
    ''' how many bills a single payment can reach. It returns True without committing; SaveFormData commits.
    ''' On any exception it calls TransactionRollback, logs the error and returns False.
    ''' </summary>
    Private Function UpdateBilltblStudentBill_Receipt() As Boolean
        ' Payment minus the first bill's outstanding amount. A positive value is surplus to carry
        ' forward, a negative value is a shortfall, and zero pays the bill exactly.
        Dim Amount_Due As Decimal
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        Dim counter As Integer

        ' The whole typed payment, read once with Val just before the loop and then split across
        ' the bills.
        Dim AmountPay As Decimal
        ' Set to True by a level that finds the bill it writes is the last one listed, and set to
        ' False otherwise. Each level overwrites it, so the deepest level reached decides whether
        ' the bottom of the loop exits.
        Dim exitValue As Boolean
        ' Starts at 0 and holds the surplus computed by a level that found another bill after its
        ' own. The bottom of the loop stops when this value is zero or less.
        Dim newvalue As Decimal

        Try
            ' Each row gives the amount still owed (TotalBill minus amountpaid), the
            ' tblStudentBill ID used by the UPDATEs below, and what has already been paid. The
            ' query sets no order, so the order in which rows arrive decides which bill is filled
            ' first.
            strSQL = "SELECT (TotalBill - amountpaid) As AmountLeft,ID,AmountPaid FROM vwTotalOldStudentbill WHERE StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
            rdr = CreateReader(strSQL)

            ' counter starts at 0 and advances once per row, so rows 0 to counter - 1 hold the
            ' bills. Rows with nothing or less than nothing left are stored as well.
            While rdr.Read
                Fees(counter, 0) = DBGetDecimal(rdr("AmountLeft"))
                ' The integer ID is held as a Decimal so it fits the same array. The UPDATEs pass
                ' it back through DBNum.
                Fees(counter, 1) = CType(DBGetInteger(rdr("ID")), Decimal)
                Fees(counter, 2) = DBGetDecimal(rdr("AmountPaid"))
                counter += 1
            End While

            rdr.Close()
            rdr = Nothing

            '-----------------------------------------------------------------------------------------------------------

            AmountPay = Val(frmReceiveFeeOldStudent.rtbAmountPaid.Text)

            Dim count As Integer

            ' Fees.Length is 39 (13 rows of 3), so the bound is 39 / 3 - 1 = 12 and count runs
            ' over rows 0 to 12. The nested levels then reach later rows through count + 1, count
            ' + 2 and so on.
            For count = 0 To (Fees.Length / 3) - 1

                ' A bill with nothing left, or already overpaid, is skipped without reaching the
                ' exit test at the bottom of the loop, so scanning moves on to the next row.
                If Fees(count, 0) > 0 Then
                    If Fees(count, 0) > 0 Then
                        ' Example: paying 500 against a bill with 300 left gives 200, paying 100
                        ' gives -200, and paying 300 gives 0.
                        Amount_Due = AmountPay - Fees(count, 0)

                        ' Surplus case: this bill is paid in full, and the rest moves on to the
                        ' bills after it.
                        If Amount_Due > 0 Then
                            Dim Old_AmountPay As Decimal
                            Dim value As Boolean

                            ' If the next row is empty, this bill is the last one listed, so the
                            ' whole payment is added to what it already has. For example, 500 paid
                            ' on a bill with 300 left and 200 paid stores 700. Otherwise the bill
                            ' takes only its balance, and Old_AmountPay and newvalue both hold the
                            ' 200 surplus.
                            If Fees(count + 1, 0) = 0 And Fees(count + 1, 1) = 0 Then
                                Old_AmountPay = AmountPay + Fees(count, 2)
                                value = True
                                exitValue = True
                            Else
                                Old_AmountPay = AmountPay - Fees(count, 0)
                                value = False
                                exitValue = False
                                newvalue = Old_AmountPay
                            End If

                            Dim paid As Decimal

                            If Not value Then
                                ' A bill paid in full stores its balance plus its prior payments,
                                ' so 300 left and 200 paid stores 500.
                                paid = Fees(count, 0) + Fees(count, 2)
                                strSQL = "UPDATE tblStudentBill SET" _
                                 & " AmountPaid =" & DBNum(paid) _
                                 & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                 & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)

                                Call ExecuteSQL(strSQL)
                            Else
                                Dim DBData As Decimal
                                DBData = AmountPay + Fees(count, 2)
                                strSQL = "UPDATE tblStudentBill SET" _
                                  & " AmountPaid =" & DBNum(Old_AmountPay) _
                                  & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                  & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)

                                Call ExecuteSQL(strSQL)
                            End If

                            ' A nonzero ID in the next row means there is another bill for the
                            ' surplus to reach. Each nested level below repeats this test one row
                            ' further on.
                            If Fees(count + 1, 1) <> 0 Then
                                Dim Remain_Due As Decimal
                                Dim value1 As Boolean
                                ' Same end-of-list test, one row further ahead. If the row after
                                ' the next bill is empty, the next bill is the last one and takes
                                ' the whole surplus. Otherwise Remain_Due is what is left after
                                ' paying the next bill in full.
                                If Fees(count + 2, 0) = 0 And Fees(count + 2, 1) = 0 Then
                                    Remain_Due = Amount_Due
                                    value1 = True
                                    exitValue = True
                                Else
                                    Remain_Due = Amount_Due - Fees(count + 1, 0)
                                    value1 = False
                                    exitValue = False
                                    newvalue = Remain_Due
                                End If

                                ' Zero or more means the surplus covers the next bill. A negative
                                ' value means the surplus runs out on that bill, and the ElseIf at
                                ' the end of this level records a part payment.
                                If Remain_Due >= 0 Then
                                    If Not value1 Then
                                        strSQL = "UPDATE tblStudentBill SET" _
                                           & " AmountPaid =" & DBNum(Fees(count + 1, 0) + Fees(count + 1, 2)) _
                                           & " WHERE ID=" & DBNum(Fees(count + 1, 1)) _
                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                        Call ExecuteSQL(strSQL)
                                    Else
                                        ' Last bill: the whole remaining surplus is added to what
                                        ' it already has, even when that goes past its balance.
                                        strSQL = "UPDATE tblStudentBill SET" _
                                           & " AmountPaid =" & DBNum(Remain_Due + Fees(count + 1, 2)) _
                                           & " WHERE ID=" & DBNum(Fees(count + 1, 1)) _
                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                        Call ExecuteSQL(strSQL)
                                    End If

                                    ' Third bill: the surplus left after two bills is tested
                                    ' against the bill two rows on, in the same way as the level
                                    ' above.
                                    If Fees(count + 2, 1) <> 0 Then
                                        Dim value2 As Boolean
                                        Dim Remain_Due2 As Decimal
                                        If Fees(count + 3, 0) = 0 And Fees(count + 3, 1) = 0 Then
                                            Remain_Due2 = Remain_Due
                                            value2 = True
                                            exitValue = True
                                        Else
                                            Remain_Due2 = Remain_Due - Fees(count + 2, 0)
                                            value2 = False
                                            exitValue = False
                                            newvalue = Remain_Due2
                                        End If

                                        If Remain_Due2 >= 0 Then
                                            If Not value2 Then
                                                strSQL = "UPDATE tblStudentBill SET" _
                                                   & " AmountPaid =" & DBNum(Fees(count + 2, 0) + Fees(count + 2, 2)) _
                                                   & " WHERE ID=" & DBNum(Fees(count + 2, 1)) _
                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                Call ExecuteSQL(strSQL)
                                            Else
                                                ' Example: 1000 is paid against bills owing 300, 400
                                                ' and 500, with 0, 100 and 50 already paid and no
                                                ' fourth bill. The first bill stores 300 and the
                                                ' second stores 500. This one receives the remaining
                                                ' 300 on top of its 50 and stores 350. exitValue is
                                                ' then True, so the loop stops.
                                                strSQL = "UPDATE tblStudentBill SET" _
                                                   & " AmountPaid =" & DBNum(Remain_Due2 + Fees(count + 2, 2)) _
                                                   & " WHERE ID=" & DBNum(Fees(count + 2, 1)) _
                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                Call ExecuteSQL(strSQL)
                                            End If

                                            ' Fourth bill: the same pattern, using Remain_Due2,
                                            ' the surplus left after three bills.
                                            If Fees(count + 3, 1) <> 0 Then
                                                Dim value3 As Boolean
                                                Dim Remain_Due3 As Decimal
                                                If Fees(count + 4, 0) = 0 And Fees(count + 4, 1) = 0 Then
                                                    Remain_Due3 = Remain_Due2
                                                    value3 = True
                                                    exitValue = True
                                                Else
                                                    Remain_Due3 = Remain_Due2 - Fees(count + 3, 0)
                                                    value3 = False
                                                    exitValue = False
                                                    newvalue = Remain_Due3
                                                End If

                                                If Remain_Due3 >= 0 Then
                                                    If Not value3 Then
                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                           & " AmountPaid =" & DBNum(Fees(count + 3, 0) + Fees(count + 3, 2)) _
                                                           & " WHERE ID=" & DBNum(Fees(count + 3, 1)) _
                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                        Call ExecuteSQL(strSQL)
                                                    Else
                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                           & " AmountPaid =" & DBNum(Remain_Due3 + Fees(count + 3, 2)) _
                                                           & " WHERE ID=" & DBNum(Fees(count + 3, 1)) _
                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                        Call ExecuteSQL(strSQL)
                                                    End If

                                                    ' Fifth bill: the same pattern, using Remain_Due3,
                                                    ' the surplus left after four bills.
                                                    If Fees(count + 4, 1) <> 0 Then
                                                        Dim value4 As Boolean
                                                        Dim Remain_Due4 As Decimal
                                                        If Fees(count + 5, 0) = 0 And Fees(count + 5, 1) = 0 Then
                                                            Remain_Due4 = Remain_Due3
                                                            value4 = True
                                                            exitValue = True
                                                        Else
                                                            Remain_Due4 = Remain_Due3 - Fees(count + 4, 0)
                                                            value4 = False
                                                            exitValue = False
                                                            newvalue = Remain_Due4
                                                        End If

                                                        If Remain_Due4 >= 0 Then
                                                            If Not value4 Then
                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                   & " AmountPaid =" & DBNum(Fees(count + 4, 0) + Fees(count + 4, 2)) _
                                                                   & " WHERE ID=" & DBNum(Fees(count + 4, 1)) _
                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                Call ExecuteSQL(strSQL)
                                                            Else
                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                   & " AmountPaid =" & DBNum(Remain_Due4 + Fees(count + 4, 2)) _
                                                                   & " WHERE ID=" & DBNum(Fees(count + 4, 1)) _
                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                Call ExecuteSQL(strSQL)
                                                            End If

                                                            ' Sixth bill: the same pattern, using Remain_Due4,
                                                            ' the surplus left after five bills.
                                                            If Fees(count + 5, 1) <> 0 Then
                                                                Dim value5 As Boolean
                                                                Dim Remain_Due5 As Decimal
                                                                If Fees(count + 6, 0) = 0 And Fees(count + 6, 1) = 0 Then
                                                                    Remain_Due5 = Remain_Due4
                                                                    value5 = True
                                                                    exitValue = True
                                                                Else
                                                                    value5 = False
                                                                    exitValue = False
                                                                    Remain_Due5 = Remain_Due4 - Fees(count + 5, 0)
                                                                    newvalue = Remain_Due4
                                                                End If

                                                                If Remain_Due5 >= 0 Then
                                                                    If Not value5 Then
                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                           & " AmountPaid =" & DBNum(Fees(count + 5, 0) + Fees(count + 5, 2)) _
                                                                           & " WHERE ID=" & DBNum(Fees(count + 5, 1)) _
                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                        Call ExecuteSQL(strSQL)
                                                                    Else
                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                           & " AmountPaid =" & DBNum(Remain_Due5 + Fees(count + 5, 2)) _
                                                                           & " WHERE ID=" & DBNum(Fees(count + 5, 1)) _
                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                        Call ExecuteSQL(strSQL)
                                                                    End If

                                                                    ' Seventh bill: the same pattern, using Remain_Due5,
                                                                    ' the surplus left after six bills.
                                                                    If Fees(count + 6, 1) <> 0 Then
                                                                        Dim value6 As Boolean
                                                                        Dim Remain_Due6 As Decimal
                                                                        If Fees(count + 7, 0) = 0 And Fees(count + 7, 1) = 0 Then
                                                                            Remain_Due6 = Remain_Due5
                                                                            value6 = True
                                                                            exitValue = True
                                                                        Else
                                                                            Remain_Due6 = Remain_Due5 - Fees(count + 6, 0)
                                                                            value6 = False
                                                                            exitValue = False
                                                                            newvalue = Remain_Due6
                                                                        End If

                                                                        If Remain_Due6 >= 0 Then
                                                                            If Not value6 Then
                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                   & " AmountPaid =" & DBNum(Fees(count + 6, 0) + Fees(count + 6, 2)) _
                                                                                   & " WHERE ID=" & DBNum(Fees(count + 6, 1)) _
                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                Call ExecuteSQL(strSQL)
                                                                            Else
                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                   & " AmountPaid =" & DBNum(Remain_Due6 + Fees(count + 6, 2)) _
                                                                                   & " WHERE ID=" & DBNum(Fees(count + 6, 1)) _
                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                Call ExecuteSQL(strSQL)
                                                                            End If

                                                                            ' Eighth bill: the same pattern, using Remain_Due6,
                                                                            ' the surplus left after seven bills.
                                                                            If Fees(count + 7, 1) <> 0 Then
                                                                                Dim value7 As Boolean
                                                                                Dim Remain_Due7 As Decimal
                                                                                If Fees(count + 8, 0) = 0 And Fees(count + 8, 1) = 0 Then
                                                                                    Remain_Due7 = Remain_Due6
                                                                                    value7 = True
                                                                                    exitValue = True
                                                                                Else
                                                                                    Remain_Due7 = Remain_Due6 - Fees(count + 7, 0)
                                                                                    value7 = False
                                                                                    exitValue = False
                                                                                    newvalue = Remain_Due7
                                                                                End If

                                                                                If Remain_Due7 >= 0 Then
                                                                                    If Not value7 Then
                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                           & " AmountPaid =" & DBNum(Fees(count + 7, 0) + Fees(count + 7, 2)) _
                                                                                           & " WHERE ID=" & DBNum(Fees(count + 7, 1)) _
                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                        Call ExecuteSQL(strSQL)
                                                                                    Else
                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                           & " AmountPaid =" & DBNum(Remain_Due7 + Fees(count + 7, 2)) _
                                                                                           & " WHERE ID=" & DBNum(Fees(count + 7, 1)) _
                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                        Call ExecuteSQL(strSQL)
                                                                                    End If

                                                                                    ' Ninth bill: the same pattern, using Remain_Due7,
                                                                                    ' the surplus left after eight bills.
                                                                                    If Fees(count + 8, 1) <> 0 Then
                                                                                        Dim value8 As Boolean
                                                                                        Dim Remain_Due8 As Decimal
                                                                                        If Fees(count + 9, 0) = 0 And Fees(count + 9, 1) = 0 Then
                                                                                            Remain_Due8 = Remain_Due7
                                                                                            value8 = True
                                                                                            exitValue = True
                                                                                        Else
                                                                                            Remain_Due8 = Remain_Due7 - Fees(count + 8, 0)
                                                                                            value8 = False
                                                                                            exitValue = False
                                                                                            newvalue = Remain_Due8
                                                                                        End If

                                                                                        If Remain_Due8 >= 0 Then
                                                                                            If Not value8 Then
                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                   & " AmountPaid =" & DBNum(Fees(count + 8, 0) + Fees(count + 8, 2)) _
                                                                                                   & " WHERE ID=" & DBNum(Fees(count + 8, 1)) _
                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                Call ExecuteSQL(strSQL)
                                                                                            Else
                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                   & " AmountPaid =" & DBNum(Remain_Due8 + Fees(count + 8, 2)) _
                                                                                                   & " WHERE ID=" & DBNum(Fees(count + 8, 1)) _
                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                Call ExecuteSQL(strSQL)
                                                                                            End If

                                                                                            ' Tenth bill: the same pattern, using Remain_Due8,
                                                                                            ' the surplus left after nine bills.
                                                                                            If Fees(count + 9, 1) <> 0 Then
                                                                                                Dim value9 As Boolean
                                                                                                Dim Remain_Due9 As Decimal
                                                                                                If Fees(count + 10, 0) = 0 And Fees(count + 10, 1) = 0 Then
                                                                                                    Remain_Due9 = Remain_Due8
                                                                                                    value9 = True
                                                                                                    exitValue = True
                                                                                                Else
                                                                                                    Remain_Due9 = Remain_Due8 - Fees(count + 9, 0)
                                                                                                    value9 = False
                                                                                                    exitValue = False
                                                                                                    newvalue = Remain_Due9
                                                                                                End If

                                                                                                If Remain_Due9 >= 0 Then
                                                                                                    If Not value9 Then
                                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                                           & " AmountPaid =" & DBNum(Fees(count + 9, 0) + Fees(count + 9, 2)) _
                                                                                                           & " WHERE ID=" & DBNum(Fees(count + 9, 1)) _
                                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                        Call ExecuteSQL(strSQL)
                                                                                                    Else
                                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                                           & " AmountPaid =" & DBNum(Remain_Due9 + Fees(count + 9, 2)) _
                                                                                                           & " WHERE ID=" & DBNum(Fees(count + 9, 1)) _
                                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                        Call ExecuteSQL(strSQL)
                                                                                                    End If

                                                                                                    ' Eleventh bill: the same pattern, using
                                                                                                    ' Remain_Due9, the surplus left after ten bills.
                                                                                                    If Fees(count + 10, 1) <> 0 Then
                                                                                                        Dim value10 As Boolean
                                                                                                        Dim Remain_Due10 As Decimal
                                                                                                        If Fees(count + 11, 0) = 0 And Fees(count + 11, 1) = 0 Then
                                                                                                            Remain_Due10 = Remain_Due9
                                                                                                            value10 = True
                                                                                                            exitValue = True
                                                                                                        Else
                                                                                                            Remain_Due10 = Remain_Due9 - Fees(count + 10, 0)
                                                                                                            value10 = False
                                                                                                            exitValue = False
                                                                                                            newvalue = Remain_Due10
                                                                                                        End If

                                                                                                        If Remain_Due10 >= 0 Then
                                                                                                            If Not value10 Then
                                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                   & " AmountPaid =" & DBNum(Fees(count + 10, 0) + Fees(count + 10, 2)) _
                                                                                                                   & " WHERE ID=" & DBNum(Fees(count + 10, 1)) _
                                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                Call ExecuteSQL(strSQL)
                                                                                                            Else
                                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                   & " AmountPaid =" & DBNum(Remain_Due10 + Fees(count + 10, 2)) _
                                                                                                                   & " WHERE ID=" & DBNum(Fees(count + 10, 1)) _
                                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                Call ExecuteSQL(strSQL)
                                                                                                            End If

                                                                                                            If Fees(11, 1) <> 0 Then
                                                                                                                Dim Remain_Due11 As Decimal
                                                                                                                If Remain_Due11 > 0 Then
                                                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                       & " AmountPaid =" & DBNum(Remain_Due11) _
                                                                                                                       & " WHERE ID=" & DBNum(Fees(count + 11, 1)) _
                                                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                    Call ExecuteSQL(strSQL)
                                                                                                                ElseIf Remain_Due11 < 0 Then
                                                                                                                    Dim value1st As Decimal
                                                                                                                    value1st = Remain_Due10 + Fees(count + 11, 2)
                                                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                                                                       & " WHERE ID=" & DBNum(Fees(count + 11, 1)) _
                                                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                    Call ExecuteSQL(strSQL)
                                                                                                                End If
                                                                                                            End If
                                                                                                        ElseIf Remain_Due10 < 0 Then
                                                                                                            ' The surplus runs out on the eleventh bill, which
                                                                                                            ' stores the surplus that reached it, Remain_Due9,
                                                                                                            ' plus its prior payments.
                                                                                                            Dim value1st As Decimal
                                                                                                            value1st = Remain_Due9 + Fees(count + 10, 2)
                                                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                                                               & " WHERE ID=" & DBNum(Fees(count + 10, 1)) _
                                                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                            Call ExecuteSQL(strSQL)
                                                                                                        End If
                                                                                                    End If
                                                                                                ElseIf Remain_Due9 < 0 Then
                                                                                                    ' The surplus runs out on the tenth bill, which
                                                                                                    ' stores Remain_Due8 plus its prior payments.
                                                                                                    Dim value1st As Decimal
                                                                                                    value1st = Remain_Due8 + Fees(count + 9, 2)
                                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                                                       & " WHERE ID=" & DBNum(Fees(count + 9, 1)) _
                                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                    Call ExecuteSQL(strSQL)
                                                                                                End If
                                                                                            End If
                                                                                        ElseIf Remain_Due8 < 0 Then
                                                                                            ' The surplus runs out on the ninth bill, which
                                                                                            ' stores Remain_Due7 plus its prior payments.
                                                                                            Dim value1st As Decimal
                                                                                            value1st = Remain_Due7 + Fees(count + 8, 2)
                                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                                               & " WHERE ID=" & DBNum(Fees(count + 8, 1)) _
                                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                            Call ExecuteSQL(strSQL)
                                                                                        End If
                                                                                    End If
                                                                                ElseIf Remain_Due7 < 0 Then
                                                                                    ' The surplus runs out on the eighth bill, which
                                                                                    ' stores Remain_Due6 plus its prior payments.
                                                                                    Dim value1st As Decimal
                                                                                    value1st = Remain_Due6 + Fees(count + 7, 2)
                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                                       & " WHERE ID=" & DBNum(Fees(count + 7, 1)) _
                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                    Call ExecuteSQL(strSQL)
                                                                                End If
                                                                            End If
                                                                        ElseIf Remain_Due6 < 0 Then
                                                                            ' The surplus runs out on the seventh bill, which
                                                                            ' stores Remain_Due5 plus its prior payments.
                                                                            Dim value1st As Decimal
                                                                            value1st = Remain_Due5 + Fees(count + 6, 2)
                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                               & " WHERE ID=" & DBNum(Fees(count + 6, 1)) _
                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                            Call ExecuteSQL(strSQL)
                                                                        End If
                                                                    End If
                                                                ElseIf Remain_Due5 < 0 Then
                                                                    ' The surplus runs out on the sixth bill, which
                                                                    ' stores Remain_Due4 plus its prior payments.
                                                                    Dim value1st As Decimal
                                                                    value1st = Remain_Due4 + Fees(count + 5, 2)
                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                       & " WHERE ID=" & DBNum(Fees(count + 5, 1)) _
                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                    Call ExecuteSQL(strSQL)
                                                                End If
                                                            End If
                                                        ElseIf Remain_Due4 < 0 Then
                                                            ' The surplus runs out on the fifth bill, which
                                                            ' stores Remain_Due3 plus its prior payments.
                                                            Dim value1st As Decimal
                                                            value1st = Remain_Due3 + Fees(count + 4, 2)
                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                               & " AmountPaid =" & DBNum(value1st) _
                                                               & " WHERE ID=" & DBNum(Fees(count + 4, 1)) _
                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                            Call ExecuteSQL(strSQL)
                                                        End If
                                                    End If
                                                ElseIf Remain_Due3 < 0 Then
                                                    ' The surplus runs out on the fourth bill, which
                                                    ' stores Remain_Due2 plus its prior payments.
                                                    Dim value1st As Decimal
                                                    value1st = Remain_Due2 + Fees(count + 3, 2)
                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                       & " AmountPaid =" & DBNum(value1st) _
                                                       & " WHERE ID=" & DBNum(Fees(count + 3, 1)) _
                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                    Call ExecuteSQL(strSQL)
                                                End If
                                            End If
                                        ElseIf Remain_Due2 < 0 Then
                                            ' The surplus runs out on the third bill, which stores
                                            ' Remain_Due (what was left after two bills) plus its
                                            ' prior payments.
                                            Dim value1st As Decimal
                                            value1st = Remain_Due + Fees(count + 2, 2)
                                            strSQL = "UPDATE tblStudentBill SET" _
                                               & " AmountPaid =" & DBNum(value1st) _
                                               & " WHERE ID=" & DBNum(Fees(count + 2, 1)) _
                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                            Call ExecuteSQL(strSQL)
                                        End If
                                    End If
                                ElseIf Remain_Due < 0 Then
                                    ' The surplus runs out on the second bill, which receives the
                                    ' surplus carried from the first bill plus what it already
                                    ' had. Example: 500 is paid, the first bill owes 300, the
                                    ' second owes 400 with 100 paid, and a third bill follows.
                                    ' Remain_Due is 200 - 400 = -200, and the second bill is
                                    ' stored as 200 + 100 = 300.
                                    Dim value1st As Decimal
                                    value1st = Old_AmountPay + Fees(count + 1, 2)
                                    strSQL = "UPDATE tblStudentBill SET" _
                                       & " AmountPaid =" & DBNum(value1st) _
                                       & " WHERE ID=" & DBNum(Fees(count + 1, 1)) _
                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                    Call ExecuteSQL(strSQL)
                                End If
                            End If
                        ElseIf Amount_Due < 0 Then
                            ' Shortfall case: the payment is smaller than this bill's balance.
                            If Fees(count, 1) <> 0 Then
                                Dim leftValue1 As Boolean
                                Dim Left_Due1 As Decimal
                                ' Same end-of-list test as in the surplus case. Here it leaves
                                ' either exitValue True or newvalue below zero, so the check at
                                ' the bottom ends the loop after this bill.
                                If Fees(count + 1, 0) = 0 And Fees(count + 1, 1) = 0 Then
                                    Left_Due1 = Amount_Due
                                    leftValue1 = True
                                    exitValue = True
                                Else
                                    Left_Due1 = Amount_Due - Fees(count, 0)
                                    leftValue1 = False
                                    exitValue = False
                                    newvalue = Left_Due1
                                End If

                                If Left_Due1 > 0 Then
                                    If Not leftValue1 Then
                                        strSQL = "UPDATE tblStudentBill SET" _
                                           & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                        Call ExecuteSQL(strSQL)
                                    Else
                                        strSQL = "UPDATE tblStudentBill SET" _
                                           & " AmountPaid =" & DBNum(Left_Due1) _
                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                        Call ExecuteSQL(strSQL)
                                    End If

                                    If Fees(count + 1, 1) <> 0 Then
                                        Dim leftValue2 As Boolean
                                        Dim Left_Due2 As Decimal
                                        If Fees(count + 2, 0) = 0 And Fees(count + 2, 1) = 0 Then
                                            Left_Due2 = Left_Due1
                                            leftValue2 = True
                                            exitValue = True
                                        Else
                                            Left_Due2 = Left_Due1 - Fees(2, 0)
                                            leftValue2 = False
                                            exitValue = False
                                            newvalue = Left_Due2
                                        End If

                                        If Left_Due2 > 0 Then
                                            If Not leftValue2 Then
                                                strSQL = "UPDATE tblStudentBill SET" _
                                                   & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                Call ExecuteSQL(strSQL)
                                            Else
                                                strSQL = "UPDATE tblStudentBill SET" _
                                                   & " AmountPaid =" & DBNum(Left_Due2) _
                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                Call ExecuteSQL(strSQL)
                                            End If

                                            If Fees(count + 2, 1) <> 0 Then
                                                Dim leftValue3 As Boolean
                                                Dim Left_Due3 As Decimal
                                                If Fees(count + 3, 0) = 0 And Fees(count + 3, 1) = 0 Then
                                                    Left_Due3 = Left_Due2
                                                    leftValue3 = True
                                                    exitValue = True
                                                Else
                                                    Left_Due3 = Left_Due2 - Fees(count, 0)
                                                    leftValue3 = False
                                                    exitValue = False
                                                    newvalue = Left_Due3
                                                End If

                                                If Left_Due3 > 0 Then
                                                    If Not leftValue3 Then
                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                           & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                        Call ExecuteSQL(strSQL)
                                                    Else
                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                           & " AmountPaid =" & DBNum(Left_Due3) _
                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                        Call ExecuteSQL(strSQL)
                                                    End If

                                                    If Fees(count + 3, 1) <> 0 Then
                                                        Dim leftValue4 As Boolean
                                                        Dim Left_Due4 As Decimal
                                                        If Fees(count + 4, 0) = 0 And Fees(count + 4, 1) = 0 Then
                                                            Left_Due4 = Left_Due3
                                                            leftValue4 = True
                                                            exitValue = True
                                                        Else
                                                            Left_Due4 = Left_Due3 - Fees(count, 0)
                                                            leftValue4 = False
                                                            exitValue = False
                                                            newvalue = Left_Due4
                                                        End If

                                                        If Left_Due4 > 0 Then
                                                            If Not leftValue4 Then
                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                   & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                Call ExecuteSQL(strSQL)
                                                            Else
                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                   & " AmountPaid =" & DBNum(Left_Due4) _
                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                Call ExecuteSQL(strSQL)
                                                            End If

                                                            If Fees(count + 4, 1) <> 0 Then
                                                                Dim leftValue5 As Boolean
                                                                Dim Left_Due5 As Decimal
                                                                If Fees(count + 5, 0) = 0 And Fees(count + 5, 1) = 0 Then
                                                                    Left_Due5 = Left_Due4
                                                                    leftValue5 = True
                                                                    exitValue = True
                                                                Else
                                                                    Left_Due5 = Left_Due4 - Fees(count, 0)
                                                                    leftValue5 = False
                                                                    exitValue = False
                                                                    newvalue = Left_Due5
                                                                End If

                                                                If Left_Due5 > 0 Then
                                                                    If Not leftValue5 Then
                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                           & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                        Call ExecuteSQL(strSQL)
                                                                    Else
                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                           & " AmountPaid =" & DBNum(Left_Due5) _
                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                        Call ExecuteSQL(strSQL)
                                                                    End If

                                                                    If Fees(count + 5, 1) <> 0 Then
                                                                        Dim leftValue6 As Boolean
                                                                        Dim Left_Due6 As Decimal
                                                                        If Fees(count + 6, 0) = 0 And Fees(count + 6, 1) = 0 Then
                                                                            Left_Due6 = Left_Due5
                                                                            leftValue6 = True
                                                                            exitValue = True
                                                                        Else
                                                                            leftValue6 = False
                                                                            exitValue = False
                                                                            Left_Due6 = Left_Due5 - Fees(count, 0)
                                                                            newvalue = Left_Due6
                                                                        End If

                                                                        If Left_Due6 > 0 Then
                                                                            If Not leftValue6 Then
                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                   & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                Call ExecuteSQL(strSQL)
                                                                            Else
                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                   & " AmountPaid =" & DBNum(Left_Due6) _
                                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                Call ExecuteSQL(strSQL)
                                                                            End If

                                                                            If Fees(count + 6, 1) <> 0 Then
                                                                                Dim leftValue7 As Boolean
                                                                                Dim Left_Due7 As Decimal
                                                                                If Fees(count + 7, 0) = 0 And Fees(count + 7, 1) = 0 Then
                                                                                    Left_Due7 = Left_Due6
                                                                                    leftValue7 = True
                                                                                    exitValue = True
                                                                                Else
                                                                                    Left_Due7 = Left_Due6 - Fees(count, 0)
                                                                                    leftValue7 = False
                                                                                    exitValue = False
                                                                                    newvalue = Left_Due7
                                                                                End If

                                                                                If Left_Due7 > 0 Then
                                                                                    If Not leftValue7 Then
                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                           & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                        Call ExecuteSQL(strSQL)
                                                                                    Else
                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                           & " AmountPaid =" & DBNum(Left_Due7) _
                                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                        Call ExecuteSQL(strSQL)
                                                                                    End If

                                                                                    If Fees(count + 7, 1) <> 0 Then
                                                                                        Dim leftValue8 As Boolean
                                                                                        Dim Left_Due8 As Decimal
                                                                                        If Fees(count + 8, 0) = 0 And Fees(count + 8, 1) = 0 Then
                                                                                            Left_Due8 = Left_Due7
                                                                                            leftValue8 = True
                                                                                            exitValue = True
                                                                                        Else
                                                                                            Left_Due8 = Left_Due7 - Fees(count, 0)
                                                                                            leftValue8 = False
                                                                                            exitValue = False
                                                                                            newvalue = Left_Due8
                                                                                        End If

                                                                                        If Left_Due8 > 0 Then
                                                                                            If Not leftValue8 Then
                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                   & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                Call ExecuteSQL(strSQL)
                                                                                            Else
                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                   & " AmountPaid =" & DBNum(Left_Due8) _
                                                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                Call ExecuteSQL(strSQL)
                                                                                            End If

                                                                                            If Fees(count + 8, 1) <> 0 Then
                                                                                                Dim leftValue9 As Boolean
                                                                                                Dim Left_Due9 As Decimal
                                                                                                If Fees(count + 9, 0) = 0 And Fees(count + 9, 1) = 0 Then
                                                                                                    Left_Due9 = Left_Due8
                                                                                                    leftValue9 = True
                                                                                                    exitValue = True
                                                                                                Else
                                                                                                    Left_Due9 = Left_Due8 - Fees(count, 0)
                                                                                                    leftValue9 = False
                                                                                                    exitValue = False
                                                                                                    newvalue = Left_Due9
                                                                                                End If

                                                                                                If Left_Due9 > 0 Then
                                                                                                    If Not leftValue9 Then
                                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                                           & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                        Call ExecuteSQL(strSQL)
                                                                                                    Else
                                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                                           & " AmountPaid =" & DBNum(Left_Due9) _
                                                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                        Call ExecuteSQL(strSQL)
                                                                                                    End If

                                                                                                    If Fees(count + 9, 1) <> 0 Then
                                                                                                        Dim leftValue10 As Boolean
                                                                                                        Dim Left_Due10 As Decimal
                                                                                                        If Fees(count + 10, 0) = 0 And Fees(count + 10, 1) = 0 Then
                                                                                                            Left_Due10 = Left_Due9
                                                                                                            leftValue10 = True
                                                                                                            exitValue = True
                                                                                                        Else
                                                                                                            Left_Due10 = Left_Due9 - Fees(count, 0)
                                                                                                            leftValue10 = False
                                                                                                            exitValue = False
                                                                                                            newvalue = Left_Due10
                                                                                                        End If

                                                                                                        If Left_Due10 > 0 Then
                                                                                                            If Not leftValue10 Then
                                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                   & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                Call ExecuteSQL(strSQL)
                                                                                                            Else
                                                                                                                strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                   & " AmountPaid =" & DBNum(Left_Due10) _
                                                                                                                   & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                   & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                Call ExecuteSQL(strSQL)
                                                                                                            End If

                                                                                                            If Fees(count + 10, 1) <> 0 Then
                                                                                                                Dim leftValue11 As Boolean
                                                                                                                Dim Left_Due11 As Decimal
                                                                                                                If Fees(count + 11, 0) = 0 And Fees(count + 11, 1) = 0 Then
                                                                                                                    Left_Due11 = Left_Due10
                                                                                                                    leftValue11 = True
                                                                                                                    exitValue = True
                                                                                                                Else
                                                                                                                    Left_Due11 = Left_Due10 - Fees(count, 0)
                                                                                                                    leftValue11 = False
                                                                                                                    exitValue = False
                                                                                                                    newvalue = Left_Due11
                                                                                                                End If

                                                                                                                If Left_Due11 > 0 Then
                                                                                                                    If Not leftValue11 Then
                                                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                           & " AmountPaid =" & DBNum(Fees(count, 0)) _
                                                                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                        Call ExecuteSQL(strSQL)
                                                                                                                    Else
                                                                                                                        strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                           & " AmountPaid =" & DBNum(Left_Due11) _
                                                                                                                           & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                           & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                        Call ExecuteSQL(strSQL)
                                                                                                                    End If

                                                                                                                    If Fees(count + 11, 1) <> 0 Then
                                                                                                                        Dim Left_Due12 As Decimal
                                                                                                                        If Left_Due12 > 0 Then
                                                                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                               & " AmountPaid =" & DBNum(Left_Due12) _
                                                                                                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                            Call ExecuteSQL(strSQL)
                                                                                                                        ElseIf Left_Due12 < 0 Then
                                                                                                                            Dim value1st As Decimal
                                                                                                                            value1st = AmountPay + Fees(count, 2)
                                                                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                                                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                            Call ExecuteSQL(strSQL)
                                                                                                                        End If
                                                                                                                    End If
                                                                                                                ElseIf Left_Due11 < 0 Then
                                                                                                                    Dim value1st As Decimal
                                                                                                                    value1st = AmountPay + Fees(count, 2)
                                                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                                                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                                    Call ExecuteSQL(strSQL)
                                                                                                                End If
                                                                                                            End If
                                                                                                        ElseIf Left_Due10 < 0 Then
                                                                                                            Dim value1st As Decimal
                                                                                                            value1st = AmountPay + Fees(count, 2)
                                                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                            Call ExecuteSQL(strSQL)
                                                                                                        End If
                                                                                                    End If
                                                                                                ElseIf Left_Due9 < 0 Then
                                                                                                    Dim value1st As Decimal
                                                                                                    value1st = AmountPay + Fees(count, 2)
                                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                                    Call ExecuteSQL(strSQL)
                                                                                                End If
                                                                                            End If
                                                                                        ElseIf Left_Due8 < 0 Then
                                                                                            Dim value1st As Decimal
                                                                                            value1st = AmountPay + Fees(count, 2)
                                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                            Call ExecuteSQL(strSQL)
                                                                                        End If
                                                                                    End If
                                                                                ElseIf Left_Due7 < 0 Then
                                                                                    Dim value1st As Decimal
                                                                                    value1st = AmountPay + Fees(count, 2)
                                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                                    Call ExecuteSQL(strSQL)
                                                                                End If
                                                                            End If
                                                                        ElseIf Left_Due6 < 0 Then
                                                                            Dim value1st As Decimal
                                                                            value1st = AmountPay + Fees(count, 2)
                                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                                               & " AmountPaid =" & DBNum(value1st) _
                                                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                            Call ExecuteSQL(strSQL)
                                                                        End If
                                                                    End If
                                                                ElseIf Left_Due5 < 0 Then
                                                                    Dim value1st As Decimal
                                                                    value1st = AmountPay + Fees(count, 2)
                                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                                       & " AmountPaid =" & DBNum(value1st) _
                                                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                                    Call ExecuteSQL(strSQL)
                                                                End If
                                                            End If
                                                        ElseIf Left_Due4 < 0 Then
                                                            Dim value1st As Decimal
                                                            value1st = AmountPay + Fees(count, 2)
                                                            strSQL = "UPDATE tblStudentBill SET" _
                                                               & " AmountPaid =" & DBNum(value1st) _
                                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                            Call ExecuteSQL(strSQL)
                                                        End If
                                                    End If
                                                ElseIf Left_Due3 < 0 Then
                                                    Dim value1st As Decimal
                                                    value1st = AmountPay + Fees(count, 2)
                                                    strSQL = "UPDATE tblStudentBill SET" _
                                                       & " AmountPaid =" & DBNum(value1st) _
                                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                                    Call ExecuteSQL(strSQL)
                                                End If
                                            End If
                                        ElseIf Left_Due2 < 0 Then
                                            Dim value1st As Decimal
                                            value1st = AmountPay + Fees(count, 2)
                                            strSQL = "UPDATE tblStudentBill SET" _
                                               & " AmountPaid =" & DBNum(value1st) _
                                               & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                               & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                            Call ExecuteSQL(strSQL)
                                        End If
                                    End If
                                ElseIf Left_Due1 < 0 Then
                                    ' Example: a payment of 100 against a bill with 300 left and
                                    ' 200 paid gives an Amount_Due of -200 and a negative
                                    ' Left_Due1. This branch therefore stores 100 + 200 = 300.
                                    Dim value1st As Decimal
                                    value1st = AmountPay + Fees(count, 2)
                                    strSQL = "UPDATE tblStudentBill SET" _
                                       & " AmountPaid =" & DBNum(value1st) _
                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)
                                    Call ExecuteSQL(strSQL)
                                End If
                            End If
                        ElseIf Amount_Due < 0 Then
                            Dim pay As Decimal
                            pay = AmountPay + Fees(count, 2)
                            strSQL = "UPDATE tblStudentBill SET" _
                                       & " AmountPaid =" & DBNum(pay) _
                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)

                            Call ExecuteSQL(strSQL)
                        ElseIf Amount_Due = 0 Then
                            ' Exact payment: the bill stores its prior payments plus the payment,
                            ' for example 200 + 300 = 500 against 300 owed.
                            Dim pay As Decimal
                            pay = AmountPay + Fees(count, 2)
                            strSQL = "UPDATE tblStudentBill SET" _
                                       & " AmountPaid =" & DBNum(pay) _
                                       & " WHERE ID=" & DBNum(Fees(count, 1)) _
                                       & " AND StudentID=" & DBText(frmReceiveFeeOldStudent.lblStudentID.Text)

                            Call ExecuteSQL(strSQL)
                        End If
                    End If

                    ' newvalue starts at zero. Short and exact payments leave it at zero or below,
                    ' as does a surplus that runs out, so the loop stops. exitValue stops it when
                    ' the last bill took the rest. A bill with a negative balance is skipped before
                    ' this test.
                    If newvalue <= 0 Then
                        Exit For
                    Else
                        If exitValue = True Then
                            Exit For
                        End If

                    End If
                End If
            Next


            ' The transaction SaveFormData began stays open; SaveFormData commits it after
            ' UpdateBill and UpdateReceiptNo.
            Fees(12, 2) = Nothing
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Rolls back here before returning False. SaveFormData then throws and rolls back
            ' again in its own Catch.
            Call TransactionRollback()
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the receipt counter from the receipt table into lblReceiptNumber and newID. With
    ''' several rows the last one wins; with none, both keep their previous values. SaveFormData
    ''' later passes the label through CInt to UpdateReceiptNo, so the label must hold a plain
    ''' number at that point.
    ''' </summary>
    Private Sub GetAutomaticReceiptID()
        Dim strsql As String
        Dim rdr As SqlDataReader = Nothing
        Try
            strsql = "SELECT receiptno from receipt"
            rdr = CreateReader(strsql)
            While rdr.Read
                lblReceiptNumber.Text = DBGetText(rdr("receiptno"))
                newID = lblReceiptNumber.Text
            End While
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Advances the stored receipt counter by one and shows the new number with an SFD prefix.
    ''' Errors are handled with On Error GoTo: any run-time error jumps to L0, which restores the
    ''' cursor, reports through GeneralError and returns False, and SaveFormData then throws and
    ''' rolls back.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean
        Dim strSQL As String
        Dim newReceiptNo As Integer = oldReceiptNo + 1

        On Error GoTo L0

        Me.Cursor = Cursors.WaitCursor
        ' The UPDATE has no WHERE clause, so every row of receipt gets the new number. For an old
        ' value of 1045 that number is 1046.
        strSQL = "UPDATE receipt SET receiptno =" & DBText(newReceiptNo)
        Call ExecuteSQL(strSQL)
        ' In that example the label now reads SFD1046, which CInt in SaveFormData could no longer
        ' parse. This line runs once, just before the form closes.
        lblReceiptNumber.Text = "SFD" & newReceiptNo
        Me.Cursor = Cursors.Default
        ' Returning here keeps the success path from falling through into the L0 handler below.
        Return True
L0:
        Me.Cursor = Cursors.Default
        ' GeneralError receives a fixed context name and the exception taken from Err. Unlike the
        ' other handlers in this form, this one does not use el or SendEmail.
        Call GeneralError("Sales.UpdateReceiptNo", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Draws the captured form at 100, 100 in the page's default units of hundredths of an inch,
    ''' about an inch in from the top-left of the printable area. HasMorePages is left False, so the
    ''' job ends after this page. formImage must already be set, because DrawImage rejects Nothing.
    ''' </summary>
    Private Sub pd_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        e.Graphics.DrawImage(formImage, 100, 100)
    End Sub

    ''' <summary>
    ''' Makes a bitmap the size of the whole window, copies the form's pixels into it from the
    ''' screen, and stores it in formImage for pd_PrintPage. Because the pixels come from the
    ''' screen, anything covering the form at that moment is copied too.
    ''' </summary>
    Private Sub GetFormImage()
        Dim graph As Graphics = Me.CreateGraphics
        Dim s As Size = Me.Size
        ' This Bitmap constructor takes its resolution from the form's Graphics, so the image
        ' matches the screen's resolution.
        Dim memoryImage As New Bitmap(s.Width, s.Height, graph)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        ' Device-context handles are taken from both Graphics objects and released below. The copy
        ' itself is done by CopyFromScreen.
        Dim dc1 As IntPtr = graph.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc
        ' xtrax and ytrax are the size of the border and title bar. A window of 800 by 600 with a
        ' client area of 784 by 561 gives 16 and 39. The copy size below therefore adds back up to
        ' 800 by 600, starting from the client area's top-left corner on screen.
        Dim xtrax As Integer = Me.Width - Me.ClientRectangle.Width
        Dim ytrax As Integer = Me.Height - Me.ClientRectangle.Height
        Dim xmov As Integer = 0
        Dim ymov As Integer = 0
        ' Copies the form from the screen into the bitmap, starting at 0,0; xmov and ymov shift
        ' the source and are both 0 here.
        Graphics.FromImage(memoryImage).CopyFromScreen(Me.PointToScreen(New Point(0 - xmov, 0 - ymov)), Point.Empty, New Size(Me.ClientRectangle.Width + xtrax, Me.ClientRectangle.Height + ytrax))
        ' Each GetHdc is matched by a ReleaseHdc before its Graphics is disposed.
        graph.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        graph.Dispose()
        memoryGraphics.Dispose()
        ' The bitmap is kept rather than disposed, because pd_PrintPage draws it during pd.Print.
        formImage = memoryImage
    End Sub

    ''' <summary>
    ''' Closes without saving or printing. Nothing in this form writes to the database before Print
    ''' is pressed.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Spells out a cedi amount in words. The number is turned into text with Str, and the pesewa
    ''' part comes from the first two digits after the point. The whole part is read in groups of
    ''' three digits from the right; ConvertHundreds names each group, and Place gives its scale
    ''' word. For 1000250 the groups 250, 000 and 1 give One Million Two Hundred Fifty, because an
    ''' all-zero group adds nothing. If an exception is caught, the function returns Nothing.
    ''' </summary>
    Function ConvertCurrencyToEnglish(ByVal MyNumber) As String
        Try

            Dim PessewaText As String, Pessewa As String, MyDecimalPosition As Integer
            Dim Temp As String, CediText As String, Counter As Integer
            Dim Place(9) As String

            ' Place(1) is left empty so the lowest group gets no scale word. Counter starts at 1
            ' and rises by one per group, giving Thousand, Million, Billion and Trillion to groups
            ' 2 to 5.
            Place(2) = " Thousand "
            Place(3) = " Million "
            Place(4) = " Billion "
            Place(5) = " Trillion "


            ' Str puts a leading space before a positive number, which Trim removes. The pesewa
            ' split below looks for a period in the result.
            MyNumber = Trim(Str(MyNumber))
            MyDecimalPosition = InStr(MyNumber, ".")


            If MyDecimalPosition > 0 Then

                ' Padding with two zeros and keeping two characters makes .5 read as 50 pesewas.
                ' Extra digits are cut off, not rounded, so 12.345 gives 34.
                Pessewa = Strings.Left(Mid(MyNumber, MyDecimalPosition + 1) & "00", 2)
                PessewaText = ConvertTens(Pessewa)

                ' The cedi part is what stands before the point, so 1250.5 leaves 1250.
                MyNumber = Trim(Strings.Left(MyNumber, MyDecimalPosition - 1))
            End If

            Counter = 1
            ' Each pass uses up to three digits from the right. A number with no digits before the
            ' point, such as .5, skips the loop entirely.
            Do While MyNumber <> ""

                ' Right takes the lowest three digits not yet read. A leading group shorter than
                ' three digits, such as the 1 in 1250, is padded inside ConvertHundreds.
                Temp = ConvertHundreds(Strings.Right(MyNumber, 3))

                ' Each new group is placed in front of the words built so far, so 1250 builds Two
                ' Hundred Fifty first and then puts One Thousand before it.
                If Temp <> "" Then CediText = Temp & Place(Counter) & CediText

                ' Drops the group just read. When three or fewer digits remain, the loop ends
                ' after this pass.
                If Len(MyNumber) > 3 Then MyNumber = Strings.Left(MyNumber, Len(MyNumber) - 3) Else MyNumber = ""

                Counter = Counter + 1

            Loop

            ' An amount below one cedi leaves no words here, so no currency name is added and only
            ' the pesewa part remains.
            Select Case CediText
                Case ""
                    CediText = ""
                ' A whole amount of exactly one cedi takes the singular form. Option Compare Text
                ' makes this match ignore case.
                Case "One"
                    CediText = "One Ghana Cedi"
                Case Else
                    ' Any other amount with words, such as Two Hundred Fifty, gets the plural
                    ' currency name.
                    CediText += " Ghana Cedis"

            End Select

            Select Case PessewaText
                Case ""
                    PessewaText = ""
                ' One pesewa (.01, which ConvertTens turns into One) gets its own wording. Every
                ' other value is placed between And and Pesewa.
                Case "One"
                    PessewaText = " And One Pesewa"
                Case Else
                    PessewaText = " And " & PessewaText & " Pesewa"
            End Select

            ' The two parts are joined with no separator of their own, because the pesewa part
            ' already begins with And and a leading space.
            ConvertCurrencyToEnglish = CediText & PessewaText
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg = ex.Message + Environment.NewLine & ex.StackTrace + Environment.NewLine & "Error"
            SendEmail(errorMsg)
        End Try


    End Function

    ''' <summary>
    ''' Names a group of up to three digits. A group worth zero, such as 000, leaves the function
    ''' without a result, and the caller skips it. Otherwise the hundreds digit is named with
    ''' Hundred, and the last two digits are named by ConvertTens when the tens digit is not zero,
    ''' or by ConvertDigit alone. So 305 gives Three Hundred Five and 215 gives Two Hundred Fifteen.
    ''' </summary>
    Private Function ConvertHundreds(ByVal MyNumber)
        Dim Result As String
        If Val(MyNumber) = 0 Then

            Exit Function
        End If

        ' Padding lets the fixed positions used below work for short groups. For example, 7
        ' becomes 007 and is named by its last digit only.
        MyNumber = Strings.Right("000" & MyNumber, 3)

        If Strings.Left(MyNumber, 1) <> "0" Then
            Result = ConvertDigit(Strings.Left(MyNumber, 1)) & " Hundred "
        End If

        If Mid(MyNumber, 2, 1) <> "0" Then
            Result = Result & ConvertTens(Mid(MyNumber, 2))
        Else
            Result = Result & ConvertDigit(Mid(MyNumber, 3))
        End If

        ' Trim removes the space left after Hundred when the last two digits are zero, so 200
        ' gives Two Hundred.
        ConvertHundreds = Trim(Result)
    End Function

    ''' <summary>
    ''' Names a two-digit string. A leading 1 picks a word from Ten to Nineteen. Any other leading
    ''' digit picks a tens word, if there is one, and adds the last digit, so 47 gives Forty Seven
    ''' and 07 gives Seven. A tens word keeps a trailing space, so 40 gives Forty followed by a
    ''' space.
    ''' </summary>
    Private Function ConvertTens(ByVal MyTens)
        Dim Result As String
        If Val(Strings.Left(MyTens, 1)) = 1 Then
            Select Case Val(MyTens)
                Case 10 : Result = "Ten"
                Case 11 : Result = "Eleven"
                Case 12 : Result = "Twelve"
                Case 13 : Result = "Thirteen"
                Case 14 : Result = "Fourteen"
                Case 15 : Result = "Fifteen"
                Case 16 : Result = "Sixteen"
                Case 17 : Result = "Seventeen"
                Case 18 : Result = "Eighteen"
                Case 19 : Result = "Nineteen"
                Case Else
            End Select
        Else
            Select Case Val(Strings.Left(MyTens, 1))
                Case 2 : Result = "Twenty "
                Case 3 : Result = "Thirty "
                Case 4 : Result = "Forty "
                Case 5 : Result = "Fifty "
                Case 6 : Result = "Sixty "
                Case 7 : Result = "Seventy "
                Case 8 : Result = "Eighty "
                Case 9 : Result = "Ninety "
                Case Else
            End Select
            Result = Result & ConvertDigit(Strings.Right(MyTens, 1))
        End If
        ConvertTens = Result
    End Function

    ''' <summary>
    ''' Names a single digit from 1 to 9. Zero, blank text or any other value gives an empty string,
    ''' which is how zeros drop out of the words.
    ''' </summary>
    Private Function ConvertDigit(ByVal MyDigit)
        Select Case Val(MyDigit)
            Case 1 : Return "One"
            Case 2 : Return "Two"
            Case 3 : Return "Three"
            Case 4 : Return "Four"
            Case 5 : Return "Five"
            Case 6 : Return "Six"
            Case 7 : Return "Seven"
            Case 8 : Return "Eight"
            Case 9 : Return "Nine"
            Case Else : Return ""
        End Select
    End Function

End Class
