' Handles the fee grid on the monthly fee receipt form. GetIcons adds frozen delete, add and edit
' image columns. The cell handlers check that amounts are numeric and refresh each row's balance
' and the running total. The term check boxes set PaymentTerm, and FindFeePaid queries
' tblMonthlyFeeReceived for an existing receipt. Printing first copies every grid row into
' tblPrintMonthlyBilPreview and opens the report viewer only if that copy succeeds. Exceptions are
' written to the error log and sent by SendEmail.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmReceiveMonthlyFees
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the three image columns in the order delete, add, edit. The hard-coded indices 4 and 6
    ''' used by the handlers below count every grid column, including these, so their position
    ''' matters.
    ''' </summary>
    Private Sub GetIcons()
        'Get Image Columns
        '========================================================================================================
        Try
            Dim img0 As New DataGridViewImageColumn()
            img0.ImageLayout = DataGridViewImageCellLayout.Normal
            img0.Image = My.Resources.delete_on
            ' DefaultImageCell makes the new row show the add icon rather than the grid's default
            ' new-row image.
            img0.CellTemplate = New DefaultImageCell()
            dgvFee.Columns.Add(img0)

            img0.Width = 26
            img0.Frozen = True
            ' Only administrators see the delete column. For everyone else it stays in the grid
            ' but is hidden.
            If LoggedInGroupID <> enGroupID.Group_Administrator Then
                img0.Visible = False
            End If


            'Add
            '========================================================================================================
            Dim img1 As New DataGridViewImageColumn()
            img1.ImageLayout = DataGridViewImageCellLayout.Normal
            img1.Image = My.Resources.add
            img1.CellTemplate = New DefaultImageCell()
            dgvFee.Columns.Add(img1)

            img1.Width = 26
            img1.Frozen = True


            'Edit
            Dim img2 As New DataGridViewImageColumn()
            img2.ImageLayout = DataGridViewImageCellLayout.Normal
            img2.Image = My.Resources.edit
            img2.CellTemplate = New DefaultImageCell()
            dgvFee.Columns.Add(img2)
            img2.Width = 26
            img2.Frozen = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
        End Try
    End Sub

   

    ''' <summary>
    ''' Uses CurrentCell rather than e.ColumnIndex, so the check depends on focus still being on the
    ''' edited cell when editing ends.
    ''' </summary>
    Private Sub dgvFee_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFee.CellEndEdit
        If dgvFee.CurrentCell.ColumnIndex = 6 Then
            'Don't calculate Total paid
            If dgvFee.Rows(dgvFee.CurrentRow.Index).Cells.Item("colFeeName").Value Is Nothing Then
                Exit Sub
            End If
            CalculateBalance()
        End If
    End Sub

    ''' <summary>
    ''' Shares the CellValidating event with dgvFee_CellValidating below, so both run on each
    ''' validation: this one checks column 4 and the other checks column 6.
    ''' </summary>
    Private Sub dgvFees_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvFee.CellValidating
        'Don't validate empty rows
        If dgvFee.Rows(dgvFee.CurrentRow.Index).Cells.Item("colFeeName").Value Is Nothing Then
            Exit Sub
        End If

        If dgvFee.CurrentCell.ColumnIndex = 4 Then
            If dgvFee.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            'Validate mtb Fee value
            If e.FormattedValue.ToString <> String.Empty Then
                ' Cancelling keeps focus in the cell until the text parses as a number. An empty
                ' value is allowed.
                If Not IsNumeric(e.FormattedValue.ToString) Then
                    e.Cancel = True
                    MsgBox("Enter a valid Amount", vbOKOnly, "ElneTec")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Suppresses exceptions only for formatting and preferred-size errors. Errors in any other
    ''' context keep the grid's default handling.
    ''' </summary>
    Private Sub dgvFee_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvFee.DataError
        If (e.Context = DataGridViewDataErrorContexts.Formatting) Or (e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
            e.ThrowException = False
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds TotalAmtPaid from zero on every call, summing colAmtPaid over each row whose amount
    ''' is non-empty. Rows with an empty amount keep their old balance.
    ''' </summary>
    Private Sub CalculateBalance()
        TotalAmtPaid = 0
        For i As Integer = 0 To dgvFee.Rows.Count - 1
            If dgvFee.Rows(i).Cells.Item("colAmtPaid").Value IsNot Nothing Then
                If dgvFee.Rows(i).Cells.Item("colAmtPaid").Value.ToString <> String.Empty Then
                    TotalAmtPaid += CType(dgvFee.Rows(i).Cells.Item("colAmtPaid").Value, Decimal)
                    ' Balance is Amount minus the sum of this payment and earlier payments. For
                    ' example, Amount 500 with AmtPaid 200 and TotalPaid 100 gives a balance of
                    ' 200.
                    dgvFee.Rows(i).Cells.Item("colBalance").Value = CType(dgvFee.Rows(i).Cells.Item("colAmount").Value, Decimal) - (CType(dgvFee.Rows(i).Cells.Item("colAmtPaid").Value, Decimal) + CType(dgvFee.Rows(i).Cells.Item("colTotalPaid").Value, Decimal))
                End If
            End If
        Next
        rtbAmountPaid.Text = TotalAmtPaid
    End Sub

    ''' <summary>
    ''' Each term box sets PaymentTerm independently, so the box changed last wins. Checking first
    ''' then second gives SECOND TERM, and unchecking any box clears PaymentTerm even if another is
    ''' still checked.
    ''' </summary>
    Private Sub chk2ndTerm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk2ndTerm.CheckedChanged
        If chk2ndTerm.Checked Then
            PaymentTerm = "SECOND TERM"
        Else
            PaymentTerm = ""
        End If
    End Sub

    Private Sub chk3rdTerm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk3rdTerm.CheckedChanged
        If chk3rdTerm.Checked Then
            PaymentTerm = "THIRD TERM"
        Else
            PaymentTerm = ""
        End If
    End Sub

    Private Sub chk1stTerm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk1stTerm.CheckedChanged
        If chk1stTerm.Checked Then
            PaymentTerm = "FIRST TERM"
        Else
            PaymentTerm = ""
        End If
    End Sub



    ''' <summary>
    ''' Returns True when a receipt row matches the term, academic year, bill month and the student
    ''' ID shown in lblStudentID. Only HasRows is read, not the ID.
    ''' </summary>
    Private Function FindFeePaid(ByVal Term As String, ByVal AcademicYear As String, ByVal BillMonth As String) As Boolean
        'Check if record exists
        'Search for Term, Acadeic Year and Student ID
        Dim reader As SqlDataReader = Nothing
        Try
            Dim strsql As String = "SELECT ID FROM tblMonthlyFeeReceived WHERE Term=" & _
                        DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) & " AND StudentID=" & DBText(lblStudentID.Text) & _
                        " AND BillMonth=" & DBText(BillMonth)
            reader = CreateReader(strsql)
            Dim found As Boolean = reader.HasRows
            reader.Close()
            reader = Nothing
            Return found

        Catch e As Exception
            el.WriteToErrorLog(e.Message, e.StackTrace, "Error")
            Dim body As String = e.Message & vbNewLine & e.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            ' A failed query also returns False, so callers cannot tell an error from "not yet
            ' paid".
            Return False
        End Try
      
    End Function
   
    ''' <summary>
    ''' FeeArray must be two-dimensional, and any row that matches must have an element at index 2
    ''' of the second dimension.
    ''' </summary>
    Public Function FindValueInArray(ByVal FeeID As Integer) As Decimal
        For i As Integer = 0 To FeeArray.GetUpperBound(0)
            For j As Integer = 0 To FeeArray.GetUpperBound(1)
                ' Any numeric cell other than the column 2 amount that equals FeeID counts as a
                ' match. The value from column 2 of that row is returned, a later match overwrites
                ' an earlier one, and 0 is returned when nothing matches.
                If j <> 2 AndAlso IsNumeric(FeeArray(i, j)) Then
                    If FeeArray(i, j) = FeeID Then
                        FindValueInArray = FeeArray(i, 2)
                    End If

                End If
            Next
        Next
    End Function

    Private Sub btnPrintFeeSchedule_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintFeeSchedule.Click
        ' The viewer is opened only after the preview table has been filled, so a save failure
        ' stops the print.
        If Not SaveFormData() Then
            Exit Sub
        End If
        ' The Tag is set before Show so the viewer can read the report key when it opens.
        ReportBuiltinViewer.Tag = "PrintFeeSchedule"
        ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the preview table with one row per grid row, using RowCount, so every row the grid
    ''' reports is written. Each cell is converted with CStr and passed through DBText.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            Cursor = Cursors.WaitCursor
            'Clear the tblPrintMonthlyBilPreview table
            TransactionBegin()
            ' The delete and all the inserts run between TransactionBegin and TransactionCommit.
            ' Any exception goes to TransactionRollback and returns False.
            ExecuteSQL("DELETE from tblPrintMonthlyBilPreview")

            For i As Integer = 0 To dgvFee.RowCount - 1
                Dim strsql As String = "INSERT INTO tblPrintMonthlyBilPreview (FeeName,Currency,FeeAmount,AmtPaid,Balance,TotalPaid) VALUES (" & _
                                DBText(CStr(dgvFee.Rows(i).Cells("colFeeName").Value)) & "," & DBText(CStr(dgvFee.Rows(i).Cells("colCurrency").Value)) & "," & _
                                DBText(CStr(dgvFee.Rows(i).Cells("colAmount").Value)) & "," & DBText(CStr(dgvFee.Rows(i).Cells("colAmtPaid").Value)) & "," & _
                                DBText(CStr(dgvFee.Rows(i).Cells("colBalance").Value)) & "," & DBText(CStr(dgvFee.Rows(i).Cells("colTotalPaid").Value)) & ")"
                ExecuteSQLReturn(strsql)
            Next
            TransactionCommit()
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            Cursor = Cursors.Default
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validates colAmtPaid (column 6) the same way column 4 is checked above. Rows without a fee
    ''' name are skipped, matching CalculateBalance's trigger.
    ''' </summary>
    Private Sub dgvFee_CellValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvFee.CellValidating
        'Don't validate empty rows
        If dgvFee.Rows(dgvFee.CurrentRow.Index).Cells.Item("colFeeName").Value Is Nothing Then
            Exit Sub
        End If

        If dgvFee.CurrentCell.ColumnIndex = 6 Then
            If e.FormattedValue.ToString <> String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString) Then
                    e.Cancel = True
                    MsgBox("Enter a valid Amount", vbOKOnly, "ElneTec")
                End If
            End If
        End If
    End Sub
 
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        ''' <summary>
        ''' Overrides the value a DataGridViewImageCell gives the new row, so the uncommitted row
        ''' shows the add icon.
        ''' </summary>
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class
End Class
