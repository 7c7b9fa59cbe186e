Imports System.Data.SqlClient
Public Class frmEnterIncome
    Private el As ErrorLogger
    ''' <summary>
    ''' Only the year and category lists are filled here; the term list is not loaded by this code.
    ''' </summary>
    Private Sub frmEnterIncome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetIncomeType()

        GetAcademicYear()
    End Sub
    Private Sub GetIncomeType()
        cboIncomeCategory.Items.Clear()
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        Try
            ' The 'All' row is left out. Each item keeps the row's id alongside its display name,
            ' so the category's id stays with the selection.
            strSQL = "SELECT id,categoryname from tblIncometype WHERE categoryname <> 'All'  order by categoryname Asc"
            rdr = CreateReader(strSQL)

            While rdr.Read
                cboIncomeCategory.Items.Add(New ListItemData(CStr(rdr("categoryname")), CInt(rdr("id"))))
            End While
            ' On success the reader is closed here. On failure the Catch block closes it instead,
            ' because there is no Finally.
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            ' Failures are logged and emailed but not shown to the user. The category list stays
            ' empty or partly filled.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rdr IsNot Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
        End Try
    End Sub
    Private Sub GetAcademicYear()
        Dim SQLstring As String

        ' DISTINCT removes repeated years, and DESC puts the newest year first in the list.
        SQLstring = "SELECT distinct academicyear FROM year ORDER BY academicyear DESC"

        Dim rdr As SqlDataReader = Nothing
        Try
            rdr = CreateReader(SQLstring)
            While rdr.Read
                cboAcademicYear.Items.Add(CStr(rdr("academicyear")))
            End While
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
        Finally
            ' Finally closes the reader whether the read loop finished or threw, so no
            ' connection-bound reader is left open.
            If rdr IsNot Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try

    End Sub

    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        Dim rdr As SqlDataReader = Nothing
        Try
            ' The match is a case-insensitive substring test. For example, "feeding fee - term 1"
            ' becomes "FEEDING FEE - TERM 1", which contains "FEEDING FEE" and goes to the feeding
            ' table. Feeding is tested before transportation, so a name containing both goes to
            ' the feeding table.
            If UCase(cboIncomeCategory.Text).Contains(UCase("Feeding Fee")) Then
                ' The student name is fixed as "System" and the narration as the category name, so
                ' anything typed in rtbNarration is dropped for this category.
                strSQL = "INSERT INTO tblFeedingFeePaid (FeeAmt,StudentName,PaidDate,Narration,Term,AcademicYear,Receivedby) VALUES (" & DBNum(txtAmount.Text) & "," & DBText("System") & "," & DBDate(dtpIncomeDate.Value) & "," & DBText("Feeding Fee") & "," & DBText(cboterm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
            ElseIf UCase(cboIncomeCategory.Text).Contains(UCase("Transportation Fee")) Then
                strSQL = "INSERT INTO tblTransportationFeePaid (FeeAmt,StudentName,PaidDate,Narration,Term,AcademicYear,Receivedby) VALUES (" & DBNum(txtAmount.Text) & "," & DBText("System") & "," & DBDate(dtpIncomeDate.Value) & "," & DBText("Transportation Fee") & "," & DBText(cboterm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
            Else
                ' Every other category keeps the typed narration and records the selected
                ' category, written as PostedBy rather than Receivedby.
                strSQL = "INSERT INTO tblOtherIncome (FeeAmt,PaidDate,Narration,Term,AcademicYear,PostedBy,incomecategory) VALUES (" & DBNum(txtAmount.Text) & "," & DBDate(dtpIncomeDate.Value) & "," & DBText(rtbNarration.Text) & "," & DBText(cboterm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & "," & DBCombo(cboIncomeCategory) & ")"
            End If
            ExecuteSQL(strSQL)
            MsgBox("Amount successfully saved")
            ' The result tells btnSave_Click whether to clear the form.
            Return True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rdr IsNot Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            ' Returning False keeps the entered values on screen so the user can retry.
            Return False
        End Try

    End Function
    Private Sub clearcontent()
        ' The academic year and term are left selected, so several entries for the same period
        ' need no reselection.
        cboIncomeCategory.SelectedIndex = -1
        txtAmount.Text = ""

        dtpIncomeDate.Value = Today()
        rtbNarration.Text = ""

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Validation runs first, and the form is cleared only when the save reports success.
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() Then clearcontent()
    End Sub
    Private Function ValidateFormData() As Boolean
        ' The checks run in order year, term, category, and each stops at the first empty one and
        ' focuses it. The amount is not checked here and relies on the keypress filter.
        If cboAcademicYear.SelectedIndex = -1 Then
            MsgBox("Please selected academic year", MsgBoxStyle.Exclamation, "ElneTec")
            cboAcademicYear.Focus()
            Return False
        End If
        If cboterm.SelectedIndex = -1 Then
            MsgBox("Please selected term", MsgBoxStyle.Exclamation, "ElneTec")
            cboterm.Focus()
            Return False
        End If
        If cboIncomeCategory.SelectedIndex = -1 Then
            MsgBox("Please selected income category", MsgBoxStyle.Exclamation, "ElneTec")
            cboIncomeCategory.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub txtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmount.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then 'backspace or point
            If Asc(e.KeyChar) = 46 Then 'period accepted once only
                ' For example, after "12." has been typed, a second "." is rejected, while "5" is
                ' accepted, giving "12.5".
                If CType(sender, TextBox).Text.Contains(".") Then e.Handled = True Else e.Handled = False
            Else
                e.Handled = False
            End If
        Else
            ' Any other key, letters included, is swallowed before it reaches the box.
            e.Handled = True
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The form closes without saving anything.
        Me.Close()
    End Sub
End Class
