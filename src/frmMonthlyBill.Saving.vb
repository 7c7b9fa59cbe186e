' Collects up to thirty fee names and amounts from the dgvFees grid and stores them as one billing
' row in tblStudentBill, keyed by student ID, term and academic year. SaveFormData takes the term
' from three checkboxes and copies each flagged grid row into a numbered name/amount pair. It then
' calls GetFeeCount to choose between an UPDATE and an INSERT. All database work runs between
' TransactionBegin and TransactionCommit, and any exception rolls back, logs, reports through
' SendEmail and returns False. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmMonthlyBill
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True only after the commit succeeds. On any failure it has already shown a message
    ''' and rolled back, so a caller only needs to check the result. Fees are stored by position:
    ''' grid row i fills the ColName/Col pair numbered i + 1. Rows that are not flagged leave their
    ''' pair empty; later fees are not moved up to fill the gap.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim TermCompleted As Boolean
        ' Starts as vbNullString, and that value is used as the Term key in both the WHERE clause
        ' and the INSERT when no term box is checked.
        Dim m_Term As String = vbNullString
        Dim strSQL As String

        ' Each checked box overwrites m_Term, so when several are checked the last one tested
        ' wins. For example, with first and third both checked, m_Term ends as "THIRD TERM".
        If chk1stTerm.Checked = True Then TermCompleted = True : m_Term = "FIRST TERM"
        If chk2ndTerm.Checked = True Then TermCompleted = True : m_Term = "SECOND TERM"
        If chk3rdTerm.Checked = True Then TermCompleted = True : m_Term = "THIRD TERM"


        ' Late-bound Object holders for the thirty name/amount pairs. A pair whose grid row is
        ' skipped keeps Nothing and is still passed to DBText or DBNum when the SQL is built.
        Dim ColFee1, ColFee2, ColFee3, ColFee4, ColFee5, ColFee6, ColFee7, ColFee8, ColFee9, ColFee10,
            ColFee11, ColFee12, ColFee13, ColFee14, ColFee15, ColFee16, ColFee17, ColFee18, ColFee19, ColFee20, ColFee21,
            ColFee22, ColFee23, ColFee24, ColFee25, ColFee26, ColFee27, ColFee28, ColFee29, ColFee30,
            ColAmount1, ColAmount2, ColAmount3, ColAmount4, ColAmount5, ColAmount6, ColAmount7, ColAmount8, ColAmount9, ColAmount10,
            ColAmount11, ColAmount12, ColAmount13, ColAmount14, ColAmount15, ColAmount16, ColAmount17, ColAmount18, ColAmount19, ColAmount20,
            ColAmount21, ColAmount22, ColAmount23, ColAmount24, ColAmount25, ColAmount26, ColAmount27, ColAmount28, ColAmount29, ColAmount30 As Object
        ' The cursor change and the transaction start sit inside the Try. This way a missing grid
        ' row, an odd cell value and an SQL failure all reach the same rollback and reporting
        ' path.
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The transaction opens before the grid is read. From here on, every exit goes through
            ' either the commit or the rollback in the Catch.
            TransactionBegin()

            '   Fees 
            If dgvFees.Rows(0).Cells("ColFeeName").Value <> Nothing Then
                ' A row is copied only when its name cell is set and its ColID cell equals 1. The
                ' late-bound comparison with Nothing treats an empty or unset name as no fee, so
                ' such a row is skipped even if its ColID is 1. Example: row 0 named "Tuition"
                ' with ColID 1 fills ColFee1/ColAmount1; the same row with ColID 0 leaves both as
                ' Nothing.
                If dgvFees.Rows(0).Cells("ColID").Value = 1 Then
                    ColFee1 = dgvFees.Rows(0).Cells("ColFeeName").Value
                    ' The amount is kept as the raw cell object. Turning it into SQL text happens
                    ' only later, in DBNum, when the statement is built.
                    ColAmount1 = dgvFees.Rows(0).Cells("colAmount").Value
                End If
            End If
            ' Same pattern as the block above. Row index and slot number differ by one, so row 1
            ' maps to ColFee2/ColAmount2.
            If dgvFees.Rows(1).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(1).Cells("ColID").Value = 1 Then
                    ColFee2 = dgvFees.Rows(1).Cells("ColFeeName").Value
                    ColAmount2 = dgvFees.Rows(1).Cells("colAmount").Value
                End If
            End If
            ' Each row is checked on its own. A skipped row does not stop later rows from being
            ' read, so flagged fees after a gap still land in their own numbered slots.
            If dgvFees.Rows(2).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(2).Cells("ColID").Value = 1 Then
                    ColFee3 = dgvFees.Rows(2).Cells("ColFeeName").Value
                    ColAmount3 = dgvFees.Rows(2).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(3).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(3).Cells("ColID").Value = 1 Then
                    ColFee4 = dgvFees.Rows(3).Cells("ColFeeName").Value
                    ColAmount4 = dgvFees.Rows(3).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(4).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(4).Cells("ColID").Value = 1 Then
                    ColFee5 = dgvFees.Rows(4).Cells("ColFeeName").Value
                    ColAmount5 = dgvFees.Rows(4).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(5).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(5).Cells("ColID").Value = 1 Then
                    ColFee6 = dgvFees.Rows(5).Cells("ColFeeName").Value
                    ColAmount6 = dgvFees.Rows(5).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(6).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(6).Cells("ColID").Value = 1 Then
                    ColFee7 = dgvFees.Rows(6).Cells("ColFeeName").Value
                    ColAmount7 = dgvFees.Rows(6).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(7).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(7).Cells("ColID").Value = 1 Then
                    ColFee8 = dgvFees.Rows(7).Cells("ColFeeName").Value
                    ColAmount8 = dgvFees.Rows(7).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(8).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(8).Cells("ColID").Value = 1 Then
                    ColFee9 = dgvFees.Rows(8).Cells("ColFeeName").Value
                    ColAmount9 = dgvFees.Rows(8).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(9).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(9).Cells("ColID").Value = 1 Then
                    ColFee10 = dgvFees.Rows(9).Cells("ColFeeName").Value
                    ColAmount10 = dgvFees.Rows(9).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(10).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(10).Cells("ColID").Value = 1 Then
                    ColFee11 = dgvFees.Rows(10).Cells("ColFeeName").Value
                    ColAmount11 = dgvFees.Rows(10).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(11).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(11).Cells("ColID").Value = 1 Then
                    ColFee12 = dgvFees.Rows(11).Cells("ColFeeName").Value
                    ColAmount12 = dgvFees.Rows(11).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(12).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(12).Cells("ColID").Value = 1 Then
                    ColFee13 = dgvFees.Rows(12).Cells("ColFeeName").Value
                    ColAmount13 = dgvFees.Rows(12).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(13).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(13).Cells("ColID").Value = 1 Then
                    ColFee14 = dgvFees.Rows(13).Cells("ColFeeName").Value
                    ColAmount14 = dgvFees.Rows(13).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(14).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(14).Cells("ColID").Value = 1 Then
                    ColFee15 = dgvFees.Rows(14).Cells("ColFeeName").Value
                    ColAmount15 = dgvFees.Rows(14).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(15).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(15).Cells("ColID").Value = 1 Then
                    ColFee16 = dgvFees.Rows(15).Cells("ColFeeName").Value
                    ColAmount16 = dgvFees.Rows(15).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(16).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(16).Cells("ColID").Value = 1 Then
                    ColFee17 = dgvFees.Rows(16).Cells("ColFeeName").Value
                    ColAmount17 = dgvFees.Rows(16).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(17).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(17).Cells("ColID").Value = 1 Then
                    ColFee18 = dgvFees.Rows(17).Cells("ColFeeName").Value
                    ColAmount18 = dgvFees.Rows(17).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(18).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(18).Cells("ColID").Value = 1 Then
                    ColFee19 = dgvFees.Rows(18).Cells("ColFeeName").Value
                    ColAmount19 = dgvFees.Rows(18).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(19).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(19).Cells("ColID").Value = 1 Then
                    ColFee20 = dgvFees.Rows(19).Cells("ColFeeName").Value
                    ColAmount20 = dgvFees.Rows(19).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(20).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(20).Cells("ColID").Value = 1 Then
                    ColFee21 = dgvFees.Rows(20).Cells("ColFeeName").Value
                    ColAmount21 = dgvFees.Rows(20).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(21).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(21).Cells("ColID").Value = 1 Then
                    ColFee22 = dgvFees.Rows(21).Cells("ColFeeName").Value
                    ColAmount22 = dgvFees.Rows(21).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(22).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(22).Cells("ColID").Value = 1 Then
                    ColFee23 = dgvFees.Rows(22).Cells("ColFeeName").Value
                    ColAmount23 = dgvFees.Rows(22).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(23).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(23).Cells("ColID").Value = 1 Then
                    ColFee24 = dgvFees.Rows(23).Cells("ColFeeName").Value
                    ColAmount24 = dgvFees.Rows(23).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(24).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(24).Cells("ColID").Value = 1 Then
                    ColFee25 = dgvFees.Rows(24).Cells("ColFeeName").Value
                    ColAmount25 = dgvFees.Rows(24).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(25).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(25).Cells("ColID").Value = 1 Then
                    ColFee26 = dgvFees.Rows(25).Cells("ColFeeName").Value
                    ColAmount26 = dgvFees.Rows(25).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(26).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(26).Cells("ColID").Value = 1 Then
                    ColFee27 = dgvFees.Rows(26).Cells("ColFeeName").Value
                    ColAmount27 = dgvFees.Rows(26).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(27).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(27).Cells("ColID").Value = 1 Then
                    ColFee28 = dgvFees.Rows(27).Cells("ColFeeName").Value
                    ColAmount28 = dgvFees.Rows(27).Cells("colAmount").Value
                End If
            End If
            If dgvFees.Rows(28).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(28).Cells("ColID").Value = 1 Then
                    ColFee29 = dgvFees.Rows(28).Cells("ColFeeName").Value
                    ColAmount29 = dgvFees.Rows(28).Cells("colAmount").Value
                End If
            End If
            ' Rows(29) fills pair 30 and needs a thirtieth grid row. With fewer rows, the first
            ' missing index throws, which reaches the Catch before any SQL runs.
            If dgvFees.Rows(29).Cells("ColFeeName").Value <> Nothing Then
                If dgvFees.Rows(29).Cells("ColID").Value = 1 Then
                    ColFee30 = dgvFees.Rows(29).Cells("ColFeeName").Value
                    ColAmount30 = dgvFees.Rows(29).Cells("colAmount").Value
                End If
            End If

            '   If record exists update else insert
            If GetFeeCount() = True Then
                ' Rewrites all thirty pairs of the matching row, including pairs whose grid row
                ' was skipped. Whatever DBText and DBNum produce for Nothing replaces any earlier
                ' value in those columns. The WHERE clause uses the same three key values that the
                ' INSERT branch stores: StudentID, Term and AcademicYear.
                strSQL = "UPDATE tblStudentBill SET ColName1 =" & DBText(ColFee1) & ", Col1 =" & DBNum(ColAmount1) &
                    ", ColName2 =" & DBText(ColFee2) & ", Col2 =" & DBNum(ColAmount2) &
                    ", ColName3 =" & DBText(ColFee3) & ", Col3 =" & DBNum(ColAmount3) &
                    ", ColName4 =" & DBText(ColFee4) & ", Col4 =" & DBNum(ColAmount4) &
                    ", ColName5 =" & DBText(ColFee5) & ", Col5 =" & DBNum(ColAmount5) &
                    ", ColName6 =" & DBText(ColFee6) & ", Col6 =" & DBNum(ColAmount6) &
                    ", ColName7 =" & DBText(ColFee7) & ", Col7 = " & DBNum(ColAmount7) &
                    ", ColName8 =" & DBText(ColFee8) & ", Col8 =" & DBNum(ColAmount8) &
                    ", ColName9 =" & DBText(ColFee9) & ", Col9 =" & DBNum(ColAmount9) &
                    ", ColName10 =" & DBText(ColFee10) & ", Col10 =" & DBNum(ColAmount10) &
                    ", ColName11 =" & DBText(ColFee11) & ", Col11 =" & DBNum(ColAmount11) &
                    ", ColName12 =" & DBText(ColFee12) & ", Col12 =" & DBNum(ColAmount12) &
                    ", ColName13 =" & DBText(ColFee13) & ", Col13 =" & DBNum(ColAmount13) &
                    ", ColName14 =" & DBText(ColFee14) & ", Col14 =" & DBNum(ColAmount14) &
                    ", ColName15 =" & DBText(ColFee15) & ", Col15 =" & DBNum(ColAmount15) &
                    ", ColName16 =" & DBText(ColFee16) & ", Col16 =" & DBNum(ColAmount16) &
                    ", ColName17 =" & DBText(ColFee17) & ", Col17 =" & DBNum(ColAmount17) &
                    ", ColName18 =" & DBText(ColFee18) & ", Col18 =" & DBNum(ColAmount18) &
                    ", ColName19 =" & DBText(ColFee19) & ", Col19 =" & DBNum(ColAmount19) &
                    ", ColName20 =" & DBText(ColFee20) & ", Col20 =" & DBNum(ColAmount20) &
                    ", ColName21 =" & DBText(ColFee21) & ", Col21 =" & DBNum(ColAmount21) &
                    ", ColName22 =" & DBText(ColFee22) & ", Col22 =" & DBNum(ColAmount22) &
                    ", ColName23 =" & DBText(ColFee23) & ", Col23 =" & DBNum(ColAmount23) &
                    ", ColName24 =" & DBText(ColFee24) & ", Col24 =" & DBNum(ColAmount24) &
                    ", ColName25 =" & DBText(ColFee25) & ", Col25 =" & DBNum(ColAmount25) &
                    ", ColName26 =" & DBText(ColFee26) & ", Col26 =" & DBNum(ColAmount26) &
                    ", ColName27 =" & DBText(ColFee27) & ", Col27 =" & DBNum(ColAmount27) &
                    ", ColName28 =" & DBText(ColFee28) & ", Col28 =" & DBNum(ColAmount28) &
                    ", ColName29 =" & DBText(ColFee29) & ", Col29 =" & DBNum(ColAmount29) &
                    ", ColName30 =" & DBText(ColFee30) & ", Col30 =" & DBNum(ColAmount30) &
                    " WHERE StudentID=" & DBText(lblStudentID.Text) &
                    " AND Term=" & DBText(m_Term) &
                    " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                ' Runs inside the open transaction. If it throws, control goes to the Catch and
                ' the change is rolled back.
                ExecuteSQL(strSQL)
            Else
                ' New row: the three key values come first, then the thirty pairs in the same
                ' order as the column list. If a slot is added or removed, the column list and the
                ' value list must change together so they stay aligned one to one.
                strSQL = "INSERT INTO tblStudentBill " _
                    & "(StudentID,Term,AcademicYear," _
                    & "ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5," _
                    & "ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10," _
                    & "ColName11,Col11,ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15," _
                    & "ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20," _
                    & "ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25," _
                    & "ColName26,Col26,ColName27,Col27,ColName28,Col28,ColName29,Col29,ColName30,Col30)" _
                    & " VALUES (" & _
                      DBText(lblStudentID.Text) & "," & DBText(m_Term) & "," & DBText(cboAcademicYear.Text) & "," _
                    & DBText(ColFee1) & "," & DBNum(ColAmount1) & "," & DBText(ColFee2) & "," & DBNum(ColAmount2) & "," _
                    & DBText(ColFee3) & "," & DBNum(ColAmount3) & "," & DBText(ColFee4) & "," & DBNum(ColAmount4) & "," _
                    & DBText(ColFee5) & "," & DBNum(ColAmount5) & "," & DBText(ColFee6) & "," & DBNum(ColAmount6) & "," & _
                      DBText(ColFee7) & "," & DBNum(ColAmount7) & "," & DBText(ColFee8) & "," & DBNum(ColAmount8) & "," _
                    & DBText(ColFee9) & "," & DBNum(ColAmount9) & "," & DBText(ColFee10) & "," & DBNum(ColAmount10) & "," _
                    & DBText(ColFee11) & "," & DBNum(ColAmount11) & "," & DBText(ColFee12) & "," & DBNum(ColAmount12) & "," _
                    & DBText(ColFee13) & "," & DBNum(ColAmount13) & "," & DBText(ColFee14) & "," & DBNum(ColAmount14) & "," _
                    & DBText(ColFee15) & "," & DBNum(ColAmount15) & "," & DBText(ColFee16) & "," & DBNum(ColAmount16) & "," _
                    & DBText(ColFee17) & "," & DBNum(ColAmount17) & "," & DBText(ColFee18) & "," & DBNum(ColAmount18) & "," _
                    & DBText(ColFee19) & "," & DBNum(ColAmount19) & "," & DBText(ColFee20) & "," & DBNum(ColAmount20) & "," _
                    & DBText(ColFee21) & "," & DBNum(ColAmount21) & "," & DBText(ColFee22) & "," & DBNum(ColAmount22) & "," _
                    & DBText(ColFee23) & "," & DBNum(ColAmount23) & "," & DBText(ColFee24) & "," & DBNum(ColAmount24) & "," _
                    & DBText(ColFee25) & "," & DBNum(ColAmount25) & "," & DBText(ColFee26) & "," & DBNum(ColAmount26) & "," _
                    & DBText(ColFee27) & "," & DBNum(ColAmount27) & "," & DBText(ColFee28) & "," & DBNum(ColAmount28) & "," _
                    & DBText(ColFee29) & "," & DBNum(ColAmount29) & "," & DBText(ColFee30) & "," & DBNum(ColAmount30) & ")"
                ' Like the UPDATE, this runs inside the transaction and is undone by the Catch if
                ' it or the commit fails.
                ExecuteSQL(strSQL)
            End If
            ' The cursor is reset before the commit. If TransactionCommit throws, the Catch resets
            ' it again and attempts a rollback.
            Me.Cursor = Cursors.Default
            TransactionCommit()

            ' Reached only after ExecuteSQL and TransactionCommit have both returned without an
            ' exception.
            Return True
        Catch ex As Exception
            ' Undoes any UPDATE or INSERT issued in this call. It also runs when the failure
            ' happened while reading the grid, before any SQL.
            TransactionRollback()
            Me.Cursor = Cursors.Default
            ' The user sees only this fixed text. The exception details go to the log and the
            ' email below, not to the screen.
            MsgBox("An error occurred when saving Billing info, no data has committed to the Database. Please try again", vbInformation, "ElneTec")
            ' The exception is recorded twice: first written to the error log through el, then its
            ' message and stack trace are sent through SendEmail.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The message and stack trace are joined with line breaks, with a trailing "Error"
            ' line.
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
            ' False tells the caller that nothing was saved. The message, log entry and email have
            ' already been produced here, so the caller does not need to report the error again.
            Return False
        End Try
    End Function


End Class
