' Adds a new fee line to a student's bill, or edits the selected one, in tblStudentBill, matching
' rows by the student ID, term and academic year shown on the Bill form. The form's Tag picks the
' mode: "Add" opens with empty fields and currency GHC, and any other value loads the selected row
' of Bill's fee grid. Saving, by the button or by Enter in the amount box, validates and puts the
' entered amount in Bill.lblNewValue. It then runs AddFee or EditFee, clears the fields and
' closes. A failed write blanks lblNewValue, sets Bill's matching accepted flag to False, and logs
' and emails the exception. Option Compare Text makes the Tag and fee-type string tests ignore
' letter case.
Option Compare Text
Imports System.Data.SqlClient

Public Class frmAddToStudentBill
    ''' <summary>
    ''' Used in every Catch block to log the message and stack trace before the same text is
    ''' emailed.
    ''' </summary>
    Dim el As New ErrorLogger
    Dim SchoolTerm As String

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        If ValidateFormData() = False Then Exit Sub
        ' The amount is handed back to Bill before the database write, so it is set even
        ' if the write later fails.
        Bill.AmountAddFromAddToStudentBill = CDec(txtAmount.Text)
        ' This matches "Add" in any letter case; any other Tag, including none, takes the edit
        ' path.
        If Me.Tag = "Add" = True Then
            ' lblNewValue is set before the write so that AddFee or EditFee can blank it again if
            ' the write throws.
            Bill.lblNewValue.Text = txtAmount.Text
            AddFee()
        Else
            Bill.lblNewValue.Text = txtAmount.Text
            EditFee()
        End If
        ClearForm()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing that control; IsNumeric rejects
    ''' an empty amount, so a blank box fails here.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        If cboScholarship.SelectedIndex = -1 Then
            MsgBox("Please select Fee Type", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboScholarship.Focus()
            Return False
        End If

        If txtFeeName.Text = "" Then
            MsgBox("Please enter Fee name", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtFeeName.Focus()
            Return False
        End If

        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("Please enter amount", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtAmount.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub frmAddToStudentBill_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearForm()
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        txtFeeName.Focus()
        If Me.Tag = "Add" = True Then
            txtCurrency.Text = "GHC"
        Else
            ' Edit mode fills the fields from the selected grid row, so the amount shown is the
            ' fee's current value.
            GetFee()
        End If
        ' In add mode txtAmount was just cleared, so lblOriginValue becomes empty; in edit mode it
        ' gets the row's current amount from GetFee.
        Bill.lblOriginValue.Text = txtAmount.Text
    End Sub

    ''' <summary>
    ''' Copies name, currency and amount from cells 0, 1 and 2 of Bill's selected fee row; if that
    ''' read throws, the error is logged and emailed and the fields stay empty.
    ''' </summary>
    Private Sub GetFee()
        Try
            txtFeeName.Text = Bill.dgvFees.CurrentRow.Cells(0).Value
            txtCurrency.Text = Bill.dgvFees.CurrentRow.Cells(1).Value
            txtAmount.Text = Bill.dgvFees.CurrentRow.Cells(2).Value
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub

    Private Sub ClearForm()
        txtAmount.Text = ""
        txtFeeName.Text = ""
    End Sub

    Private Sub AddFee()

        Dim SQL As String
        Dim dr As SqlDataReader
        Try

            Dim Index As Short
            Dim Amount As Decimal

            ' Index points at the last fee row, whose colColumnName decides the next slot; an
            ' empty or zero row count gives -1, Rows(-1) throws, and the Catch blanks lblNewValue.
            Index = Val(Bill.txtRowCount.Text) - 1

            ' A scholarship-type entry is stored as a negative fee, so 150 is saved as -150.
            If cboScholarship.Text = "Scholarship, Bursary, Discount etc" = True Then
                Amount = 0 - CDbl(txtAmount.Text)
            Else
                Amount = CDec(txtAmount.Text)
            End If

            ' Added fees go only in slots 26 to 30, so a last slot above 29 means every one is
            ' taken.
            If Bill.dgvFees.Rows(Index).Cells("colColumnName").Value > 29 = True Then
                Bill.AddBillAccepted = False
                ' Nothing is saved, so the bill must not add the amount to its total.
                Bill.lblNewValue.Text = ""

                MsgBox("You have exhausted the number of items you can add to a bill. The limit is 30 items. If there exist more items to be added please join two or more items together. Example PTA & SRC etc.")
            Else
                Bill.AddBillAccepted = True

                ' The slot written is one past the last row's value, except that any value below
                ' 26 maps to 26: a last value of 27 writes ColName28 and Col28, and 12 writes
                ' ColName26 and Col26.
                If Bill.dgvFees.Rows(Index).Cells("colColumnName").Value < 26 = True Then
                    SQL = "UPDATE tblStudentBill SET " & "ColName" & 26 & "=" & DBText(txtFeeName.Text) & ", " & "Col" & 26 & "=" & _
                           DBNum(CStr(Amount)) & " WHERE StudentID=" & DBText(Bill.lblStudentID.Text) & " AND " & "Term" & "=" & DBText(Bill.cboTerm.Text) & " AND " & "AcademicYear" & "=" & DBText(Bill.cboAcademicYear.Text)
                    ExecuteSQL(SQL)
                End If
                If Bill.dgvFees.Rows(Index).Cells("colColumnName").Value = 26 = True Then
                    SQL = "UPDATE tblStudentBill SET " & "ColName" & 27 & "=" & DBText(txtFeeName.Text) & ", " & "Col" & 27 & "=" & _
                           DBNum(CStr(Amount)) & " WHERE StudentID=" & DBText(Bill.lblStudentID.Text) & " AND " & "Term" & "=" & DBText(Bill.cboTerm.Text) & " AND " & "AcademicYear" & "=" & DBText(Bill.cboAcademicYear.Text)
                    ExecuteSQL(SQL)
                End If
                If Bill.dgvFees.Rows(Index).Cells("colColumnName").Value = 27 = True Then
                    SQL = "UPDATE tblStudentBill SET " & "ColName" & 28 & "=" & DBText(txtFeeName.Text) & ", " & "Col" & 28 & "=" & _
                           DBNum(CStr(Amount)) & " WHERE StudentID=" & DBText(Bill.lblStudentID.Text) & " AND " & "Term" & "=" & DBText(Bill.cboTerm.Text) & " AND " & "AcademicYear" & "=" & DBText(Bill.cboAcademicYear.Text)
                    ExecuteSQL(SQL)
                End If
                If Bill.dgvFees.Rows(Index).Cells("colColumnName").Value = 28 = True Then
                    SQL = "UPDATE tblStudentBill SET " & "ColName" & 29 & "=" & DBText(txtFeeName.Text) & ", " & "Col" & 29 & "=" & _
                           DBNum(CStr(Amount)) & " WHERE StudentID=" & DBText(Bill.lblStudentID.Text) & " AND " & "Term" & "=" & DBText(Bill.cboTerm.Text) & " AND " & "AcademicYear" & "=" & DBText(Bill.cboAcademicYear.Text)
                    ExecuteSQL(SQL)
                End If
                If Bill.dgvFees.Rows(Index).Cells("colColumnName").Value = 29 = True Then
                    SQL = "UPDATE tblStudentBill SET " & "ColName" & 30 & "=" & DBText(txtFeeName.Text) & ", " & "Col" & 30 & "=" & _
                           DBNum(CStr(Amount)) & " WHERE StudentID=" & DBText(Bill.lblStudentID.Text) & " AND " & "Term" & "=" & DBText(Bill.cboTerm.Text) & " AND " & "AcademicYear" & "=" & DBText(Bill.cboAcademicYear.Text)
                    ExecuteSQL(SQL)
                End If
            End If

            Exit Sub
        Catch ex As Exception
            ' The fee was not saved: the bill, which reads lblNewValue, must not count it.
            Bill.AddBillAccepted = False
            Bill.lblNewValue.Text = ""
            If Not dr Is Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub

    Private Sub EditFee()
        Dim SQL As String
        Dim FName As String
        Dim Famount As String
        Dim dr As SqlDataReader
        Try

            ' The flag is set True before the write and only the Catch sets it False, so Bill sees
            ' True whenever ExecuteSQL returns without throwing.
            Bill.EditBillAccepted = True

            ' Cells 3 and 4 hold the table column names for this fee's name and amount, so the
            ' edit writes back to the same slot.
            FName = Bill.dgvFees.CurrentRow.Cells(3).Value
            Famount = Bill.dgvFees.CurrentRow.Cells(4).Value

            ' FName and Famount come straight from the grid cells as column names; the amount is
            ' written as typed, and unlike AddFee the scholarship fee type does not negate it.
            SQL = "UPDATE tblStudentBill SET " & FName & "=" & DBText(txtFeeName.Text) & ", " & Famount & "=" _
                   & DBNum(txtAmount.Text) & " WHERE StudentID=" & DBText(Bill.lblStudentID.Text) & " AND Term=" & DBText(Bill.cboTerm.Text) & " AND AcademicYear=" & DBText(Bill.cboAcademicYear.Text)

            ExecuteSQL(SQL)

            Exit Sub
        Catch ex As Exception
            ' The edit was not saved: the bill, which reads lblNewValue, must not count it.
            Bill.EditBillAccepted = False
            Bill.lblNewValue.Text = ""
            If Not dr Is Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub

    Private Sub UpdateFee()
        Dim SQL As String
        Dim FName As String
        Dim Famount As String

        Dim dr As SqlDataReader
        Try

            ' Reads cells 4 and 5, one column further along than the cells 3 and 4 that EditFee
            ' uses.
            FName = Bill.dgvFees.CurrentRow.Cells(4).Value
            Famount = Bill.dgvFees.CurrentRow.Cells(5).Value

            ExecuteSQL(SQL)

            Exit Sub
        Catch ex As Exception
            ' Unlike AddFee and EditFee, this Catch leaves Bill's accepted flags and lblNewValue
            ' unchanged.
            If Not dr Is Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub

    ''' <summary>
    ''' Enter saves after the same ValidateFormData checks as the Save button. Unlike that button,
    ''' it does not set AmountAddFromAddToStudentBill.
    ''' </summary>
    Private Sub txtAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAmount.KeyDown
        ' Other keys do nothing here; KeyPress decides which characters reach the box.
        If e.KeyCode = Keys.Enter = True Then
            If ValidateFormData() = False Then Exit Sub
            If Me.Tag = "Add" = True Then
                Bill.lblNewValue.Text = txtAmount.Text
                AddFee()
            Else
                Bill.lblNewValue.Text = txtAmount.Text
                EditFee()
            End If
            ClearForm()
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub txtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Only digits, backspace (8) and the period (46) get through, so a minus sign cannot be
        ' typed; a second period is dropped, so with "12.5" in the box another "." is ignored.
        If (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) = True Then
            ' digit or backspace was pressed 
            'Control Key was pressed 
            If Asc(e.KeyChar) = 46 = True Then
                ' decimal was pressed 
                If CType(sender, TextBox).Text.Contains(".") = True Then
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

    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged

    End Sub
End Class
