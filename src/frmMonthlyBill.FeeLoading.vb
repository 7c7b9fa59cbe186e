Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmMonthlyBill
    ''' <summary>
    ''' Fills dgvFees with one student's fee lines for the selected term, month and academic year.
    ''' Each record holds up to 30 name and amount pairs, and each pair maps to a fixed grid row.
    ''' </summary>
    Private Sub LoadFees(Text As String)

        ' Runs before any rows are added. The slot blocks below address rows 0 to 29 by index, so
        ' they land on the 30 rows from Rows.Add(30) only if the grid holds no rows when that call
        ' runs. A row left over from an earlier load would take index 0 and receive slot 1
        ' instead.
        ClearDataGridViewContent()
        ' Turning on the new-row placeholder before Rows.Add(30) puts the 30 added rows ahead of
        ' it, at indexes 0 to 29. It is switched off again once all records have been read.
        dgvFees.AllowUserToAddRows = True
        Dim lblColName As New Label
        Dim chkPrint As New CheckBox
        Dim lblColLink As New Label
        Dim lblex As New Label
        ' str holds the query text built inside the Try, and term holds the term name taken from
        ' the three check boxes.
        Dim str, term As String
        ' Declared outside the Try so the Catch can reach it. It is Nothing until CreateReader
        ' returns.
        Dim rst As SqlDataReader
        Dim cnt As Integer = 1
        Dim FeeCategory As String = "all"
        ' Int16 starts at 0 and stays 0 when no slot in any record has both a name and a non-zero
        ' amount.
        Dim RowCount As Int16
        ' Each pair of flags below starts False, and exactly one flag of the pair is then set to
        ' True. After these blocks the two flags of a pair are never both True or both False.
        Dim IsDayScholar, IsBoarder As Boolean
        ' A ResidenceType equal to 1 sets IsDayScholar. Every other value, 0 and negatives
        ' included, sets IsBoarder. The string "True" is converted to the Boolean True on
        ' assignment.
        If ResidenceType = 1 Then
            IsDayScholar = "True"
        Else
            IsBoarder = "True"
        End If
        Dim IsMale, IsFemale As Boolean
        ' Gender is split the same way: 1 sets IsMale and any other value sets IsFemale. So a
        ' Gender of 0 and a Gender of 2 both end with IsFemale True.
        If Gender = 1 Then
            IsMale = "True"
        Else
            IsFemale = "True"
        End If
        Dim IsGhanaian, IsNonGhanain As Boolean
        ' Nationality is split the same way: 1 sets IsGhanaian and every other value sets
        ' IsNonGhanain.
        If Nationality = 1 Then
            IsGhanaian = "True"
        Else
            IsNonGhanain = "True"
        End If
        ' If more than one term box is checked, the later test wins: THIRD TERM overrides SECOND
        ' TERM, which overrides FIRST TERM. If none is checked, term is never assigned and stays
        ' Nothing when it is passed to the query.
        If chk1stTerm.Checked = True Then
            term = "FIRST TERM"
        End If
        If chk2ndTerm.Checked = True Then
            term = "SECOND TERM"
        End If
        If chk3rdTerm.Checked = True Then
            term = "THIRD TERM"
        End If
        ' The Try covers the query, the reading loop and the final grid settings. An exception at
        ' any slot stops the loop there. Earlier slots of the current record keep their new
        ' values, and later slots keep whatever they held before.
        Try
            ' A record must match the student ID label, the chosen term, the month combo box and
            ' the academic year combo box. Every matching record is read by the loop below, not
            ' just the first.
            str = "SELECT * FROM tblStudentBill WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(term) & " AND BillMonth=" & General.DBText(cboSearchMonth.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)

            ' CreateReader receives the finished query text. Each rst.Item call below reads a
            ' column of the current record by name, so the result must contain ID, ColName1 to
            ' ColName30 and Col1 to Col30. A missing column name makes Item throw and sends
            ' control to the Catch.
            rst = General.CreateReader(str)
            If rst.HasRows = True Then
                ' Rows are added only when the query returns a record. The 30 slot blocks below
                ' write to rows 0 to 29 by index, so they need all 30 rows in place before the
                ' first Read. With no record nothing is added, the loop never runs, and
                ' txtRowCount shows 0.
                dgvFees.Rows.Add(30)
            End If
            ' Every matching record rewrites the same 30 grid rows, so the grid and FirstFeeID end
            ' with the last record read. No line here sets Visible back to True, so a row hidden
            ' for an earlier record stays hidden even if a later record has a fee in that slot.
            ' RowCount is only assigned when a slot is shown, so a later record with no fees
            ' leaves the earlier value in place.
            While rst.Read()
                ' Every fee line gets the same fixed currency text. Nothing in the record changes
                ' it.
                Dim CurrencyType = "GHC"
                ' Overwritten on every record, so after the loop it holds the ID of the last
                ' record read.
                FirstFeeID = General.DBGetInteger(rst.Item("ID"))
                ' Slot n always maps to grid row n - 1, to the name column ColNameN and to the
                ' amount column ColN; the same pattern repeats for slots 1 to 30. In Visual Basic,
                ' comparing a String with Nothing treats Nothing as the empty string, so a missing
                ' name and an empty name both hide the slot. A row is shown only when its name is
                ' present and its amount is not zero. A negative amount is still shown.
                If General.DBGetText(rst.Item("ColName1")) <> Nothing Then
                    ' Reached only for a named slot. The amount is read from Col1 here for the
                    ' test and again below for colAmount, both from the current record. For
                    ' example, 250.00 passes and shows 250.00, while 0.00 goes to the Else.
                    If General.DBGetDecimal(rst.Item("Col1")) <> 0 Then
                        ' colName and colNo record which table columns this row was filled from,
                        ' here ColName1 and Col1, next to the fee name and amount read from them.
                        dgvFees.Rows(0).Cells("colName").Value = "ColName1"
                        dgvFees.Rows(0).Cells("colNo").Value = "Col1"
                        ' The fee name and amount come from the pair ColName1 and Col1 of the same
                        ' record, so a shown fee never takes its amount from a different slot.
                        dgvFees.Rows(0).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName1"))
                        dgvFees.Rows(0).Cells("colCurrency").Value = CurrencyType
                        ' The amount is stored as the value DBGetDecimal returns, not as text, so
                        ' any display format comes from the grid column and not from this line.
                        dgvFees.Rows(0).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col1"))
                        ' colColumnName gets the slot number in both the shown and the hidden
                        ' branches. Every one of the 30 rows therefore carries its 1-based slot
                        ' number, whether or not it is visible.
                        dgvFees.Rows(0).Cells("colColumnName").Value = 1
                        ' RowCount holds the number of the highest slot that has a fee, not a
                        ' tally of shown lines. With fees in slots 1, 2 and 5 only, it ends at 5,
                        ' because each later visible slot overwrites the earlier value.
                        RowCount = 1
                    Else
                        ' A zero amount hides the row even when the fee has a name. Its other
                        ' cells are left as they were and are not cleared here.
                        dgvFees.Rows(0).Cells("colColumnName").Value = 1
                        dgvFees.Rows(0).Visible = False
                    End If
                Else
                    ' A missing or empty name hides the row without reading Col1, so an amount
                    ' stored beside a blank name never reaches the grid.
                    dgvFees.Rows(0).Cells("colColumnName").Value = 1
                    dgvFees.Rows(0).Visible = False
                End If
                ' Slot 2 fills row 1 from ColName2 and Col2. Example: a name with 120.50 shows row
                ' 1 and raises RowCount to 2. If slot 1 was hidden, row 1 becomes the first
                ' visible line.
                If General.DBGetText(rst.Item("ColName2")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col2")) <> 0 Then
                        dgvFees.Rows(1).Cells("colName").Value = "ColName2"
                        dgvFees.Rows(1).Cells("colNo").Value = "Col2"
                        dgvFees.Rows(1).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName2"))
                        dgvFees.Rows(1).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(1).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col2"))
                        dgvFees.Rows(1).Cells("colColumnName").Value = 2
                        RowCount = 2
                    Else
                        dgvFees.Rows(1).Cells("colColumnName").Value = 2
                        dgvFees.Rows(1).Visible = False
                    End If
                Else
                    dgvFees.Rows(1).Cells("colColumnName").Value = 2
                    dgvFees.Rows(1).Visible = False
                End If
                ' Slot 3 uses row 2. Example: a named fee with amount 0 leaves row 2 hidden.
                ' RowCount keeps whatever slots 1 and 2 set, for example 2 if slot 2 was shown.
                If General.DBGetText(rst.Item("ColName3")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col3")) <> 0 Then
                        dgvFees.Rows(2).Cells("colName").Value = "ColName3"
                        dgvFees.Rows(2).Cells("colNo").Value = "Col3"
                        dgvFees.Rows(2).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName3"))
                        dgvFees.Rows(2).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(2).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col3"))
                        dgvFees.Rows(2).Cells("colColumnName").Value = 3
                        RowCount = 3
                    Else
                        ' From slot 3 on, the row is hidden before its slot number is written. The
                        ' order makes no difference to the result.
                        dgvFees.Rows(2).Visible = False
                        dgvFees.Rows(2).Cells("colColumnName").Value = 3
                    End If
                Else
                    dgvFees.Rows(2).Visible = False
                    dgvFees.Rows(2).Cells("colColumnName").Value = 3
                End If
                ' Slot 4 uses row 3. In every block the row index is the slot number minus one. A
                ' block copied without changing both the row index and the column names would
                ' write one slot's fee into another slot's row.
                If General.DBGetText(rst.Item("ColName4")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col4")) <> 0 Then
                        dgvFees.Rows(3).Cells("colName").Value = "ColName4"
                        dgvFees.Rows(3).Cells("colNo").Value = "Col4"
                        dgvFees.Rows(3).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName4"))
                        dgvFees.Rows(3).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(3).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col4"))
                        dgvFees.Rows(3).Cells("colColumnName").Value = 4
                        RowCount = 4
                    Else
                        dgvFees.Rows(3).Visible = False
                        dgvFees.Rows(3).Cells("colColumnName").Value = 4
                    End If
                Else
                    dgvFees.Rows(3).Visible = False
                    dgvFees.Rows(3).Cells("colColumnName").Value = 4
                End If
                ' Slot 5 uses row 4. Example across two records: the first shows slot 5 with 80,
                ' and the second has no name in slot 5. Row 4 is then hidden but still holds 80 in
                ' colAmount, because the Else writes only colColumnName.
                If General.DBGetText(rst.Item("ColName5")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col5")) <> 0 Then
                        dgvFees.Rows(4).Cells("colName").Value = "ColName5"
                        dgvFees.Rows(4).Cells("colNo").Value = "Col5"
                        dgvFees.Rows(4).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName5"))
                        dgvFees.Rows(4).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(4).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col5"))
                        dgvFees.Rows(4).Cells("colColumnName").Value = 5
                        RowCount = 5
                    Else
                        dgvFees.Rows(4).Visible = False
                        dgvFees.Rows(4).Cells("colColumnName").Value = 5
                    End If
                Else
                    dgvFees.Rows(4).Visible = False
                    dgvFees.Rows(4).Cells("colColumnName").Value = 5
                End If
                ' Slot 6 uses row 5. The amount test runs only when the name test finds a name. So
                ' Col6 is read at most twice per record, once for the test and once for colAmount.
                If General.DBGetText(rst.Item("ColName6")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col6")) <> 0 Then
                        dgvFees.Rows(5).Cells("colName").Value = "ColName6"
                        dgvFees.Rows(5).Cells("colNo").Value = "Col6"
                        dgvFees.Rows(5).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName6"))
                        dgvFees.Rows(5).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(5).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col6"))
                        dgvFees.Rows(5).Cells("colColumnName").Value = 6
                        RowCount = 6
                    Else
                        dgvFees.Rows(5).Visible = False
                        dgvFees.Rows(5).Cells("colColumnName").Value = 6
                    End If
                Else
                    dgvFees.Rows(5).Visible = False
                    dgvFees.Rows(5).Cells("colColumnName").Value = 6
                End If
                ' Slot 7 uses row 6. If slot 7 is the highest slot with a fee, RowCount ends at 7
                ' even when only slots 3 and 7 are shown. txtRowCount then reads 7 while two lines
                ' are visible.
                If General.DBGetText(rst.Item("ColName7")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col7")) <> 0 Then
                        dgvFees.Rows(6).Cells("colName").Value = "ColName7"
                        dgvFees.Rows(6).Cells("colNo").Value = "Col7"
                        dgvFees.Rows(6).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName7"))
                        dgvFees.Rows(6).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(6).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col7"))
                        dgvFees.Rows(6).Cells("colColumnName").Value = 7
                        RowCount = 7
                    Else
                        dgvFees.Rows(6).Visible = False
                        dgvFees.Rows(6).Cells("colColumnName").Value = 7
                    End If
                Else
                    dgvFees.Rows(6).Visible = False
                    dgvFees.Rows(6).Cells("colColumnName").Value = 7
                End If
                ' Slot 8 uses row 7. colName and colNo get the fixed texts ColName8 and Col8 here,
                ' so once row 7 has been shown these two cells always match its slot.
                If General.DBGetText(rst.Item("ColName8")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col8")) <> 0 Then
                        dgvFees.Rows(7).Cells("colName").Value = "ColName8"
                        dgvFees.Rows(7).Cells("colNo").Value = "Col8"
                        dgvFees.Rows(7).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName8"))
                        dgvFees.Rows(7).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(7).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col8"))
                        dgvFees.Rows(7).Cells("colColumnName").Value = 8
                        RowCount = 8
                    Else
                        dgvFees.Rows(7).Visible = False
                        dgvFees.Rows(7).Cells("colColumnName").Value = 8
                    End If
                Else
                    dgvFees.Rows(7).Visible = False
                    dgvFees.Rows(7).Cells("colColumnName").Value = 8
                End If
                ' Slot 9 uses row 8. A hidden row keeps its place in the grid at index 8, so later
                ' blocks can keep using fixed indexes however many rows above them are hidden.
                If General.DBGetText(rst.Item("ColName9")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col9")) <> 0 Then
                        dgvFees.Rows(8).Cells("colName").Value = "ColName9"
                        dgvFees.Rows(8).Cells("colNo").Value = "Col9"
                        dgvFees.Rows(8).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName9"))
                        dgvFees.Rows(8).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(8).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col9"))
                        dgvFees.Rows(8).Cells("colColumnName").Value = 9
                        RowCount = 9
                    Else
                        dgvFees.Rows(8).Visible = False
                        dgvFees.Rows(8).Cells("colColumnName").Value = 9
                    End If
                Else
                    dgvFees.Rows(8).Visible = False
                    dgvFees.Rows(8).Cells("colColumnName").Value = 9
                End If
                ' Slot 10 uses row 9. After the first ten slots, RowCount can be any value from 0
                ' to 10, depending on which of those slots had a named, non-zero fee.
                If General.DBGetText(rst.Item("ColName10")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col10")) <> 0 Then
                        dgvFees.Rows(9).Cells("colName").Value = "ColName10"
                        dgvFees.Rows(9).Cells("colNo").Value = "Col10"
                        dgvFees.Rows(9).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName10"))
                        dgvFees.Rows(9).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(9).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col10"))
                        dgvFees.Rows(9).Cells("colColumnName").Value = 10
                        RowCount = 10
                    Else
                        dgvFees.Rows(9).Visible = False
                        dgvFees.Rows(9).Cells("colColumnName").Value = 10
                    End If
                Else
                    dgvFees.Rows(9).Visible = False
                    dgvFees.Rows(9).Cells("colColumnName").Value = 10
                End If
                ' Slot 11 uses row 10. Example: ColName11 set and Col11 of 35 shows row 10 with 35
                ' and the currency text, and colColumnName holds 11.
                If General.DBGetText(rst.Item("ColName11")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col11")) <> 0 Then
                        dgvFees.Rows(10).Cells("colName").Value = "ColName11"
                        dgvFees.Rows(10).Cells("colNo").Value = "Col11"
                        dgvFees.Rows(10).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName11"))
                        dgvFees.Rows(10).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(10).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col11"))
                        dgvFees.Rows(10).Cells("colColumnName").Value = 11
                        RowCount = 11
                    Else
                        dgvFees.Rows(10).Visible = False
                        dgvFees.Rows(10).Cells("colColumnName").Value = 11
                    End If
                Else
                    dgvFees.Rows(10).Visible = False
                    dgvFees.Rows(10).Cells("colColumnName").Value = 11
                End If
                ' Slot 12 uses row 11. Each block writes only its own row, so the only value
                ' written by more than one block is RowCount, and a later shown slot always
                ' replaces it.
                If General.DBGetText(rst.Item("ColName12")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col12")) <> 0 Then
                        dgvFees.Rows(11).Cells("colName").Value = "ColName12"
                        dgvFees.Rows(11).Cells("colNo").Value = "Col12"
                        dgvFees.Rows(11).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName12"))
                        dgvFees.Rows(11).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(11).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col12"))
                        dgvFees.Rows(11).Cells("colColumnName").Value = 12
                        RowCount = 12
                    Else
                        dgvFees.Rows(11).Visible = False
                        dgvFees.Rows(11).Cells("colColumnName").Value = 12
                    End If
                Else
                    dgvFees.Rows(11).Visible = False
                    dgvFees.Rows(11).Cells("colColumnName").Value = 12
                End If
                ' Slot 13 uses row 12. RowCount is overwritten, not incremented. A record whose
                ' only fee is in slot 13 therefore ends with RowCount 13, while the twelve rows
                ' above it are hidden.
                If General.DBGetText(rst.Item("ColName13")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col13")) <> 0 Then
                        dgvFees.Rows(12).Cells("colName").Value = "ColName13"
                        dgvFees.Rows(12).Cells("colNo").Value = "Col13"
                        dgvFees.Rows(12).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName13"))
                        dgvFees.Rows(12).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(12).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col13"))
                        dgvFees.Rows(12).Cells("colColumnName").Value = 13
                        RowCount = 13
                    Else
                        dgvFees.Rows(12).Visible = False
                        dgvFees.Rows(12).Cells("colColumnName").Value = 13
                    End If
                Else
                    dgvFees.Rows(12).Visible = False
                    dgvFees.Rows(12).Cells("colColumnName").Value = 13
                End If
                ' Slot 14 uses row 13. The fee name goes into the grid exactly as DBGetText
                ' returns it, with no trimming or change of case in this block.
                If General.DBGetText(rst.Item("ColName14")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col14")) <> 0 Then
                        dgvFees.Rows(13).Cells("colName").Value = "ColName14"
                        dgvFees.Rows(13).Cells("colNo").Value = "Col14"
                        dgvFees.Rows(13).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName14"))
                        dgvFees.Rows(13).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(13).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col14"))
                        dgvFees.Rows(13).Cells("colColumnName").Value = 14
                        RowCount = 14
                    Else
                        dgvFees.Rows(13).Visible = False
                        dgvFees.Rows(13).Cells("colColumnName").Value = 14
                    End If
                Else
                    dgvFees.Rows(13).Visible = False
                    dgvFees.Rows(13).Cells("colColumnName").Value = 14
                End If
                ' Slot 15 uses row 14. colColumnName is written in all three branches, so code
                ' that reads the grid can find slot 15 at row 14 through that cell even while the
                ' row is hidden.
                If General.DBGetText(rst.Item("ColName15")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col15")) <> 0 Then
                        dgvFees.Rows(14).Cells("colName").Value = "ColName15"
                        dgvFees.Rows(14).Cells("colNo").Value = "Col15"
                        dgvFees.Rows(14).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName15"))
                        dgvFees.Rows(14).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(14).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col15"))
                        dgvFees.Rows(14).Cells("colColumnName").Value = 15
                        RowCount = 15
                    Else
                        dgvFees.Rows(14).Visible = False
                        dgvFees.Rows(14).Cells("colColumnName").Value = 15
                    End If
                Else
                    dgvFees.Rows(14).Visible = False
                    dgvFees.Rows(14).Cells("colColumnName").Value = 15
                End If
                ' Slot 16 uses row 15. A shown row gets five display cells plus colColumnName. A
                ' hidden row changes only its visibility and colColumnName, so an earlier fee name
                ' in row 15 remains after it is hidden.
                If General.DBGetText(rst.Item("ColName16")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col16")) <> 0 Then
                        dgvFees.Rows(15).Cells("colName").Value = "ColName16"
                        dgvFees.Rows(15).Cells("colNo").Value = "Col16"
                        dgvFees.Rows(15).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName16"))
                        dgvFees.Rows(15).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(15).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col16"))
                        dgvFees.Rows(15).Cells("colColumnName").Value = 16
                        RowCount = 16
                    Else
                        dgvFees.Rows(15).Visible = False
                        dgvFees.Rows(15).Cells("colColumnName").Value = 16
                    End If
                Else
                    dgvFees.Rows(15).Visible = False
                    dgvFees.Rows(15).Cells("colColumnName").Value = 16
                End If
                ' Slot 17 uses row 16. Example: an amount of 0.01 counts as non-zero and shows the
                ' row. Only an amount equal to zero, as DBGetDecimal returns it, hides a named
                ' fee.
                If General.DBGetText(rst.Item("ColName17")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col17")) <> 0 Then
                        dgvFees.Rows(16).Cells("colName").Value = "ColName17"
                        dgvFees.Rows(16).Cells("colNo").Value = "Col17"
                        dgvFees.Rows(16).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName17"))
                        dgvFees.Rows(16).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(16).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col17"))
                        dgvFees.Rows(16).Cells("colColumnName").Value = 17
                        RowCount = 17
                    Else
                        dgvFees.Rows(16).Visible = False
                        dgvFees.Rows(16).Cells("colColumnName").Value = 17
                    End If
                Else
                    dgvFees.Rows(16).Visible = False
                    dgvFees.Rows(16).Cells("colColumnName").Value = 17
                End If
                ' Slot 18 uses row 17. The currency cell gets the same text that was set at the
                ' top of the loop, so row 17 shows it next to the amount whenever the slot is
                ' shown.
                If General.DBGetText(rst.Item("ColName18")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col18")) <> 0 Then
                        dgvFees.Rows(17).Cells("colName").Value = "ColName18"
                        dgvFees.Rows(17).Cells("colNo").Value = "Col18"
                        dgvFees.Rows(17).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName18"))
                        dgvFees.Rows(17).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(17).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col18"))
                        dgvFees.Rows(17).Cells("colColumnName").Value = 18
                        RowCount = 18
                    Else
                        dgvFees.Rows(17).Visible = False
                        dgvFees.Rows(17).Cells("colColumnName").Value = 18
                    End If
                Else
                    dgvFees.Rows(17).Visible = False
                    dgvFees.Rows(17).Cells("colColumnName").Value = 18
                End If
                ' Slot 19 uses row 18. If reading ColName19 or Col19 fails, the loop ends here.
                ' Rows 0 to 17 keep the current record's values and rows 18 to 29 keep what they
                ' held, because the Catch does not touch the grid.
                If General.DBGetText(rst.Item("ColName19")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col19")) <> 0 Then
                        dgvFees.Rows(18).Cells("colName").Value = "ColName19"
                        dgvFees.Rows(18).Cells("colNo").Value = "Col19"
                        dgvFees.Rows(18).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName19"))
                        dgvFees.Rows(18).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(18).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col19"))
                        dgvFees.Rows(18).Cells("colColumnName").Value = 19
                        RowCount = 19
                    Else
                        dgvFees.Rows(18).Visible = False
                        dgvFees.Rows(18).Cells("colColumnName").Value = 19
                    End If
                Else
                    dgvFees.Rows(18).Visible = False
                    dgvFees.Rows(18).Cells("colColumnName").Value = 19
                End If
                ' Slot 20 uses row 19. A row hidden by any block stays hidden for the rest of this
                ' call, because no block sets a row visible again.
                If General.DBGetText(rst.Item("ColName20")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col20")) <> 0 Then
                        dgvFees.Rows(19).Cells("colName").Value = "ColName20"
                        dgvFees.Rows(19).Cells("colNo").Value = "Col20"
                        dgvFees.Rows(19).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName20"))
                        dgvFees.Rows(19).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(19).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col20"))
                        dgvFees.Rows(19).Cells("colColumnName").Value = 20
                        RowCount = 20
                    Else
                        dgvFees.Rows(19).Visible = False
                        dgvFees.Rows(19).Cells("colColumnName").Value = 20
                    End If
                Else
                    dgvFees.Rows(19).Visible = False
                    dgvFees.Rows(19).Cells("colColumnName").Value = 20
                End If
                ' Slot 21 uses row 20. Example: with fees only in slots 2 and 21, RowCount moves
                ' from 2 to 21 here. It stays 21 unless a slot from 22 to 30 is shown.
                If General.DBGetText(rst.Item("ColName21")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col21")) <> 0 Then
                        dgvFees.Rows(20).Cells("colName").Value = "ColName21"
                        dgvFees.Rows(20).Cells("colNo").Value = "Col21"
                        dgvFees.Rows(20).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName21"))
                        dgvFees.Rows(20).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(20).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col21"))
                        dgvFees.Rows(20).Cells("colColumnName").Value = 21
                        RowCount = 21
                    Else
                        dgvFees.Rows(20).Visible = False
                        dgvFees.Rows(20).Cells("colColumnName").Value = 21
                    End If
                Else
                    dgvFees.Rows(20).Visible = False
                    dgvFees.Rows(20).Cells("colColumnName").Value = 21
                End If
                ' Slot 22 uses row 21. When the slot is shown, the name is read twice, once for
                ' the test and once for colFeeName. Both calls read ColName22 of the same current
                ' record.
                If General.DBGetText(rst.Item("ColName22")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col22")) <> 0 Then
                        dgvFees.Rows(21).Cells("colName").Value = "ColName22"
                        dgvFees.Rows(21).Cells("colNo").Value = "Col22"
                        dgvFees.Rows(21).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName22"))
                        dgvFees.Rows(21).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(21).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col22"))
                        dgvFees.Rows(21).Cells("colColumnName").Value = 22
                        RowCount = 22
                    Else
                        dgvFees.Rows(21).Visible = False
                        dgvFees.Rows(21).Cells("colColumnName").Value = 22
                    End If
                Else
                    dgvFees.Rows(21).Visible = False
                    dgvFees.Rows(21).Cells("colColumnName").Value = 22
                End If
                ' Slot 23 uses row 22. colName receives the text ColName23 and colNo the text
                ' Col23. These are the source column names; the fee name itself goes to
                ' colFeeName.
                If General.DBGetText(rst.Item("ColName23")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col23")) <> 0 Then
                        dgvFees.Rows(22).Cells("colName").Value = "ColName23"
                        dgvFees.Rows(22).Cells("colNo").Value = "Col23"
                        dgvFees.Rows(22).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName23"))
                        dgvFees.Rows(22).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(22).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col23"))
                        dgvFees.Rows(22).Cells("colColumnName").Value = 23
                        RowCount = 23
                    Else
                        dgvFees.Rows(22).Visible = False
                        dgvFees.Rows(22).Cells("colColumnName").Value = 23
                    End If
                Else
                    dgvFees.Rows(22).Visible = False
                    dgvFees.Rows(22).Cells("colColumnName").Value = 23
                End If
                ' Slot 24 uses row 23. Nothing in this block depends on other slots. A record with
                ' a named fee here and empty slots 1 to 23 shows only row 23 and sets RowCount to
                ' 24.
                If General.DBGetText(rst.Item("ColName24")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col24")) <> 0 Then
                        dgvFees.Rows(23).Cells("colName").Value = "ColName24"
                        dgvFees.Rows(23).Cells("colNo").Value = "Col24"
                        dgvFees.Rows(23).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName24"))
                        dgvFees.Rows(23).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(23).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col24"))
                        dgvFees.Rows(23).Cells("colColumnName").Value = 24
                        RowCount = 24
                    Else
                        dgvFees.Rows(23).Visible = False
                        dgvFees.Rows(23).Cells("colColumnName").Value = 24
                    End If
                Else
                    dgvFees.Rows(23).Visible = False
                    dgvFees.Rows(23).Cells("colColumnName").Value = 24
                End If
                ' Slot 25 uses row 24. Every block from here to slot 30 still targets a row that
                ' Rows.Add(30) created, the last one at index 29.
                If General.DBGetText(rst.Item("ColName25")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col25")) <> 0 Then
                        dgvFees.Rows(24).Cells("colName").Value = "ColName25"
                        dgvFees.Rows(24).Cells("colNo").Value = "Col25"
                        dgvFees.Rows(24).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName25"))
                        dgvFees.Rows(24).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(24).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col25"))
                        dgvFees.Rows(24).Cells("colColumnName").Value = 25
                        RowCount = 25
                    Else
                        dgvFees.Rows(24).Visible = False
                        dgvFees.Rows(24).Cells("colColumnName").Value = 25
                    End If
                Else
                    dgvFees.Rows(24).Visible = False
                    dgvFees.Rows(24).Cells("colColumnName").Value = 25
                End If
                ' Slot 26 uses row 25. Example: the first record shows slot 26 with 40 and the
                ' second record hides it. A third record with a fee in slot 26 then writes its
                ' cells, but row 25 stays hidden.
                If General.DBGetText(rst.Item("ColName26")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col26")) <> 0 Then
                        dgvFees.Rows(25).Cells("colName").Value = "ColName26"
                        dgvFees.Rows(25).Cells("colNo").Value = "Col26"
                        dgvFees.Rows(25).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName26"))
                        dgvFees.Rows(25).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(25).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col26"))
                        dgvFees.Rows(25).Cells("colColumnName").Value = 26
                        RowCount = 26
                    Else
                        dgvFees.Rows(25).Visible = False
                        dgvFees.Rows(25).Cells("colColumnName").Value = 26
                    End If
                Else
                    dgvFees.Rows(25).Visible = False
                    dgvFees.Rows(25).Cells("colColumnName").Value = 26
                End If
                ' Slot 27 uses row 26. If ColName27 holds a name and Col27 is zero, row 26 is
                ' hidden but colColumnName still reads 27. The slot numbering therefore stays
                ' complete across all 30 rows.
                If General.DBGetText(rst.Item("ColName27")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col27")) <> 0 Then
                        dgvFees.Rows(26).Cells("colName").Value = "ColName27"
                        dgvFees.Rows(26).Cells("colNo").Value = "Col27"
                        dgvFees.Rows(26).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName27"))
                        dgvFees.Rows(26).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(26).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col27"))
                        dgvFees.Rows(26).Cells("colColumnName").Value = 27
                        RowCount = 27
                    Else
                        dgvFees.Rows(26).Visible = False
                        dgvFees.Rows(26).Cells("colColumnName").Value = 27
                    End If
                Else
                    dgvFees.Rows(26).Visible = False
                    dgvFees.Rows(26).Cells("colColumnName").Value = 27
                End If
                ' Slot 28 uses row 27. A RowCount of 28 set here can be replaced only by a shown
                ' slot 29 or 30 in this record, or by any shown slot of a later record.
                If General.DBGetText(rst.Item("ColName28")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col28")) <> 0 Then
                        dgvFees.Rows(27).Cells("colName").Value = "ColName28"
                        dgvFees.Rows(27).Cells("colNo").Value = "Col28"
                        dgvFees.Rows(27).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName28"))
                        dgvFees.Rows(27).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(27).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col28"))
                        dgvFees.Rows(27).Cells("colColumnName").Value = 28
                        RowCount = 28
                    Else
                        dgvFees.Rows(27).Visible = False
                        dgvFees.Rows(27).Cells("colColumnName").Value = 28
                    End If
                Else
                    dgvFees.Rows(27).Visible = False
                    dgvFees.Rows(27).Cells("colColumnName").Value = 28
                End If
                ' Slot 29 uses row 28. Example: with fees in slots 28 and 29 only, RowCount goes
                ' to 28 and then 29. txtRowCount shows 29 if no later slot or record changes it.
                If General.DBGetText(rst.Item("ColName29")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col29")) <> 0 Then
                        dgvFees.Rows(28).Cells("colName").Value = "ColName29"
                        dgvFees.Rows(28).Cells("colNo").Value = "Col29"
                        dgvFees.Rows(28).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName29"))
                        dgvFees.Rows(28).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(28).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col29"))
                        dgvFees.Rows(28).Cells("colColumnName").Value = 29
                        RowCount = 29
                    Else
                        dgvFees.Rows(28).Visible = False
                        dgvFees.Rows(28).Cells("colColumnName").Value = 29
                    End If
                Else
                    dgvFees.Rows(28).Visible = False
                    dgvFees.Rows(28).Cells("colColumnName").Value = 29
                End If
                ' Slot 30 is the last one and uses row 29, the last of the 30 rows added above. A
                ' slot 31 would need another row added first.
                If General.DBGetText(rst.Item("ColName30")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col30")) <> 0 Then
                        dgvFees.Rows(29).Cells("colName").Value = "ColName30"
                        dgvFees.Rows(29).Cells("colNo").Value = "Col30"
                        dgvFees.Rows(29).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName30"))
                        dgvFees.Rows(29).Cells("colCurrency").Value = CurrencyType
                        dgvFees.Rows(29).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col30"))
                        dgvFees.Rows(29).Cells("colColumnName").Value = 30
                        RowCount = 30
                    Else
                        dgvFees.Rows(29).Visible = False
                        dgvFees.Rows(29).Cells("colColumnName").Value = 30
                    End If
                Else
                    dgvFees.Rows(29).Visible = False
                    dgvFees.Rows(29).Cells("colColumnName").Value = 30
                End If
            End While
            ' The reader is closed as soon as all records have been read, before the grid and
            ' count are finalised.
            rst.Close()
            rst = Nothing
            ' Turning the placeholder off removes the trailing new-row line, so only the 30 slot
            ' rows remain. This line and the row count below run only when reading finishes
            ' without an exception.
            dgvFees.AllowUserToAddRows = False
            ' The Int16 is converted to text implicitly, for example 5 becomes "5".
            txtRowCount.Text = RowCount
        Catch ex As Exception
            ' The error is logged before the email is sent. Both calls run inside the Catch, so if
            ' either one throws, that exception leaves this method and the reader close below does
            ' not run.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The message, the stack trace and the word Error are joined with line breaks, so the
            ' sent text has three parts.
            Dim ErrorMessage As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            ' After a failure the grid is left as the loop left it. The placeholder row stays on,
            ' and txtRowCount keeps its previous text.
            General.SendEmail(ErrorMessage)
            ' rst is still Nothing if the failure happened before the reader was created. It is
            ' closed here only when it exists, and it is not closed twice because the normal path
            ' sets it to Nothing after closing.
            If Not rst Is Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try
    End Sub


End Class
