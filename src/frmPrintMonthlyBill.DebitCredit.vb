Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmPrintMonthlyBill

    ''' <summary>
    ''' Fills StudentBillArrearCredit, one row per bill in StudentBillArray, for tblDebitCredit: what
    ''' the student still owes on all bills less this bill (column 67) and all scholarship credit,
    ''' as in frmMonthlyBill. More than 0 is carried as Debit, less than 0 as Credit, and Balance
    ''' keeps the signed figure. Example: 1500 left, this bill 1000, scholarships 200 give Debit 300.
    ''' </summary>
    Private Sub DebitCredit()
        Dim StudentID As String
        Dim cmd As SqlCommand
        Try
            Me.Cursor = Cursors.WaitCursor
            For i As Integer = 0 To StudentBillArray.GetUpperBound(0)
                StudentBillArrearCredit(i, 0) = Nothing
                If StudentBillArray(i, 60) <> Nothing Then
                    StudentID = StudentBillArray(i, 60)

                    cmd = New SqlCommand("SELECT SUM(FeeDue - CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END) FROM TotalBill WHERE studentid=@student", HyperplusDB, HoldTransaction)
                    cmd.Parameters.AddWithValue("@student", StudentID)
                    ArrearCredit = DBGetDecimal(cmd.ExecuteScalar())

                    cmd = New SqlCommand("SELECT SUM(amount) FROM tblStudentCredit WHERE studentid=@student", HyperplusDB, HoldTransaction)
                    cmd.Parameters.AddWithValue("@student", StudentID)
                    ArrearCredit = ArrearCredit - Val(StudentBillArray(i, 67)) - DBGetDecimal(cmd.ExecuteScalar())

                    StudentBillArrearCredit(i, 0) = StudentID
                    StudentBillArrearCredit(i, 1) = ArrearCredit
                    StudentBillArrearCredit(i, 2) = IIf(ArrearCredit > 0, ArrearCredit, 0)
                    StudentBillArrearCredit(i, 3) = IIf(ArrearCredit < 0, Math.Abs(ArrearCredit), 0)
                End If
            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            Call SendEmail(msg)
        End Try
    End Sub

End Class
