' Keeps a student's running balance in the Totalbill feedue column in step with fee changes made
' on the monthly bill form, and reloads the bill totals shown on the form. The delete, add and
' edit buttons in the fee grid go through DeleteFee, AddToBill and UpdateBill. Each one reads the
' current feedue, adjusts it by an amount taken from the form's labels and writes it back. The
' form's totals are then refreshed through WhatToPay, GetTotalBill and DebitCredit. The term
' checkboxes run the same refresh chain, and printing copies the grid into PrintStudentBill before
' the report viewer opens. Option Compare Text makes string tests such as the "Other Fees" check
' case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmMonthlyBill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shifts feedue by the change between lblOriginValue and lblNewValue inside one transaction.
    ''' It returns True after commit, and False after rolling back, logging and emailing the error.
    ''' Val reads an empty or non-numeric label as 0.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Try
            Dim SQL As String
            Dim Value As Decimal
            Dim NewValue1 As Decimal
            Dim NewvalueAmount As Decimal


            General.TransactionBegin()

            SQL = "SELECT feedue FROM Totalbill WHERE studentid=" & General.DBText(lblStudentID.Text)

            Dim reader As SqlDataReader = General.CreateReader(SQL)



            ' If several rows match, the last one read wins. With no rows, Value stays 0, so the
            ' update writes the adjustment on its own.
            While reader.Read()
                Value = General.DBGetDecimal(reader("feedue"))
            End While

            reader.Close()
            reader = Nothing

            ' Example: origin 100, new 150 and feedue 400 give a difference of 50 and a new feedue
            ' of 450. Origin 150 and new 100 give 350. Equal values fall into the Else branch with
            ' a difference of 0, so feedue is unchanged.
            If Val(lblOriginValue.Text) < Val(lblNewValue.Text) Then
                NewValue1 = CDec(Val(lblNewValue.Text) - Val(lblOriginValue.Text))
                NewvalueAmount = (Value + NewValue1)
            Else
                NewValue1 = CDec(Val(lblOriginValue.Text) - Val(lblNewValue.Text))
                NewvalueAmount = (Value - NewValue1)

            End If

            SQL = "UPDATE Totalbill SET feedue =" & General.DBNum(NewvalueAmount) & " where studentid=" & General.DBText(lblStudentID.Text)
            General.ExecuteSQL(SQL)

            General.TransactionCommit()

            Cursor = Cursors.Default
            Return True


        Catch ex As Exception
            ' The message below tells the user nothing was saved, and that rests on this rollback
            ' running first.
            General.TransactionRollback()

            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            General.SendEmail(message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Applies a newly added fee to feedue in one transaction. It reads the fee type from the add
    ''' dialog's combo box after that dialog has closed.
    ''' </summary>
    Private Function AddToBill() As Boolean
        Try
            Dim SQL As String
            Dim Value As Decimal
            Dim NewValue As Decimal
            General.TransactionBegin()
            SQL = "SELECT feedue FROM Totalbill WHERE studentid=" & General.DBText(lblStudentID.Text)
            Dim reader As SqlDataReader = General.CreateReader(SQL)
            While reader.Read()
                Value = General.DBGetDecimal(reader("feedue"))
            End While
            reader.Close()
            reader = Nothing
            ' Only the "Other Fees" type raises the balance; every other choice lowers it.
            ' Example: feedue 500 and an amount of 80 give 580 for Other Fees and 420 otherwise.
            If frmAddToMonthlyBill.cboScholarship.Text = "Other Fees" Then
                NewValue = Value + CDec(Val(lblNewValue.Text))
            Else
                NewValue = Value - CDec(Val(lblNewValue.Text))
            End If
            SQL = "UPDATE Totalbill SET feedue =" & General.DBNum(NewValue) & " where studentid=" & General.DBText(lblStudentID.Text)
            General.ExecuteSQL(SQL)

            General.TransactionCommit()

            Cursor = Cursors.Default
            Return True


        Catch ex As Exception
            General.TransactionRollback()

            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            General.SendEmail(message)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Sums TotalBill from vwTotalStudentBill for the selected student, term, month and academic
    ''' year, and stores it in TotalDebit and both fee labels. GetTermInformation runs first because
    ''' the query filters on SchoolTerm. Errors are logged and emailed but not shown to the user,
    ''' and the reader is closed on both paths.
    ''' </summary>
    Private Sub GetTotalBill()
        GetTermInformation()

        Dim reader As SqlDataReader = Nothing
        Try
            Dim SQL As String
            SQL = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE  StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(SchoolTerm) & " AND BillMonth=" & General.DBText(Me.cboSearchMonth.Text) & " AND AcademicYear=" & General.DBText(Me.cboAcademicYear.Text)
            reader = General.CreateReader(SQL)

            ' SUM without GROUP BY yields a single row, so this loop body runs once.
            While reader.Read
                TotalDebit = General.DBGetDecimal(reader("TotalBill"))
                lblSchoolFeeCedis.Text = TotalDebit
                lblSchFeesDebitCedis.Text = TotalDebit
            End While

            reader.Close()
            reader = Nothing

        Catch ex As Exception
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            General.SendEmail(message)
        End Try
    End Sub

    Private Sub cboAcademicYear_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Choosing an academic year makes the term choices available.
        grbTerm.Enabled = True
    End Sub

    Public Sub CheckTermState()

        ' The class group stays usable while any term box is ticked and is disabled once all three
        ' are clear.
        If chk1stTerm.Checked = True Or chk2ndTerm.Checked = True Or chk3rdTerm.Checked = True Then
            grbClass.Enabled = True
        Else
            grbClass.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on untick as well as tick, so the label switches to this term either
    ''' way. The refresh runs only when a student is selected. DebitCredit comes last, after
    ''' GetTotalBill has set TotalDebit.
    ''' </summary>
    Private Sub chk1stTerm_CheckedChanged(sender As Object, e As EventArgs) Handles chk1stTerm.CheckedChanged
        CheckTermState()
        lblTerm.Text = "FIRST TERM"

        If lsbStudent.SelectedItems.Count > 0 Then
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
        End If
    End Sub

    Private Sub chk2ndTerm_CheckedChanged_1(sender As Object, e As EventArgs) Handles chk2ndTerm.CheckedChanged
        CheckTermState()
        lblTerm.Text = "SECOND TERM"

        If lsbStudent.SelectedItems.Count > 0 Then
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
        End If
    End Sub

    Private Sub chk3rdTerm_CheckedChanged(sender As Object, e As EventArgs) Handles chk3rdTerm.CheckedChanged
        CheckTermState()
        lblTerm.Text = "THIRD TERM"

        If lsbStudent.SelectedItems.Count > 0 Then
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
        End If
    End Sub

    ''' <summary>
    ''' The report viewer opens only when the print table was filled without error; its Tag carries
    ''' the report name.
    ''' </summary>
    Private Sub tsbPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        If SaveFormDataForPrint() Then
            ReportBuiltinViewer.Tag = "StudentBillReport"
            ReportBuiltinViewer.Show()
        End If
    End Sub
    ''' <summary>
    ''' Replaces the whole contents of PrintStudentBill with one row per fee in dgvFees. The
    ''' student, term, totals, arrears and credit are repeated on every row. A failure rolls back,
    ''' logs and emails the error, and returns False so nothing is printed.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Try
            Cursor = Cursors.WaitCursor
            Dim SQL As String
            General.TransactionBegin()
            General.ExecuteSQLReturn("DELETE FROM PrintStudentBill")
            Dim i As Integer
            For i = 0 To (dgvFees.Rows.Count - 1)
                ' Rows with no fee name, such as the grid's new-row placeholder, are skipped.
                If (dgvFees.Rows(i).Cells("colFeename").Value <> Nothing) Then
                    Dim strDetail As String = IIf(dgvFees.Rows(i).Cells("colFeename").Value.ToString = Nothing, "", dgvFees.Rows(i).Cells("colFeeName").Value.ToString)
                    Dim strCurrency As String = IIf(dgvFees.Rows(i).Cells("colCurrency").Value.ToString = Nothing, "", dgvFees.Rows(i).Cells("colCurrency").Value.ToString)
                    Dim amFee As Decimal = CDec(IIf(dgvFees.Rows(i).Cells("colAmount").Value.ToString = Nothing, "", dgvFees.Rows(i).Cells("colAmount").Value.ToString))

                    SQL = "INSERT INTO PrintStudentBill (StudentName,StudentID,StudentClass,Term,AcademicYear,Amount,TotalAmtDue,Details,FeeCurrency,Arrear,Credit,Programme)" & " VALUES (" & General.DBText(lblStudentName.Text) & "," & General.DBText(lblStudentID.Text) & "," & General.DBText(lblClass.Text) & "," & General.DBText(SchoolTerm) & "," & General.DBText(Me.cboAcademicYear.Text) & "," & General.DBNum(CStr(amFee)) & "," & General.DBNum(lblTotalAmtDue.Text) & "," & General.DBText(strDetail) & "," & General.DBText(strCurrency) & "," & General.DBNum(lblArrears.Text) & "," & General.DBNum(lblTotalCredit.Text) & "," & General.DBText(lblProgramme.Text) & ")"
                    General.ExecuteSQLReturn(SQL)
                End If
            Next
            Cursor = Cursors.Default
            General.TransactionCommit()

            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            General.SendEmail(message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Columns 6, 7 and 8 of dgvFees act as the delete, add and edit buttons; clicks on any other
    ''' column do nothing.
    ''' </summary>
    Private Sub dgvFees_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFees.CellContentClick

        Try
            If dgvFees.Columns(e.ColumnIndex).Index = 6 Then
                ' DefaultButton2 makes No the default answer, so pressing Enter cancels the
                ' delete.
                Dim res As Integer = MsgBox("You have selected to delete Fee. " & dgvFees.CurrentRow.Cells(0).Value & " To continue click Yes otherwise click No. Note: This action is irreversible !!!.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "ElneTec")
                If res = vbYes Then
                    ' Cell 2 holds the fee amount, which reaches DeleteFee through lblNewValue.
                    ' Cells 3 and 4 give the names of the columns to blank.
                    lblNewValue.Text = CDec(dgvFees.CurrentRow.Cells(2).Value)
                    DeleteFee(CStr(dgvFees.CurrentRow.Cells(3).Value), CStr(dgvFees.CurrentRow.Cells(4).Value))
                    WhatToPay()
                    GetTotalBill()
                    DebitCredit()
                End If
            End If

            If dgvFees.Columns(e.ColumnIndex).Index = 7 Then
                frmAddToMonthlyBill.Tag = "Add"
                ' The dialog closes without a DialogResult either way; only a save sets lblNewValue.
                lblNewValue.Text = ""
                frmAddToMonthlyBill.ShowDialog()
                If lblNewValue.Text = "" Then Exit Sub
                WhatToPay()
                ' AddToBill adjusts feedue after WhatToPay and before the totals are reloaded.
                AddToBill()
                GetTotalBill()
                DebitCredit()
            End If

            If dgvFees.Columns(e.ColumnIndex).Index = 8 Then
                frmAddToMonthlyBill.Tag = "Edit"
                lblNewValue.Text = ""
                frmAddToMonthlyBill.ShowDialog()
                If lblNewValue.Text = "" Then Exit Sub
                WhatToPay()
                GetTotalBill()
                DebitCredit()
                ' Here the displayed totals are refreshed before UpdateBill adjusts feedue from
                ' the original and new values.
                UpdateBill()
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            General.SendEmail(message)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the fee's name and amount columns in the student's tblStudentBill row for the current
    ''' term and year, then subtracts the amount in lblNewValue from feedue. Example: feedue 600 and
    ''' a deleted fee of 150 leave 450.
    ''' </summary>
    Private Sub DeleteFee(colName As String, colNo As String)
        GetTermInformation()
        Dim reader As SqlDataReader = Nothing
        Try
            Dim SQL As String
            ' The column names come from grid cells, so any closing bracket is doubled to keep
            ' each name inside its brackets.
            SQL = "UPDATE tblStudentBill SET [" & Replace(colName, "]", "]]") & "]=" & General.DBText("") & ", [" & Replace(colNo, "]", "]]") & "]=" & General.DBNum("") & " WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(SchoolTerm) & " AND AcademicYear=" & General.DBText(Me.cboAcademicYear.Text)
            General.ExecuteSQL(SQL)

            Dim Value As Decimal
            SQL = "SELECT feedue FROM Totalbill WHERE studentid=" & General.DBText(lblStudentID.Text)
            reader = General.CreateReader(SQL)
            While reader.Read()
                Value = General.DBGetDecimal(reader("feedue"))
            End While
            reader.Close()
            reader = Nothing
            Dim NewFeedue As Decimal = CDec(Val(lblNewValue.Text))
            Dim FeedueAmount As Decimal
            FeedueAmount = (Value - NewFeedue)

            SQL = "UPDATE Totalbill SET feedue =" & General.DBNum(FeedueAmount) & " where studentid=" & General.DBText(lblStudentID.Text)
            General.ExecuteSQL(SQL)
        Catch ex As Exception
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            General.SendEmail(message)
        End Try
    End Sub

    Private Sub tsbStudentLedger_Click(sender As Object, e As EventArgs)
        ' The Tag tells the ledger form that it was opened from the bill screen.
        frmStudentGeneralLedger.Tag = "FromBill"
        frmStudentGeneralLedger.Show()
    End Sub

    ''' <summary>
    ''' Image cell whose new-row placeholder shows the add image from the project resources.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class

End Class
