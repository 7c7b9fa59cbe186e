' Lets a user add a fee to, or change a fee on, the student bill shown in frmMonthlyBill, for the
' term ticked there and the academic year selected there. The form's Tag picks the mode: "Add",
' matched without regard to case under Option Compare Text, or anything else for edit. Load fills
' the boxes from the bill grid's current row and records the starting amount in lblOriginValue.
' Save validates, calls AddFee or EditFee, and copies the amount to lblNewValue only when FeeSaved
' is still True, then clears and closes. Both writes first run GetTermInformation, which fills
' SchoolTerm for their WHERE clause.
Option Compare Text
Imports System.Data.SqlClient

Public Class frmAddToMonthlyBill
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Filled by GetTermInformation; if no term box is ticked it keeps its previous value, which
    ''' starts as Nothing.
    ''' </summary>
    Dim SchoolTerm As String
    ''' <summary>
    ''' AddFee and EditFee set this True before writing and False in their Catch blocks;
    ''' tsbSave_Click reads it to decide whether to pass the amount on and close.
    ''' </summary>
    Dim FeeSaved As Boolean

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Me.Tag = "Add" Then
            ' The new amount is handed to the bill form only after the database write succeeds.
            AddFee()
            If Not FeeSaved Then Exit Sub
            frmMonthlyBill.lblNewValue.Text = txtAmount.Text
        Else
            EditFee()
            If Not FeeSaved Then Exit Sub
            frmMonthlyBill.lblNewValue.Text = txtAmount.Text
        End If

        ' Only the name and amount are cleared; the currency and fee type keep their values.
        ClearForm()
        Me.Close()

    End Sub
    Private Function ValidateFormData() As Boolean
        ' Only the fee type is checked here. An empty or non-numeric amount fails in the
        ' conversion inside AddFee or EditFee, where it is caught and leaves FeeSaved False, so
        ' the form stays open.
        If cboScholarship.SelectedIndex = -1 Then
            MsgBox("Please select Fee Type", MsgBoxStyle.Exclamation, "ElneTec")
            cboScholarship.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub frmAddToStudentBill_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearForm()
        Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        txtFeeName.Focus()
        If Me.Tag = "Add" Then
            ' In add mode the name and amount start empty after ClearForm, and only the currency
            ' is copied from the grid's current row.
            txtCurrency.Text = frmMonthlyBill.dgvFees.CurrentRow.Cells(1).Value
        Else
            GetFee()
        End If
        ' In add mode this records an empty string, because ClearForm has just emptied the amount.
        frmMonthlyBill.lblOriginValue.Text = txtAmount.Text
    End Sub
    Private Sub GetFee()
        Try
            txtFeeName.Text = frmMonthlyBill.dgvFees.CurrentRow.Cells(0).Value
            txtCurrency.Text = frmMonthlyBill.dgvFees.CurrentRow.Cells(1).Value
            txtAmount.Text = frmMonthlyBill.dgvFees.CurrentRow.Cells(2).Value
        Catch ex As Exception
            ' On failure the boxes keep whatever was copied before the exception; the error is
            ' logged and mailed, not shown.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailbody As String = ex.Message & vbNewLine & ex.StackTrace &
  vbNewLine & "Error"
            General.SendEmail(mailbody)
        End Try
    End Sub
    Private Sub ClearForm()
        txtAmount.Text = ""
        txtFeeName.Text = ""
    End Sub
    Private Sub GetTermInformation()
        ' Each check overwrites the last, so if several boxes are ticked the later term wins, e.g.
        ' first and third ticked gives "THIRD TERM".
        If frmMonthlyBill.chk1stTerm.Checked = True Then SchoolTerm = "FIRST TERM"
        If frmMonthlyBill.chk2ndTerm.Checked = True Then SchoolTerm = "SECOND TERM"
        If frmMonthlyBill.chk3rdTerm.Checked = True Then SchoolTerm = "THIRD TERM"
    End Sub
    Private Sub AddFee()
        GetTermInformation()
        Dim sql As String
        Dim dr As SqlDataReader
        ' The last grid row holds the slot counter; e.g. txtRowCount "12" gives row 11. An empty
        ' count gives -1, and reading that row throws into the Catch.
        Dim RowIndex As Short = Val(frmMonthlyBill.txtRowCount.Text) - 1
        Dim amount As Decimal
        ' Set before the Try, so the limit message below leaves it True and the caller still
        ' passes the amount on and closes.
        FeeSaved = True
        Try
            ' A scholarship typed as 50 is stored as -50; other fee types keep the typed value.
            If cboScholarship.Text = "Scholarship, Bursary etc" Then
                amount = txtAmount.Text * -1
            Else
                amount = txtAmount.Text
            End If

            ' The counter in colColumnName picks which extra column pair receives the new fee;
            ' above 29 every slot up to 30 is taken and nothing is written.
            If frmMonthlyBill.dgvFees.Rows(RowIndex).Cells("colColumnName").Value > 29 Then
                MsgBox("You have exhausted the number of items you can add to a bill. The limit is 30 items. If there exist more items to be added please join two or more items together. Example PTA & SRC etc.")
            Else
                ' Any counter below 26 writes pair 26; counters 26 to 29 each write the next pair,
                ' e.g. 27 writes ColName28 and Col28.
                If (frmMonthlyBill.dgvFees.Rows(RowIndex).Cells("colColumnName").Value) < (26) Then
                    sql = "UPDATE tblStudentBill SET ColName26=" & DBText(txtFeeName.Text) & ", Col26=" &
                               DBNum(CStr(amount)) & " WHERE StudentID=" & DBText(frmMonthlyBill.lblStudentID.Text) &
                                " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(frmMonthlyBill.cboAcademicYear.Text)
                    General.ExecuteSQL(sql)
                End If
                If (frmMonthlyBill.dgvFees.Rows(RowIndex).Cells("colColumnName").Value) = (26) Then
                    sql = "UPDATE tblStudentBill SET ColName27=" & DBText(txtFeeName.Text) & ", Col27=" &
  DBNum(CStr(amount)) & " WHERE StudentID=" & DBText(frmMonthlyBill.lblStudentID.Text) &
   " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(frmMonthlyBill.cboAcademicYear.Text)
                    General.ExecuteSQL(sql)
                End If
                If (frmMonthlyBill.dgvFees.Rows(RowIndex).Cells("colColumnName").Value) = (27) Then
                    sql = "UPDATE tblStudentBill SET ColName28=" & DBText(txtFeeName.Text) & ", Col28=" &
                               DBNum(CStr(amount)) & " WHERE StudentID=" & DBText(frmMonthlyBill.lblStudentID.Text) &
                                " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(frmMonthlyBill.cboAcademicYear.Text)
                    General.ExecuteSQL(sql)
                End If
                If (frmMonthlyBill.dgvFees.Rows(RowIndex).Cells("colColumnName").Value) = (28) Then
                    sql = "UPDATE tblStudentBill SET ColName29=" & DBText(txtFeeName.Text) & ", Col29=" &
                               DBNum(CStr(amount)) & " WHERE StudentID=" & DBText(frmMonthlyBill.lblStudentID.Text) &
                                " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(frmMonthlyBill.cboAcademicYear.Text)
                    General.ExecuteSQL(sql)
                End If
                If (frmMonthlyBill.dgvFees.Rows(RowIndex).Cells("colColumnName").Value) = (29) Then
                    sql = "UPDATE tblStudentBill SET ColName30=" & DBText(txtFeeName.Text) & ", Col30=" &
                               DBNum(CStr(amount)) & " WHERE StudentID=" & DBText(frmMonthlyBill.lblStudentID.Text) &
                                " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(frmMonthlyBill.cboAcademicYear.Text)
                    General.ExecuteSQL(sql)
                End If
            End If


        Catch ex As Exception
            FeeSaved = False
            If (dr IsNot Nothing) Then
                dr.Close()
                dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailbody As String = ex.Message & vbNewLine & ex.StackTrace &
  vbNewLine & "Error"
            General.SendEmail(mailbody)
        End Try
    End Sub
    Private Sub EditFee()
        GetTermInformation()
        Dim sql As String
        Dim ColName As String
        Dim ColValue As String
        Dim dr As SqlDataReader
        Try
            FeeSaved = True
            ' Cells 3 and 4 of the row being edited hold the names of the database columns for the
            ' fee name and its amount, so the UPDATE targets that row's own pair.
            ColName = frmMonthlyBill.dgvFees.CurrentRow.Cells(3).Value
            ColValue = frmMonthlyBill.dgvFees.CurrentRow.Cells(4).Value
            ' A scholarship is always written as a negative amount; other fee types as typed.
            ' The box then shows the amount written, which the caller hands to the bill form.
            Dim amount As Decimal = CDec(txtAmount.Text)
            ' Taking the absolute value first means both 50 and -50 become -50, so editing a
            ' scholarship cannot flip it to a charge.
            If cboScholarship.Text = "Scholarship, Bursary etc" Then amount = -Math.Abs(amount)
            ' The column names come from grid data, so they are bracketed by QuoteIdentifier
            ' rather than joined in raw.
            sql = "UPDATE tblStudentBill SET " & QuoteIdentifier(ColName) & "=" & DBText(txtFeeName.Text) & ", " & QuoteIdentifier(ColValue) & "=" &
                   DBNum(CStr(amount)) & " WHERE StudentID=" & DBText(frmMonthlyBill.lblStudentID.Text) &
                    " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(frmMonthlyBill.cboAcademicYear.Text)
            General.ExecuteSQL(sql)
            txtAmount.Text = CStr(amount)
        Catch ex As Exception
            FeeSaved = False
            If (dr IsNot Nothing) Then
                dr.Close()
                dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailbody As String = ex.Message & vbNewLine & ex.StackTrace &
  vbNewLine & "Error"
            General.SendEmail(mailbody)
        End Try
    End Sub
    ''' <summary>
    ''' Wraps a name in square brackets and doubles any closing bracket, e.g. Col]X becomes
    ''' [Col]]X]; Nothing becomes [].
    ''' </summary>
    Private Shared Function QuoteIdentifier(name As String) As String
        Return "[" & If(name, "").Replace("]", "]]") & "]"
    End Function
    Private Sub UpdateFee()
        GetTermInformation()
        Dim sql As String
        Dim ColName As String
        Dim ColValue As String
        Dim dr As SqlDataReader
        Try
            ColName = frmMonthlyBill.dgvFees.CurrentRow.Cells(3).Value
            ColValue = frmMonthlyBill.dgvFees.CurrentRow.Cells(4).Value
            General.ExecuteSQL(sql)
        Catch ex As Exception
            If (dr IsNot Nothing) Then
                dr.Close()
                dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailbody As String = ex.Message & vbNewLine & ex.StackTrace &
  vbNewLine & "Error"
            General.SendEmail(mailbody)
        End Try
    End Sub
    Private Sub txtAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAmount.KeyDown
        ' Enter saves as the Save button does.
        If e.KeyCode = Keys.Enter Then
            ' The key arguments are passed through as the EventArgs, which the save handler does
            ' not read.
            tsbSave_Click(sender, e)
        End If
    End Sub

    Private Sub txtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Code 8 is Backspace and 46 is the decimal point; every other key, including the minus
        ' sign, is rejected, so the sign of a stored amount comes from the fee type.
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                ' A second decimal point is refused, keeping the text to one point.
                If CType(sender, TextBox).Text.Contains(".") Then
                    'There is already a point.  Let's handle it, already.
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
