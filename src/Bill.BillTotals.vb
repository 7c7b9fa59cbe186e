' Keeps a student's running balance (feedue in Totalbill) in step with the per-term fee slots
' shown in the dgvFees grid, and prints that grid. A click in one of the grid's delete, add or
' edit columns calls DeleteFee, AddToBill or UpdateBill. Each of these reads feedue, changes it by
' the amount held in lblNewValue, and writes it back inside its own transaction. The click then
' refreshes the display through WhatToPay, GetTotalBill and DebitCredit. GetTotalBill and
' GetPreviousTermTotalBill sum up to thirty fee slots of tblStudentBill for one term and academic
' year. Option Compare Text makes string comparisons such as the "Other Fees" test
' case-insensitive.
Option Compare Text

Partial Public Class Bill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Image cell whose placeholder row shows the add image from the project resources, so the
    ''' grid's new row shows an icon instead of an empty cell.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class
    '------------- Updates the Current TotalBill -------

    Private Function UpdateBill() As Boolean
        ' Applies an edited fee amount to the stored balance. Both branches reduce to feedue +
        ' (new - origin): origin 100, new 150, feedue 400 gives 450; origin 150, new 100 gives
        ' 350; equal amounts leave it unchanged. Val reads the leading number of each label, so
        ' non-numeric text counts as 0. Returns True after commit and False after rollback.
        Dim str As String
        Dim CUrrentBill, Difference, NewValue As Decimal


        Try

            TransactionBegin()

            str = "SELECT feedue FROM Totalbill WHERE studentid=" & DBText(lblStudentID.Text)

            Dim rs As SqlClient.SqlDataReader = CreateReader(str)

            ' If several rows match, the last one wins. If none match, CUrrentBill stays 0 and the
            ' UPDATE below finds no row to change.
            Do While rs.Read
                CUrrentBill = DBGetDecimal(rs("feedue"))
            Loop

            ' The reader is closed before the UPDATE, because an open SqlDataReader keeps its
            ' connection busy.
            rs.Close()
            rs = Nothing

            If Val(lblOriginValue.Text) < Val(lblNewValue.Text) Then

                Difference = Val(lblNewValue.Text) - Val(lblOriginValue.Text)

                NewValue = CUrrentBill + Difference

            Else

                Difference = Val(lblOriginValue.Text) - Val(lblNewValue.Text)

                NewValue = CUrrentBill - Difference

            End If

            str = "UPDATE Totalbill SET feedue =" & DBNum(CStr(NewValue)) & " where studentid=" & DBText(lblStudentID.Text)
            ExecuteSQL(str)

            TransactionCommit()

            ' The cursor is reset only on success. The error path leaves it as it was.
            Me.Cursor = Cursors.Default

            Return True

        Catch ex As Exception

            ' The read and the update are undone together, so feedue never holds a partial change.
            TransactionRollback()
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
            Return False

        End Try

    End Function

    '-- Add to Total Bill from the Bill Form ---

    Private Function AddToBill() As Boolean
        ' Adds or subtracts the amount entered in the add dialog, depending on the fee type picked
        ' there. With feedue 500 and 50 entered, "Other Fees" gives 550 and any other type gives
        ' 450.
        Dim str As String
        Dim CUrrentBill, NewValue As Decimal

        Try

            TransactionBegin()

            str = "SELECT feedue FROM Totalbill WHERE studentid=" & DBText(lblStudentID.Text)

            Dim rs As SqlClient.SqlDataReader = CreateReader(str)

            Do While rs.Read
                CUrrentBill = DBGetDecimal(rs("feedue"))
            Loop

            rs.Close()
            rs = Nothing


            ' Any selection other than "Other Fees" counts as a reduction. Thanks to Option
            ' Compare Text, "other fees" also matches.
            If frmAddToStudentBill.cboScholarship.Text = "Other Fees" Then

                NewValue = CUrrentBill + CDec(Val(lblNewValue.Text))
            Else
                NewValue = CUrrentBill - CDec(Val(lblNewValue.Text))
            End If

            str = "UPDATE Totalbill SET feedue =" & DBNum(CStr(NewValue)) & " where studentid=" & DBText(lblStudentID.Text)
            ExecuteSQL(str)

            TransactionCommit()

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            TransactionRollback()
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Sums the filled fee slots of one student for the given term and year. A slot counts only
    ''' when both its amount ColN and its name ColNameN are non-null: Col1=200 with ColName1 set
    ''' plus Col2=50 with ColName2 null gives 200. The inner joins with Student and class mean a
    ''' student with no matching class row yields no row and a result of 0. On error, nothing is
    ''' returned explicitly, so the caller gets 0D.
    ''' </summary>
    Private Function GetPreviousTermTotalBill(ByVal PreviousTerm, ByVal CurrentPreviousAcademicYear) As Decimal

        Dim rs As SqlClient.SqlDataReader = Nothing

        Try
            'Get Bill Structure for the Previous Term

            Dim str As String = "SELECT " & _
                                "CASE WHEN Col1 IS NOT NULL AND ColName1 IS NOT NULL THEN Col1 ELSE 0 END + " & _
                                "CASE WHEN Col2 IS NOT NULL AND ColName2 IS NOT NULL THEN Col2 ELSE 0 END + " & _
                                "CASE WHEN Col3 IS NOT NULL AND ColName3 IS NOT NULL THEN Col3 ELSE 0 END + " & _
                                "CASE WHEN Col4 IS NOT NULL AND ColName4 IS NOT NULL THEN Col4 ELSE 0 END + " & _
                                "CASE WHEN Col5 IS NOT NULL AND ColName5 IS NOT NULL THEN Col5 ELSE 0 END + " & _
                                "CASE WHEN Col6 IS NOT NULL AND ColName6 IS NOT NULL THEN Col6 ELSE 0 END + " & _
                                "CASE WHEN Col7 IS NOT NULL AND ColName7 IS NOT NULL THEN Col7 ELSE 0 END + " & _
                                "CASE WHEN Col8 IS NOT NULL AND ColName8 IS NOT NULL THEN Col8 ELSE 0 END + " & _
                                "CASE WHEN Col9 IS NOT NULL AND ColName9 IS NOT NULL THEN Col9 ELSE 0 END + " & _
                                "CASE WHEN Col10 IS NOT NULL AND ColName10 IS NOT NULL THEN Col10 ELSE 0 END + " & _
                                "CASE WHEN Col11 IS NOT NULL AND ColName11 IS NOT NULL THEN Col11 ELSE 0 END + " & _
                                "CASE WHEN Col12 IS NOT NULL AND ColName12 IS NOT NULL THEN Col12 ELSE 0 END + " & _
                                "CASE WHEN Col13 IS NOT NULL AND ColName13 IS NOT NULL THEN Col13 ELSE 0 END + " & _
                                "CASE WHEN Col14 IS NOT NULL AND ColName14 IS NOT NULL THEN Col14 ELSE 0 END + " & _
                                "CASE WHEN Col15 IS NOT NULL AND ColName15 IS NOT NULL THEN Col15 ELSE 0 END + " & _
                                "CASE WHEN Col16 IS NOT NULL AND ColName16 IS NOT NULL THEN Col16 ELSE 0 END + " & _
                                "CASE WHEN Col17 IS NOT NULL AND ColName17 IS NOT NULL THEN Col17 ELSE 0 END + " & _
                                "CASE WHEN Col18 IS NOT NULL AND ColName18 IS NOT NULL THEN Col18 ELSE 0 END + " & _
                                "CASE WHEN Col19 IS NOT NULL AND ColName19 IS NOT NULL THEN Col19 ELSE 0 END + " & _
                                "CASE WHEN Col20 IS NOT NULL AND ColName20 IS NOT NULL THEN Col20 ELSE 0 END + " & _
                                "CASE WHEN Col21 IS NOT NULL AND ColName21 IS NOT NULL THEN Col21 ELSE 0 END + " & _
                                "CASE WHEN Col22 IS NOT NULL AND ColName22 IS NOT NULL THEN Col22 ELSE 0 END + " & _
                                "CASE WHEN Col23 IS NOT NULL AND ColName23 IS NOT NULL THEN Col23 ELSE 0 END + " & _
                                "CASE WHEN Col24 IS NOT NULL AND ColName24 IS NOT NULL THEN Col24 ELSE 0 END + " & _
                                "CASE WHEN Col25 IS NOT NULL AND ColName25 IS NOT NULL THEN Col25 ELSE 0 END + " & _
                                "CASE WHEN Col26 IS NOT NULL AND ColName26 IS NOT NULL THEN Col26 ELSE 0 END + " & _
                                "CASE WHEN Col27 IS NOT NULL AND ColName27 IS NOT NULL THEN Col27 ELSE 0 END + " & _
                                "CASE WHEN Col28 IS NOT NULL AND ColName28 IS NOT NULL THEN Col28 ELSE 0 END + " & _
                                "CASE WHEN Col29 IS NOT NULL AND ColName29 IS NOT NULL THEN Col29 ELSE 0 END + " & _
                                "CASE WHEN Col30 IS NOT NULL AND ColName30 IS NOT NULL THEN Col30 ELSE 0 END AS TotalBill " & _
                                "FROM  dbo.tblStudentBill INNER JOIN dbo.Student ON dbo.tblStudentBill.StudentID = dbo.Student.student_ID INNER JOIN dbo.class ON dbo.Student.class = dbo.class.classID " & _
                                "WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(PreviousTerm) & " AND AcademicYear=" & DBText(CurrentPreviousAcademicYear)

            ' The parameters are untyped, so DBText receives them as Object. The term and year
            ' compared here come from the caller, not from the combo boxes.
            rs = CreateReader(str)
            Dim PreviousTermTotalBill As Decimal
            ' With no matching row PreviousTermTotalBill stays 0, and with several rows the last
            ' one wins.
            Do While rs.Read
                PreviousTermTotalBill = DBGetDecimal(rs("TotalBill"))
            Loop

            rs.Close()
            rs = Nothing

            Return PreviousTermTotalBill

        Catch ex As Exception
            ' The reader is null if CreateReader itself failed, so it is closed only when it was
            ' opened.
            If Not rs Is Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Function

    ''' <summary>
    ''' Shows the current term's slot total, using the same 30-slot sum as GetPreviousTermTotalBill
    ''' but filtered by cboTerm and cboAcademicYear. The result goes into the form-level TotalDebit
    ''' and both fee labels.
    ''' </summary>
    Private Sub GetTotalBill()

        ' The labels are reset first, so a student with no bill row shows 0.00 rather than the
        ' previous student's figure. TotalDebit, however, is not reset here.
        lblSchoolFeeCedis.Text = "0.00"
        lblSchFeesDebitCedis.Text = "0.00"

        Dim rs As SqlClient.SqlDataReader = Nothing

        Try
            'Get Bill Structure for the Current Term

            Dim str As String = "SELECT " & _
                                "CASE WHEN Col1 IS NOT NULL AND ColName1 IS NOT NULL THEN Col1 ELSE 0 END + " & _
                                "CASE WHEN Col2 IS NOT NULL AND ColName2 IS NOT NULL THEN Col2 ELSE 0 END + " & _
                                "CASE WHEN Col3 IS NOT NULL AND ColName3 IS NOT NULL THEN Col3 ELSE 0 END + " & _
                                "CASE WHEN Col4 IS NOT NULL AND ColName4 IS NOT NULL THEN Col4 ELSE 0 END + " & _
                                "CASE WHEN Col5 IS NOT NULL AND ColName5 IS NOT NULL THEN Col5 ELSE 0 END + " & _
                                "CASE WHEN Col6 IS NOT NULL AND ColName6 IS NOT NULL THEN Col6 ELSE 0 END + " & _
                                "CASE WHEN Col7 IS NOT NULL AND ColName7 IS NOT NULL THEN Col7 ELSE 0 END + " & _
                                "CASE WHEN Col8 IS NOT NULL AND ColName8 IS NOT NULL THEN Col8 ELSE 0 END + " & _
                                "CASE WHEN Col9 IS NOT NULL AND ColName9 IS NOT NULL THEN Col9 ELSE 0 END + " & _
                                "CASE WHEN Col10 IS NOT NULL AND ColName10 IS NOT NULL THEN Col10 ELSE 0 END + " & _
                                "CASE WHEN Col11 IS NOT NULL AND ColName11 IS NOT NULL THEN Col11 ELSE 0 END + " & _
                                "CASE WHEN Col12 IS NOT NULL AND ColName12 IS NOT NULL THEN Col12 ELSE 0 END + " & _
                                "CASE WHEN Col13 IS NOT NULL AND ColName13 IS NOT NULL THEN Col13 ELSE 0 END + " & _
                                "CASE WHEN Col14 IS NOT NULL AND ColName14 IS NOT NULL THEN Col14 ELSE 0 END + " & _
                                "CASE WHEN Col15 IS NOT NULL AND ColName15 IS NOT NULL THEN Col15 ELSE 0 END + " & _
                                "CASE WHEN Col16 IS NOT NULL AND ColName16 IS NOT NULL THEN Col16 ELSE 0 END + " & _
                                "CASE WHEN Col17 IS NOT NULL AND ColName17 IS NOT NULL THEN Col17 ELSE 0 END + " & _
                                "CASE WHEN Col18 IS NOT NULL AND ColName18 IS NOT NULL THEN Col18 ELSE 0 END + " & _
                                "CASE WHEN Col19 IS NOT NULL AND ColName19 IS NOT NULL THEN Col19 ELSE 0 END + " & _
                                "CASE WHEN Col20 IS NOT NULL AND ColName20 IS NOT NULL THEN Col20 ELSE 0 END + " & _
                                "CASE WHEN Col21 IS NOT NULL AND ColName21 IS NOT NULL THEN Col21 ELSE 0 END + " & _
                                "CASE WHEN Col22 IS NOT NULL AND ColName22 IS NOT NULL THEN Col22 ELSE 0 END + " & _
                                "CASE WHEN Col23 IS NOT NULL AND ColName23 IS NOT NULL THEN Col23 ELSE 0 END + " & _
                                "CASE WHEN Col24 IS NOT NULL AND ColName24 IS NOT NULL THEN Col24 ELSE 0 END + " & _
                                "CASE WHEN Col25 IS NOT NULL AND ColName25 IS NOT NULL THEN Col25 ELSE 0 END + " & _
                                "CASE WHEN Col26 IS NOT NULL AND ColName26 IS NOT NULL THEN Col26 ELSE 0 END + " & _
                                "CASE WHEN Col27 IS NOT NULL AND ColName27 IS NOT NULL THEN Col27 ELSE 0 END + " & _
                                "CASE WHEN Col28 IS NOT NULL AND ColName28 IS NOT NULL THEN Col28 ELSE 0 END + " & _
                                "CASE WHEN Col29 IS NOT NULL AND ColName29 IS NOT NULL THEN Col29 ELSE 0 END + " & _
                                "CASE WHEN Col30 IS NOT NULL AND ColName30 IS NOT NULL THEN Col30 ELSE 0 END AS TotalBill " & _
                                "FROM  dbo.tblStudentBill INNER JOIN dbo.Student ON dbo.tblStudentBill.StudentID = dbo.Student.student_ID INNER JOIN dbo.class ON dbo.Student.class = dbo.class.classID " & _
                                "WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)

            rs = CreateReader(str)

            Do While rs.Read

                ' Each row read overwrites TotalDebit and both labels, so only the last row
                ' remains.
                TotalDebit = DBGetDecimal(rs("TotalBill"))

                lblSchoolFeeCedis.Text = CStr(TotalDebit)
                lblSchFeesDebitCedis.Text = CStr(TotalDebit)

            Loop

            rs.Close()
            rs = Nothing

        Catch ex As Exception
            If Not rs Is Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Sub

    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The term group becomes usable only once a year is chosen, since every bill query filters
        ' on both term and year.
        grbTerm.Enabled = True

    End Sub


    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click

        ' The report viewer is opened only after the grid has been staged successfully into
        ' PrintStudentBill. On failure the error has already been logged.
        If Not SaveFormDataForPrint() Then Exit Sub

        ' The Tag tells the shared viewer which report to render.
        ReportBuiltinViewer.Tag = "StudentBillReport"

        ReportBuiltinViewer.Show()

    End Sub

    ''' <summary>
    ''' Copies the grid into PrintStudentBill for the report, in one transaction. The table is
    ''' cleared completely first, so it holds only this bill's rows. Each grid row with a fee name
    ''' becomes one row carrying that fee plus the header values (name, class, term, totals,
    ''' arrears, credit), repeated on every row. Returns False after a rollback.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean

        Try

            Me.Cursor = Cursors.WaitCursor

            TransactionBegin()

            ExecuteSQLReturn("DELETE FROM PrintStudentBill")

            Dim lStrLastSql As String

            For i = 0 To dgvFees.Rows.Count - 1

                ' Rows whose fee-name cell is Nothing, such as the grid's new-row placeholder, are
                ' skipped.
                If dgvFees.Rows(i).Cells("colFeename").Value <> Nothing Then

                    ' IIf evaluates both arguments, so a Nothing currency or amount cell throws
                    ' here. The catch then rolls back the whole staging.
                    Dim Details As String = IIf(dgvFees.Rows(i).Cells("colFeename").Value.ToString = String.Empty, "", dgvFees.Rows(i).Cells("colFeeName").Value.ToString)

                    Dim CurrencyS As String = IIf(dgvFees.Rows(i).Cells("colCurrency").Value.ToString = String.Empty, "", dgvFees.Rows(i).Cells("colCurrency").Value.ToString)

                    ' An empty amount becomes 0. Text that cannot be converted to Decimal throws
                    ' and rolls everything back.
                    Dim Amount As Decimal = IIf(dgvFees.Rows(i).Cells("colAmount").Value.ToString = String.Empty, 0, dgvFees.Rows(i).Cells("colAmount").Value.ToString)

                    lStrLastSql = "INSERT INTO PrintStudentBill (StudentName,StudentID,StudentClass,Term,AcademicYear,Amount,TotalAmtDue,Details,FeeCurrency,Arrear,Credit,Programme) VALUES (" & _
                                                                     DBText(lblStudentName.Text) & "," & _
                                                                     DBText(lblStudentID.Text) & "," & _
                                                                     DBText(lblClass.Text) & "," & _
                                                                     DBText(cboTerm.Text) & "," & _
                                                                     DBText(cboAcademicYear.Text) & "," & _
                                                                     DBNum(CStr(Amount)) & "," & _
                                                                     DBNum(lblTotalAmtDue.Text) & "," & _
                                                                     DBText(Details) & "," & _
                                                                     DBText(CurrencyS) & "," & _
                                                                     DBNum(lblArrears.Text) & "," & _
                                                                     DBNum(lblTotalCredit.Text) & "," & _
                                                                     DBText(lblProgramme.Text) & ")"

                    ExecuteSQLReturn(lStrLastSql)

                End If

            Next

            Me.Cursor = Cursors.Default

            ' The DELETE and all INSERTs commit together, so the report never sees a half-filled
            ' table.
            TransactionCommit()

            Return True

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Grid action columns: index 6 deletes a fee, 7 adds one, 8 edits one.
    ''' Columns(e.ColumnIndex).Index equals e.ColumnIndex, so the tests compare the clicked column's
    ''' position directly.
    ''' </summary>
    Private Sub dgvFees_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFees.CellContentClick

        Try

            If Me.dgvFees.Columns(e.ColumnIndex).Index = 6 Then
                ' The prompt names the fee from cell 0. DefaultButton2 makes No the default, so
                ' pressing Enter cancels.
                Dim result As Integer = MsgBox("You have selected to delete Fee. " & dgvFees.CurrentRow.Cells(0).Value & " To continue click Yes otherwise click No. Note: This action is irreversible !!!.", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "ElneTec")
                If result = vbYes Then
                    ' The fee's amount (cell 2) is parked in lblNewValue because DeleteFee
                    ' subtracts that label's value from feedue. Cells 3 and 4 hold the
                    ' tblStudentBill column names of the fee's name and amount slots.
                    lblNewValue.Text = CDec(dgvFees.CurrentRow.Cells(2).Value)
                    ' The slot is cleared and the balance reduced before the refresh calls, so the
                    ' grid and totals reread the updated data.
                    DeleteFee(dgvFees.CurrentRow.Cells(3).Value, dgvFees.CurrentRow.Cells(4).Value)
                    WhatToPay()
                    GetTotalBill()
                    DebitCredit()
                End If
            End If

            If Me.dgvFees.Columns(e.ColumnIndex).Index = 7 Then

                ' The Tag tells the shared dialog whether it is adding or editing.
                frmAddToStudentBill.Tag = "Add"
                ' The dialog closes without a DialogResult either way; only a save sets lblNewValue.
                lblNewValue.Text = ""
                Call frmAddToStudentBill.ShowDialog()
                If lblNewValue.Text = "" Then Exit Sub
                WhatToPay()
                GetTotalBill()
                DebitCredit()

                ' The display is refreshed before feedue changes. AddToBill reads lblNewValue and
                ' the dialog's cboScholarship selection.
                AddToBill()

            End If

            If Me.dgvFees.Columns(e.ColumnIndex).Index = 8 Then
                ' Same flow as adding, except that UpdateBill applies the difference between
                ' lblOriginValue and lblNewValue instead of the full amount.
                frmAddToStudentBill.Tag = "Edit"
                lblNewValue.Text = ""
                Call frmAddToStudentBill.ShowDialog()
                If lblNewValue.Text = "" Then Exit Sub
                WhatToPay()
                GetTotalBill()
                DebitCredit()
                UpdateBill()
            End If

        Catch ex As Exception
            ' Failures here are logged and emailed only. The user sees no message unless one of
            ' the called methods shows its own.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Sub

    ''' <summary>
    ''' Clears one fee slot and lowers the balance by the amount in lblNewValue, both in one
    ''' transaction: feedue 900 with a 150 fee gives 750. colName and colNo are column names, not
    ''' values, so each is wrapped in brackets with any "]" doubled to keep the identifier intact.
    ''' </summary>
    Private Sub DeleteFee(ByVal colName As String, ByVal colNo As String)

        Dim str As String
        Dim CUrrentBill, NewValue, Difference As Decimal
        Dim rs As SqlClient.SqlDataReader = Nothing

        Try

            TransactionBegin()

            ' Only the slot for the current student, term and year is touched. Other terms keep
            ' their copy of the column.
            str = "UPDATE tblStudentBill SET [" & Replace(colName, "]", "]]") & "]=" & DBText("") & ", [" & Replace(colNo, "]", "]]") & "]=" & DBNum("") & " WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            ExecuteSQL(str)

            str = "SELECT feedue FROM Totalbill WHERE studentid=" & DBText(lblStudentID.Text)

            rs = CreateReader(str)

            Do While rs.Read
                CUrrentBill = DBGetDecimal(rs("feedue"))
            Loop

            rs.Close()
            rs = Nothing

            ' Val takes the leading number of the label, so an empty label subtracts nothing.
            Difference = CDec(Val(lblNewValue.Text))

            NewValue = CUrrentBill - Difference

            str = "UPDATE Totalbill SET feedue =" & DBNum(CStr(NewValue)) & " where studentid=" & DBText(lblStudentID.Text)
            ExecuteSQL(str)

            TransactionCommit()

        Catch ex As Exception
            ' The rollback undoes the slot clearing too, so a failure leaves both the slot and
            ' feedue unchanged.
            TransactionRollback()
            If Not rs Is Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message() & vbNewLine & ex.StackTrace() & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Sub

    Private Sub tsbStudentLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStudentLedger.Click

        ' The Tag lets the ledger form know it was opened from the bill. Show is non-modal, so
        ' both forms stay usable.
        frmStudentGeneralLedger.Tag = "FromBill"

        frmStudentGeneralLedger.Show()


    End Sub

    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged


        ' The class group and student list are usable only while a term is selected. Clearing the
        ' term disables them again.
        If Me.cboTerm.SelectedIndex <> -1 Then
            grbClass.Enabled = True
            lsbStudent.Enabled = True
        Else
            grbClass.Enabled = False
            lsbStudent.Enabled = False
        End If

        ' Without a selected student there is nothing to reload, so only the enabled state
        ' changes.
        If lsbStudent.SelectedItems.Count > 0 Then
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
            lblArrearLabel.Text = ""
            lblFeeLabel.Text = ""
            lblCreditLabel.Text = ""
            lblScholarshipLabel.Text = ""
            ' Arrears and credit belong to the previous term, read from the form-level
            ' PreviousTerm and CPAcademicYear after the refresh calls above. Fee and scholarship
            ' belong to the chosen term.
            lblArrearLabel.Text = PreviousTerm & " - " & CPAcademicYear
            lblFeeLabel.Text = cboTerm.Text & " - " & cboAcademicYear.Text
            lblCreditLabel.Text = PreviousTerm & " - " & CPAcademicYear
            lblScholarshipLabel.Text = cboTerm.Text & " - " & cboAcademicYear.Text

        End If

    End Sub


    ''' <summary>
    ''' The handler leaves e.Effect unchanged, so a drag over the print button is not accepted as a
    ''' drop.
    ''' </summary>
    Private Sub tsbPrint_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tsbPrint.DragEnter

    End Sub

End Class
