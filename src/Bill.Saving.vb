Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Bill
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the fee grid into one tblStudentBill row for the student, term and academic year
    ''' shown on the form, updating that row when GetFeeCount returns True and inserting it
    ''' otherwise. Returns True after commit and False after rollback, so callers can tell whether
    ''' the bill was stored. Grid row index n always feeds column pair n+1 (ColName/Col), so the
    ''' table keeps the grid's order: moving a fee to another grid row moves it to another column
    ''' pair.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        ' Holds either the UPDATE or the INSERT statement, chosen by the GetFeeCount branch below.
        Dim SQL As String
        ' Fee names for the 30 column pairs. They are declared As Object so each cell value passes
        ' through to DBText as it is. A pair whose grid row is skipped stays Nothing.
        Dim ColName1, ColName2, ColName3, ColName4, ColName5, ColName6, ColName7, ColName8, ColName9, ColName10 As Object
        Dim ColName11, ColName12, ColName13, ColName14, ColName15, ColName16, ColName17, ColName18, ColName19, ColName20 As Object
        Dim ColName21, ColName22, ColName23, ColName24, ColName25, ColName26, ColName27, ColName28, ColName29, ColName30 As Object

        ' Fee amounts matching ColName1 to ColName30 by number. Each is handed to DBNum as it is,
        ' or as Nothing when its row is skipped.
        Dim Col1, Col2, Col3, Col4, Col5, Col6, Col7, Col8, Col9, Col10 As Object
        Dim Col11, Col12, Col13, Col14, Col15, Col16, Col17, Col18, Col19, Col20 As Object
        Dim Col21, Col22, Col23, Col24, Col25, Col26, Col27, Col28, Col29, Col30 As Object

        ' Every step from the first grid read to the commit sits inside this Try. A failure
        ' anywhere, even while reading cells, ends in the rollback and a False result.
        Try
            ' Set before the work starts. Both exit paths reset it to Default before they return.
            Me.Cursor = Cursors.WaitCursor
            ' Opened before any grid cell is read, so the TransactionRollback in the catch block
            ' always has a matching begin, whichever step throws.
            Call General.TransactionBegin()

            'Gather Data

            If dgvFees.Rows(0).Cells("ColFeeName").Value <> Nothing Then
                ' Each of the 30 blocks reads a fixed row index, so the grid must hold at least 30
                ' rows, counting the new-row placeholder. With fewer rows, Rows(n) throws and the
                ' save ends in the rollback. A row is taken only when its fee name is not empty
                ' and its ColID equals 1.
                If dgvFees.Rows(0).Cells("ColID").Value = 1 Then
                    ' With Option Compare Text, the "<> Nothing" test above counts an empty string
                    ' the same as Nothing, so a row with a blank fee name never fills ColName1.
                    ColName1 = dgvFees.Rows(0).Cells("ColFeeName").Value
                    ' The amount is taken only for rows that passed both tests. This keeps the
                    ' name and the amount of a pair together: both are filled or both stay
                    ' Nothing.
                    Col1 = dgvFees.Rows(0).Cells("colAmount").Value
                End If
            End If
            ' Same test for grid row 1, which feeds pair 2.
            If dgvFees.Rows(1).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(1).Cells("ColID").Value = 1 Then
                    ColName2 = dgvFees.Rows(1).Cells("ColFeeName").Value
                    Col2 = dgvFees.Rows(1).Cells("colAmount").Value
                End If
            End If
            ' Example: if grid row 2 has ColID 1, fee name "Tuition" and amount 500, then ColName3
            ' becomes "Tuition" and Col3 becomes 500. Rows 0 and 1 do not move it to another pair,
            ' even when they are skipped.
            If dgvFees.Rows(2).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(2).Cells("ColID").Value = 1 Then
                    ColName3 = dgvFees.Rows(2).Cells("ColFeeName").Value
                    Col3 = dgvFees.Rows(2).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(3).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(3).Cells("ColID").Value = 1 Then
                    ColName4 = dgvFees.Rows(3).Cells("ColFeeName").Value
                    Col4 = dgvFees.Rows(3).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(4).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(4).Cells("ColID").Value = 1 Then
                    ColName5 = dgvFees.Rows(4).Cells("ColFeeName").Value
                    Col5 = dgvFees.Rows(4).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(5).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(5).Cells("ColID").Value = 1 Then
                    ColName6 = dgvFees.Rows(5).Cells("ColFeeName").Value
                    Col6 = dgvFees.Rows(5).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(6).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(6).Cells("ColID").Value = 1 Then
                    ColName7 = dgvFees.Rows(6).Cells("ColFeeName").Value
                    Col7 = dgvFees.Rows(6).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(7).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(7).Cells("ColID").Value = 1 Then
                    ColName8 = dgvFees.Rows(7).Cells("ColFeeName").Value
                    Col8 = dgvFees.Rows(7).Cells("colAmount").Value
                End If
            End If
            ' Rows 8 onward follow the same pattern, each index n filling ColName(n+1) and
            ' Col(n+1).
            If dgvFees.Rows(8).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(8).Cells("ColID").Value = 1 Then
                    ColName9 = dgvFees.Rows(8).Cells("ColFeeName").Value
                    Col9 = dgvFees.Rows(8).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(9).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(9).Cells("ColID").Value = 1 Then
                    ColName10 = dgvFees.Rows(9).Cells("ColFeeName").Value
                    Col10 = dgvFees.Rows(9).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(10).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(10).Cells("ColID").Value = 1 Then
                    ColName11 = dgvFees.Rows(10).Cells("ColFeeName").Value
                    Col11 = dgvFees.Rows(10).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(11).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(11).Cells("ColID").Value = 1 Then
                    ColName12 = dgvFees.Rows(11).Cells("ColFeeName").Value
                    Col12 = dgvFees.Rows(11).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(12).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(12).Cells("ColID").Value = 1 Then
                    ColName13 = dgvFees.Rows(12).Cells("ColFeeName").Value
                    Col13 = dgvFees.Rows(12).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(13).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(13).Cells("ColID").Value = 1 Then
                    ColName14 = dgvFees.Rows(13).Cells("ColFeeName").Value
                    Col14 = dgvFees.Rows(13).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(14).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(14).Cells("ColID").Value = 1 Then
                    ColName15 = dgvFees.Rows(14).Cells("ColFeeName").Value
                    Col15 = dgvFees.Rows(14).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(15).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(15).Cells("ColID").Value = 1 Then
                    ColName16 = dgvFees.Rows(15).Cells("ColFeeName").Value
                    Col16 = dgvFees.Rows(15).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(16).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(16).Cells("ColID").Value = 1 Then
                    ColName17 = dgvFees.Rows(16).Cells("ColFeeName").Value
                    Col17 = dgvFees.Rows(16).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(17).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(17).Cells("ColID").Value = 1 Then
                    ColName18 = dgvFees.Rows(17).Cells("ColFeeName").Value
                    Col18 = dgvFees.Rows(17).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(18).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(18).Cells("ColID").Value = 1 Then
                    ColName19 = dgvFees.Rows(18).Cells("ColFeeName").Value
                    Col19 = dgvFees.Rows(18).Cells("colAmount").Value
                End If
            End If
            ' The last row read is index 29, which fills pair 30. Grid rows past index 29 are
            ' never saved.
            If dgvFees.Rows(19).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(19).Cells("ColID").Value = 1 Then
                    ColName20 = dgvFees.Rows(19).Cells("ColFeeName").Value
                    Col20 = dgvFees.Rows(19).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(20).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(20).Cells("ColID").Value = 1 Then
                    ColName21 = dgvFees.Rows(20).Cells("ColFeeName").Value
                    Col21 = dgvFees.Rows(20).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(21).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(21).Cells("ColID").Value = 1 Then
                    ColName22 = dgvFees.Rows(21).Cells("ColFeeName").Value
                    Col22 = dgvFees.Rows(21).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(22).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(22).Cells("ColID").Value = 1 Then
                    ColName23 = dgvFees.Rows(22).Cells("ColFeeName").Value
                    Col23 = dgvFees.Rows(22).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(23).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(23).Cells("ColID").Value = 1 Then
                    ColName24 = dgvFees.Rows(23).Cells("ColFeeName").Value
                    Col24 = dgvFees.Rows(23).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(24).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(24).Cells("ColID").Value = 1 Then
                    ColName25 = dgvFees.Rows(24).Cells("ColFeeName").Value
                    Col25 = dgvFees.Rows(24).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(25).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(25).Cells("ColID").Value = 1 Then
                    ColName26 = dgvFees.Rows(25).Cells("ColFeeName").Value
                    Col26 = dgvFees.Rows(25).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(26).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(26).Cells("ColID").Value = 1 Then
                    ColName27 = dgvFees.Rows(26).Cells("ColFeeName").Value
                    Col27 = dgvFees.Rows(26).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(27).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(27).Cells("ColID").Value = 1 Then
                    ColName28 = dgvFees.Rows(27).Cells("ColFeeName").Value
                    Col28 = dgvFees.Rows(27).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(28).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(28).Cells("ColID").Value = 1 Then
                    ColName29 = dgvFees.Rows(28).Cells("ColFeeName").Value
                    Col29 = dgvFees.Rows(28).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(29).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(29).Cells("ColID").Value = 1 Then
                    ColName30 = dgvFees.Rows(29).Cells("ColFeeName").Value
                    Col30 = dgvFees.Rows(29).Cells("colAmount").Value
                End If
            End If

            ' GetFeeCount decides between changing an existing bill row and creating a new one for
            ' the form's current student, term and year.
            If GetFeeCount() = True Then
                ' All 30 pairs are written, not only the ones filled above. A pair whose grid row
                ' was skipped this time gets whatever DBText and DBNum make of Nothing, so it
                ' replaces the fee that pair held before. The WHERE clause takes its key from
                ' lblStudentID and the cboTerm and cboAcademicYear text, so those controls must
                ' still show the bill being edited when this runs.
                SQL = "UPDATE tblStudentBill SET ColName1 =" & DBText(ColName1) & ", Col1 =" & DBNum(Col1) & ", ColName2 =" & DBText(ColName2) & ", Col2 =" & DBNum(Col2) & ", ColName3 =" & DBText(ColName3) & ", Col3 =" & DBNum(Col3) &
                    ", ColName4 =" & DBText(ColName4) & ", Col4 =" & DBNum(Col4) & ", ColName5 =" & DBText(ColName5) & ", Col5 =" & DBNum(Col5) & ", ColName6 =" & DBText(ColName6) & ", Col6 =" & DBNum(Col6) &
                     ", ColName7 =" & DBText(ColName7) & ", Col7 = " & DBNum(Col7) & ", ColName8 =" & DBText(ColName8) & ", Col8 =" & DBNum(Col8) & ", ColName9 =" & DBText(ColName9) & ", Col9 =" & DBNum(Col9) &
                      ", ColName10 =" & DBText(ColName10) & ", Col10 =" & DBNum(Col10) & ", ColName11 =" & DBText(ColName11) & ", Col11 =" & DBNum(Col11) & ", ColName12 =" & DBText(ColName12) & ", Col12 =" & DBNum(Col12) &
                      ", ColName13 =" & DBText(ColName13) & ", Col13 =" & DBNum(Col13) & ", ColName14 =" & DBText(ColName14) & ", Col14 =" & DBNum(Col14) & ", ColName15 =" & DBText(ColName15) & ", Col15 =" & DBNum(Col15) &
                       ", ColName16 =" & DBText(ColName16) & ", Col16 =" & DBNum(Col16) & ", ColName17 =" & DBText(ColName17) & ", Col17 =" & DBNum(Col17) & ", ColName18 =" & DBText(ColName18) & ", Col18 =" & DBNum(Col18) &
                        ", ColName19 =" & DBText(ColName19) & ", Col19 =" & DBNum(Col19) & ", ColName20 =" & DBText(ColName20) & ", Col20 =" & DBNum(Col20) & ", ColName21 =" & DBText(ColName21) & ", Col21 =" & DBNum(Col21) &
                         ", ColName22 =" & DBText(ColName22) & ", Col22 =" & DBNum(Col22) & ", ColName23 =" & DBText(ColName23) & ", Col23 =" & DBNum(Col23) & ", ColName24 =" & DBText(ColName24) & ", Col24 =" & DBNum(Col24) &
                           ", ColName25 =" & DBText(ColName25) & ", Col25 =" & DBNum(Col25) & ", ColName26 =" & DBText(ColName26) & ", Col26 =" & DBNum(Col26) & ", ColName27 =" & DBText(ColName27) & ", Col27 =" & DBNum(Col27) &
                             ", ColName28 =" & DBText(ColName28) & ", Col28 =" & DBNum(Col28) & ", ColName29 =" & DBText(ColName29) & ", Col29 =" & DBNum(Col29) & ", ColName30 =" & DBText(ColName30) & ", Col30 =" & DBNum(Col30) &
                               " WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)

                ' Runs after the transaction was opened above. A failure here goes to the catch
                ' block, and the commit below is skipped.
                Call General.ExecuteSQL(SQL)
            Else
                ' The column list begins with the three key columns and then the 30 name/amount
                ' pairs in order. The VALUES list below must keep exactly that order, because
                ' values are matched to columns by position only.
                SQL = "INSERT INTO tblStudentBill " &
                        "(StudentID,Term,AcademicYear," &
                        "ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5,ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10," &
                        "ColName11,Col11,ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15,ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20," &
                        "ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25,ColName26,Col26,ColName27,Col27,ColName28,Col28,ColName29,Col29,ColName30,Col30" &
                        ") " &
                        "VALUES (" & DBText(lblStudentID.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," &
                        DBText(ColName1) & "," & DBNum(Col1) & "," & DBText(ColName2) & "," & DBNum(Col2) & "," & DBText(ColName3) & "," & DBNum(Col3) & "," & DBText(ColName4) & "," & DBNum(Col4) & "," &
                        DBText(ColName5) & "," & DBNum(Col5) & "," & DBText(ColName6) & "," & DBNum(Col6) & "," & DBText(ColName7) & "," & DBNum(Col7) & "," & DBText(ColName8) & "," & DBNum(Col8) & "," &
                        DBText(ColName9) & "," & DBNum(Col9) & "," & DBText(ColName10) & "," & DBNum(Col10) & "," &
                        DBText(ColName11) & "," & DBNum(Col11) & "," & DBText(ColName12) & "," & DBNum(Col12) & "," & DBText(ColName13) & "," & DBNum(Col13) & "," & DBText(ColName14) & "," & DBNum(Col14) & "," &
                        DBText(ColName15) & "," & DBNum(Col15) & "," & DBText(ColName16) & "," & DBNum(Col16) & "," & DBText(ColName17) & "," & DBNum(Col17) & "," & DBText(ColName18) & "," & DBNum(Col18) & "," &
                        DBText(ColName19) & "," & DBNum(Col19) & "," & DBText(ColName20) & "," & DBNum(Col20) & "," &
                        DBText(ColName21) & "," & DBNum(Col21) & "," & DBText(ColName22) & "," & DBNum(Col22) & "," & DBText(ColName23) & "," & DBNum(Col23) & "," & DBText(ColName24) & "," & DBNum(Col24) & "," &
                        DBText(ColName25) & "," & DBNum(Col25) & "," & DBText(ColName26) & "," & DBNum(Col26) & "," & DBText(ColName27) & "," & DBNum(Col27) & "," & DBText(ColName28) & "," & DBNum(Col28) & "," &
                        DBText(ColName29) & "," & DBNum(Col29) & "," & DBText(ColName30) & "," & DBNum(Col30) &
                        ")"

                ' The insert uses the same key values that the UPDATE branch would use in its
                ' WHERE clause. A later save with the same student, term and year, once
                ' GetFeeCount returns True, will therefore find this row.
                Call General.ExecuteSQL(SQL)
            End If

            ' Reset before the commit, so the wait cursor is gone by the time control returns to
            ' the caller.
            Me.Cursor = Cursors.Default
            ' The commit is reached only after the chosen statement ran without an exception.
            Call General.TransactionCommit()
            ' Tells the caller the bill is stored.
            Return True
        Catch ex As Exception
            ' Reset first, so the cursor is normal while the message box below is shown.
            Me.Cursor = Cursors.Default
            ' Undoes the work begun after TransactionBegin. This is what makes the message below
            ' accurate whichever step failed.
            Call General.TransactionRollback()
            ' The user is told before the error is logged and emailed. Those later steps run only
            ' after the message box is closed.
            MsgBox("An error occurred when saving Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            ' Writes the exception message and stack trace to the error log with the label
            ' "Error".
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Builds the same text as the log entry (message, stack trace and "Error", one per
            ' line) for the email.
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            ' Sends the error text through General.SendEmail after the rollback, so the email
            ' reports a save that left nothing stored.
            Call General.SendEmail(msg)
            ' Tells the caller nothing was saved.
            Return False
        End Try
    End Function

End Class
