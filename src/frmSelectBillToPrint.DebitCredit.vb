Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmSelectBillToPrint

    ''' <summary>
    ''' Fills StudentBillArrearCredit, one row per bill in StudentBillArray, for tblDebitCredit: all
    ''' bills (GetTotalBill) less all payments (GetTotalPayment), this bill (column 67) and all
    ''' scholarship credit. More than 0 is carried as Debit, less than 0 as Credit, and Balance
    ''' keeps the signed figure, so the report's AmtDue is this bill plus Debit less Credit.
    ''' </summary>
    Private Sub DebitCredit()
        Dim StudentID As String
        Try
            Me.Cursor = Cursors.WaitCursor
            For intCounter As Integer = 0 To StudentBillArray.GetUpperBound(0)
                StudentBillArrearCredit(intCounter, 0) = Nothing
                If StudentBillArray(intCounter, 60) <> Nothing Then
                    StudentID = StudentBillArray(intCounter, 60)
                    ' The two helpers keep their last figure when a pupil has no rows.
                    TotalBill = 0
                    TotalPaid = 0

                    Dim cmd As New SqlCommand("SELECT SUM(amount) FROM tblStudentCredit WHERE studentid=@student", General.HyperplusDB, General.HoldTransaction)
                    cmd.Parameters.AddWithValue("@student", StudentID)
                    ArrearCredit = GetTotalBill(StudentID) - GetTotalPayment(StudentID) - Val(StudentBillArray(intCounter, 67)) - General.DBGetDecimal(cmd.ExecuteScalar())

                    StudentBillArrearCredit(intCounter, 0) = StudentID
                    StudentBillArrearCredit(intCounter, 1) = ArrearCredit
                    StudentBillArrearCredit(intCounter, 2) = IIf(ArrearCredit > 0, ArrearCredit, 0)
                    StudentBillArrearCredit(intCounter, 3) = IIf(ArrearCredit < 0, Math.Abs(ArrearCredit), 0)
                End If
            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
        End Try
    End Sub

End Class
