' Lets the user change the amount and date of one fee receipt picked on frmAdjustFeeReceived, then
' carries that change into the student's bill records. On load it fills the description and
' academic year lists, then copies the student's details and the selected ledger row's particulars
' from that form. Saving validates the input and rewrites the feesPaid row inside a transaction.
' Only if that succeeds does it shift the open tblStudentBill row and the Totalbill row by the gap
' between the old and new amounts, then open the report viewer.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmChangeReceipt
    ''' <summary>
    ''' Used by each Try...Catch block in this form to write the exception message and stack trace
    ''' to the error log.
    ''' </summary>
    Dim el As ErrorLogger

    Private Sub frmChangeReceipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetDescription()
        GetAcademicYear()
        lblStudentName.Text = frmAdjustFeeReceived.lblStudentName.Text
        lblClass.Text = frmAdjustFeeReceived.lblClass.Text
        lblStudentID.Text = frmAdjustFeeReceived.lblStudentID.Text
        ' The lists are filled first, so this only sets the shown text. It needs
        ' frmAdjustFeeReceived's grid to have a current row, or CurrentRow is Nothing and the
        ' lookup throws.
        cboDescription.Text = frmAdjustFeeReceived.dgvGeneralLedger.Rows(frmAdjustFeeReceived.dgvGeneralLedger.CurrentRow.Index).Cells("colParticulars").Value
    End Sub

    Private Sub GetAcademicYear()
        Dim rsData As SqlDataReader = Nothing
        Try
            cboAcademicYear.Items.Clear()
            ' DISTINCT covers both columns, so a year can come back more than once with different
            ' ids, newest id first.
            Dim QueryString As String = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            rsData = General.CreateReader(QueryString)
            Dim unitName As String
            Do While rsData.Read()
                ' Only a year equal to the one just added is skipped, so only adjacent repeats are
                ' dropped. Under Option Compare Text that test ignores case. Rows
                ' (2023,5),(2023,4),(2022,3) give two items.
                If Not (unitName = rsData("academicyear").ToString) Then
                    ' Each item keeps the year's id along with its text.
                    cboAcademicYear.Items.Add(New ListItemData(rsData("academicyear"), rsData("id")))
                    unitName = rsData("academicyear").ToString
                End If
            Loop
            rsData.Close()
            rsData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If

        End Try
    End Sub

    Private Sub GetDescription()
        Dim rsData As SqlDataReader = Nothing
        Try
            cboDescription.Items.Clear()
            Dim strSQL As String = "SELECT * FROM ReceiptDescription"
            rsData = General.CreateReader(strSQL)
            Dim desc As Object

            Do While rsData.Read
                desc = rsData("DescriptionText")
                ' One entry per row, in the order the database returns, with no duplicate check.
                cboDescription.Items.Add(General.DBGetText(desc))
            Loop
            rsData.Close()
            rsData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            ' Unlike the year loader, this also emails the error, after the reader has been
            ' closed.
            General.SendEmail(errmessage)
        End Try

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If ValidateFormData() = True Then
            ' lblOriginalAmtPaid must still hold the amount from before the edit, since both bill
            ' updates apply the difference against it. The text converts implicitly to Decimal, and
            ' ValidateFormData has already checked that the amount is numeric.
            If Not UpdateFeePaid(lblID.Text, rtbAmountPaid.Text, dtpReceivedDate.Value) Then Exit Sub
            UpdateBillIntblStudentBill(rtbAmountPaid.Text, lblOriginalAmtPaid.Text)
            UpdateTotalBill(lblOriginalAmtPaid.Text, rtbAmountPaid.Text)
            MsgBox("Changes Applied Successfully")
            ' The tag is set before ShowDialog, so it is already in place when the viewer opens.
            ReportBuiltinViewer.Tag = "AdjustReceipt"
            ReportBuiltinViewer.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Finds the student's first bill row that is not fully paid and shifts its AmountPaid by the
    ''' change in this receipt. Both branches equal StAmount - Difference. For example, original 500
    ''' and new 300 subtract 200, while original 300 and new 500 add 200.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill(AmtPaid As Decimal, OriginalAmt As Decimal) As Boolean
        Dim AdjAmount As Decimal
        Dim quer As String = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentbill where " &
                             "(Totalbill <> AmountPaid) AND StudentID=" & General.DBText(lblStudentID.Text)
        Dim ReadStData As SqlDataReader = General.CreateReader(quer)
        Dim StAmount As Decimal
        Dim StID As Integer
        ' If no row matches, StAmount and StID stay 0, and the update below then targets ID 0.
        While ReadStData.Read
            StAmount = General.DBGetDecimal(ReadStData("amountpaid"))
            StID = General.DBGetInteger(ReadStData("ID"))
        End While

        ReadStData.Close()
        ReadStData = Nothing

        Dim Difference As Decimal = OriginalAmt - AmtPaid

        If OriginalAmt > AmtPaid Then
            AdjAmount = StAmount - Difference
        Else
            AdjAmount = StAmount + Math.Abs(Difference)
        End If

        Me.Cursor = Cursors.WaitCursor

        quer = "UPDATE tblStudentBill SET AmountPaid =" & General.DBNum(AdjAmount) & " where " &
                          "ID=" & General.DBNum(StID) & " AND StudentID=" & General.DBText(lblStudentID.Text)
        ExecuteSQL(quer)

        Me.Cursor = Cursors.Default

        Return True
    End Function

    ''' <summary>
    ''' Applies the same difference to the student's Totalbill amountpaid. If several rows match,
    ''' the last one read is the base, and the update writes that result to every row for the
    ''' student.
    ''' </summary>
    Private Sub UpdateTotalBill(OriginAmt As Decimal, AmtPaid As Decimal)
        Dim quer As String = "SELECT amountpaid FROM Totalbill where studentid=" & General.DBText(lblStudentID.Text)
        Dim ReadTotalBill As SqlDataReader = General.CreateReader(quer)
        Dim TotalPaidAmt As Decimal
        While ReadTotalBill.Read
            TotalPaidAmt = General.DBGetDecimal(ReadTotalBill("amountpaid"))
        End While
        ReadTotalBill.Close()
        ReadTotalBill = Nothing

        Dim Difference As Decimal = OriginAmt - AmtPaid

        Dim AdjAmount As Decimal
        If OriginAmt > AmtPaid Then
            AdjAmount = TotalPaidAmt - Difference
        Else
            AdjAmount = TotalPaidAmt + Math.Abs(Difference)
        End If

        Me.Cursor = Cursors.WaitCursor

        quer = "UPDATE Totalbill SET amountpaid =" & General.DBNum(AdjAmount) & " where " &
               "studentid=" & General.DBText(lblStudentID.Text)
        ExecuteSQL(quer)

        Me.Cursor = Cursors.Default
    End Sub

    Private Function UpdateFeePaidDate(ID As Integer, PaymentDate As Date) As Boolean
        Dim quer As String = "UPDATE feesPaid SET paymentdate=" & General.DBDate(PaymentDate) & ",ReceivedBy=" & DbText(General.LoggedInUserName) & " WHERE ID=" & DBNum(ID)
        ExecuteSQL(quer)
        lblFeeID.Text = CStr(ID)
        TransactionCommit()
        Me.Cursor = Cursors.Default

        Return True
    End Function

    ''' <summary>
    ''' Writes the new amount, date and the logged-in user as ReceivedBy in one transaction. The ID
    ''' parameter takes lblID.Text through implicit conversion to Integer.
    ''' </summary>
    Private Function UpdateFeePaid(ID As Integer, AmtPaid As Decimal, PaymentDate As Date) As Boolean
        Try
            General.TransactionBegin()

            Dim quer As String = "UPDATE feesPaid SET unitprice=" & General.DBNum(AmtPaid) & ",paymentdate=" & General.DBDate(PaymentDate) & ",ReceivedBy=" &
                DbText(General.LoggedInUserName) & " WHERE ID=" & DBNum(ID)
            ExecuteSQL(quer)

            TransactionCommit()
            Me.Cursor = Cursors.Default

            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmessage)
            Return False
        End Try
    End Function

    Private Function ValidateFormData() As Boolean
On Error GoTo L0

        ' Only the year, term and amount are checked here. The description passes as it is.
        If cboAcademicYear.SelectedIndex = -1 Then
            MsgBox("Please select academic year", , "ElneTec")
            Return False
        End If

        If cboTerm.SelectedIndex = -1 Then
            MsgBox("Please select Term", , "ElneTec")
            Return False
        End If

        If Not IsNumeric(rtbAmountPaid.Text) Then
            MsgBox("Please enter a valid amount", , "ElneTec")
            Return False
        End If

        ' Returning here keeps a valid run from falling into the error handler below.
        Return True

L0:
        General.GeneralError("frmChangeReceipt.ValidateFormData", Err.GetException)
        Return False
    End Function
End Class
