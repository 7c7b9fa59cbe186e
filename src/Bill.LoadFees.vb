Option Compare Text

Imports System.Data.OleDb
Imports DataGridViewAutoFilter
Imports Microsoft.Reporting.WinForms


Partial Public Class Bill
    Inherits Form

#Region "Load Fees"
    ''' <summary>
    ''' Fills dgvFees from the tblStudentBill record for the student in lblStudentID, the term in
    ''' cboTerm and the year in cboAcademicYear. Grid row i always stands for fee slot i+1, so
    ''' ColName1 and Col1 go to row 0 and ColName30 and Col30 go to row 29. A slot is shown only
    ''' when its name is not empty and its amount is not zero. Every other slot's row is hidden but
    ''' kept, so row positions never shift. When no record matches, no rows are added and
    ''' txtRowCount shows 0.
    ''' </summary>
    Private Sub LoadFees(Text As String)
        ' ClearDataGridViewContent runs outside the Try block. An exception it raises is not
        ' logged or emailed here, and it ends LoadFees before any query is built.
        ClearDataGridViewContent()

        ' This stays on while the thirty fee rows are added. It is turned off only after the
        ' reader loop ends, which removes the blank new-row entry at the bottom so it does not
        ' appear after the last fee slot.
        dgvFees.AllowUserToAddRows = True

        Dim lblLabel As New Label
        Dim Check As New CheckBox
        Dim lblSign As New Label
        Dim lblAmount As New Label


        Dim strSQL As String
        ' rst starts as Nothing and stays Nothing until CreateReader returns. The catch block
        ' relies on this to tell whether there is a reader to close.
        Dim rst As SqlClient.SqlDataReader
        Dim Counter As Integer = 1
        Dim Res As String = "all"


        ' Both branches of the test below assign True, so Bol ends as True for every ResidenceType
        ' value, including 1.
        Dim Bol As Boolean

        If ResidenceType = 1 Then
            Bol = True
        Else
            Bol = True
        End If

        ' As with Bol, both branches below assign True, so BolGender is True whether Gender is 1
        ' or any other value.
        Dim BolGender As Boolean

        If Gender = 1 Then
            BolGender = True
        Else
            BolGender = True
        End If

        ' Both branches below assign True, so BolNationality holds True for every Nationality
        ' value once the test has run.
        Dim BolNationality As Boolean


        If Nationality = 1 Then

            BolNationality = True
        Else
            BolNationality = True

        End If

        ' This is not initialized, so it starts at 0 and stays 0 when no slot qualifies. It ends
        ' as the number of the highest slot shown, not a count of shown fees. With only slots 1, 2
        ' and 5 filled it is 5, not 3. It is also not reset between records.
        Dim RowCount As Int16

        ' The Try covers building the query, reading every record and filling the grid.
        ' ClearDataGridViewContent and the AllowUserToAddRows change made above lie outside it, so
        ' their effects stay in place whatever fails here.
        Try

            ' Each of the three filter values goes through General.DBText before it is joined into
            ' the text. The query selects every column, so tblStudentBill must carry ID and the
            ' thirty ColName and Col pairs read by name below. A name the reader cannot find makes
            ' rst.Item throw IndexOutOfRangeException, which lands in the catch block.
            strSQL = "SELECT * FROM tblStudentBill WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)

            ' The reader is forward only and is read once, by the HasRows test and the single
            ' While loop below. The query sets no ORDER BY, so when several records match, which
            ' one is read last depends on the order the server returns them.
            rst = General.CreateReader(strSQL)

            ' With no matching record, no rows are added and the loop below does not run. The grid
            ' is then left as ClearDataGridViewContent left it.
            If rst.HasRows = True Then

                ' Exactly thirty rows are added, one per fee slot, and only when a record exists.
                ' The loop below indexes rows 0 to 29 directly, so this count must equal the
                ' number of slots read. Adding a ColName31 and Col31 pair means raising it, or
                ' Rows(30) will fail.
                dgvFees.Rows.Add(30)


            End If

            ' Every matching record is read. If more than one matches, each one writes into the
            ' same thirty grid rows, so the grid and FirstFeeID end up reflecting the last record
            ' read.
            While rst.Read

                ' CurrencySym is declared inside the loop, so it is set afresh for each record
                ' before any slot uses it.
                Dim CurrencySym As String

                ' Every shown fee is labelled with this fixed symbol. Nothing in the record
                ' selects the currency.
                CurrencySym = "GHC"

                ' This is overwritten on each record read, so after the loop it holds the ID of
                ' the last matching record.
                FirstFeeID = General.DBGetInteger(rst.Item("ID"))

                ' In Visual Basic string comparison, <> Nothing is the same as <> "", so both an
                ' empty name and a Nothing name take the hidden branch.
                If General.DBGetText(rst.Item("ColName1")) <> Nothing Then
                    ' A named fee with an amount of exactly 0 is hidden. Negative amounts are not
                    ' 0, so they are shown.
                    If General.DBGetDecimal(rst.Item("Col1")) <> 0 Then
                        ' colName and colNo hold the column names of this slot, such as "ColName1"
                        ' and "Col1". colFeeName and colAmount hold the values stored in those
                        ' columns.
                        dgvFees.Rows(0).Cells("colName").Value = "ColName1"
                        ' colName and colNo are written only on the shown path. Together they name
                        ' the pair of record columns this row was filled from, here ColName1 and
                        ' Col1.
                        dgvFees.Rows(0).Cells("colNo").Value = "Col1"
                        ' The fee name is read from the record a second time rather than kept from
                        ' the test above. For the current record both reads give the same text, so
                        ' the name shown is the one that passed the non-empty test.
                        dgvFees.Rows(0).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName1"))
                        dgvFees.Rows(0).Cells("colCurrency").Value = CurrencySym
                        ' The amount is read again with DBGetDecimal, so the cell holds a Decimal
                        ' equal to the one tested. For example, Col1 = 150.50 puts 150.50 here
                        ' with GHC beside it, while Col1 = 0.00 would have sent this slot to the
                        ' hidden branch instead.
                        dgvFees.Rows(0).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col1"))
                        ' colColumnName holds the slot number on every row, shown or hidden. This
                        ' keeps each row's slot known even when its other cells are left unset.
                        dgvFees.Rows(0).Cells("colColumnName").Value = 1
                        ' Slots are checked in ascending order, and each shown slot overwrites
                        ' RowCount with its own number, so the last shown slot wins.
                        RowCount = 1
                    Else
                        ' A hidden row gets only its slot number. This branch sets none of
                        ' colName, colNo, colFeeName, colCurrency or colAmount.
                        dgvFees.Rows(0).Cells("colColumnName").Value = 1
                        ' Hiding works on rows 0 to 29 because AllowUserToAddRows is on while they
                        ' are added, which places the grid's uncommitted new row after them at
                        ' index 30. The DataGridView does not allow that new row to be made
                        ' invisible, and none of these Rows(n) calls reach it.
                        dgvFees.Rows(0).Visible = False
                    End If
                Else
                    ' A missing name hides the slot whatever its amount is, so an amount stored
                    ' without a name never appears in the grid.
                    dgvFees.Rows(0).Cells("colColumnName").Value = 1
                    ' For example, an empty ColName1 with Col1 = 200 comes here. Row 0 keeps slot
                    ' number 1 in colColumnName and is hidden, and RowCount is left as it was.
                    dgvFees.Rows(0).Visible = False

                End If


                ' Slots 2 to 30 repeat the checks made for slot 1, with the grid row index one
                ' less than the slot number. A change to the rule for one slot has to be made in
                ' all thirty.
                If General.DBGetText(rst.Item("ColName2")) <> Nothing Then
                    ' Slot 2 is tested only after slot 1 has been fully handled, so RowCount can
                    ' move from 1 to 2 here but never back down.
                    If General.DBGetDecimal(rst.Item("Col2")) <> 0 Then
                        dgvFees.Rows(1).Cells("colName").Value = "ColName2"
                        dgvFees.Rows(1).Cells("colNo").Value = "Col2"
                        dgvFees.Rows(1).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName2"))
                        dgvFees.Rows(1).Cells("colCurrency").Value = CurrencySym
                        dgvFees.Rows(1).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col2"))
                        dgvFees.Rows(1).Cells("colColumnName").Value = 2
                        ' No shown branch sets Visible to True. When several records match, a row
                        ' hidden while an earlier record was read stays hidden here even though
                        ' this record fills its cells.
                        RowCount = 2
                    Else
                        dgvFees.Rows(1).Cells("colColumnName").Value = 2
                        ' In the same way, when a later record hides a row that an earlier record
                        ' filled, the earlier fee name and amount stay in its cells, because this
                        ' branch writes only colColumnName.
                        dgvFees.Rows(1).Visible = False
                    End If
                Else
                    dgvFees.Rows(1).Cells("colColumnName").Value = 2
                    dgvFees.Rows(1).Visible = False

                End If

                ' From slot 3 on, each hidden branch hides the row before writing its slot number,
                ' the reverse of slots 1 and 2. The two steps set different properties of the same
                ' row, so the end state is the same either way.
                If General.DBGetText(rst.Item("ColName3")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col3")) <> 0 Then
                        dgvFees.Rows(2).Cells("colName").Value = "ColName3"
                        dgvFees.Rows(2).Cells("colNo").Value = "Col3"
                        dgvFees.Rows(2).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName3"))
                        dgvFees.Rows(2).Cells("colCurrency").Value = CurrencySym
                        dgvFees.Rows(2).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col3"))
                        dgvFees.Rows(2).Cells("colColumnName").Value = 3
                        ' Worked example with slots 1 and 3 filled and slot 2 empty: RowCount is 1
                        ' after slot 1, is left unchanged by slot 2, and becomes 3 here.
                        RowCount = 3
                    Else
                        dgvFees.Rows(2).Visible = False
                        dgvFees.Rows(2).Cells("colColumnName").Value = 3
                    End If
                Else
                    dgvFees.Rows(2).Visible = False
                    dgvFees.Rows(2).Cells("colColumnName").Value = 3

                End If
                ' Each slot reads its name column once on the hidden path and twice on the shown
                ' path, and its amount column at most twice. All of these reads come from the same
                ' current record.
                If General.DBGetText(rst.Item("ColName4")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col4")) <> 0 Then
                        dgvFees.Rows(3).Cells("colName").Value = "ColName4"
                        dgvFees.Rows(3).Cells("colNo").Value = "Col4"
                        dgvFees.Rows(3).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName4"))
                        dgvFees.Rows(3).Cells("colCurrency").Value = CurrencySym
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

                ' A slot with text in ColName5 but 0 stored in Col5 passes the first test and
                ' fails the second. Its row is hidden with slot number 5, and RowCount keeps its
                ' earlier value.
                If General.DBGetText(rst.Item("ColName5")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col5")) <> 0 Then
                        dgvFees.Rows(4).Cells("colName").Value = "ColName5"
                        dgvFees.Rows(4).Cells("colNo").Value = "Col5"
                        dgvFees.Rows(4).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName5"))
                        dgvFees.Rows(4).Cells("colCurrency").Value = CurrencySym
                        dgvFees.Rows(4).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col5"))
                        dgvFees.Rows(4).Cells("colColumnName").Value = 5
                        ' With slots 1, 2 and 5 filled and slots 3 and 4 empty, RowCount goes 1,
                        ' then 2, then jumps to 5 here. That 5 is what txtRowCount shows if no
                        ' later slot is filled.
                        RowCount = 5
                    Else
                        dgvFees.Rows(4).Visible = False
                        dgvFees.Rows(4).Cells("colColumnName").Value = 5
                    End If
                Else
                    dgvFees.Rows(4).Visible = False
                    dgvFees.Rows(4).Cells("colColumnName").Value = 5

                End If

                ' Hidden rows keep their index, so row 5 still belongs to slot 6 even when rows 2
                ' to 4 are hidden. On screen it is drawn directly under the last visible row above
                ' it.
                If General.DBGetText(rst.Item("ColName6")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col6")) <> 0 Then
                        dgvFees.Rows(5).Cells("colName").Value = "ColName6"
                        dgvFees.Rows(5).Cells("colNo").Value = "Col6"
                        dgvFees.Rows(5).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName6"))
                        dgvFees.Rows(5).Cells("colCurrency").Value = CurrencySym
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

                If General.DBGetText(rst.Item("ColName7")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col7")) <> 0 Then
                        dgvFees.Rows(6).Cells("colName").Value = "ColName7"
                        dgvFees.Rows(6).Cells("colNo").Value = "Col7"
                        dgvFees.Rows(6).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName7"))
                        dgvFees.Rows(6).Cells("colCurrency").Value = CurrencySym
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


                ' A slot with a non-empty name and a negative amount, such as Col8 = -40, passes
                ' both tests. It is shown here with -40 in colAmount, and RowCount becomes 8.
                If General.DBGetText(rst.Item("ColName8")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col8")) <> 0 Then
                        dgvFees.Rows(7).Cells("colName").Value = "ColName8"
                        dgvFees.Rows(7).Cells("colNo").Value = "Col8"
                        dgvFees.Rows(7).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName8"))
                        dgvFees.Rows(7).Cells("colCurrency").Value = CurrencySym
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

                ' Whether a database null counts as an empty name or a zero amount depends on what
                ' DBGetText and DBGetDecimal return for it. This code only compares their results
                ' with Nothing and with 0.
                If General.DBGetText(rst.Item("ColName9")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col9")) <> 0 Then
                        dgvFees.Rows(8).Cells("colName").Value = "ColName9"
                        dgvFees.Rows(8).Cells("colNo").Value = "Col9"
                        dgvFees.Rows(8).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName9"))
                        dgvFees.Rows(8).Cells("colCurrency").Value = CurrencySym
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
                ' Slot 10 is the first with a two-digit number. Its column names are ColName10 and
                ' Col10, with no padding, and it writes to row 9.
                If General.DBGetText(rst.Item("ColName10")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col10")) <> 0 Then
                        dgvFees.Rows(9).Cells("colName").Value = "ColName10"
                        dgvFees.Rows(9).Cells("colNo").Value = "Col10"
                        dgvFees.Rows(9).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName10"))
                        dgvFees.Rows(9).Cells("colCurrency").Value = CurrencySym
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
                ' Col11 is read only when ColName11 gives non-empty text. For a slot with an empty
                ' name, the amount column is not read at all.
                If General.DBGetText(rst.Item("ColName11")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col11")) <> 0 Then
                        dgvFees.Rows(10).Cells("colName").Value = "ColName11"
                        dgvFees.Rows(10).Cells("colNo").Value = "Col11"
                        dgvFees.Rows(10).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName11"))
                        dgvFees.Rows(10).Cells("colCurrency").Value = CurrencySym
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
                ' The amount test is an exact comparison with 0, so a fee of 0.01 is not zero and
                ' its slot is shown here.
                If General.DBGetText(rst.Item("ColName12")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col12")) <> 0 Then
                        dgvFees.Rows(11).Cells("colName").Value = "ColName12"
                        dgvFees.Rows(11).Cells("colNo").Value = "Col12"
                        dgvFees.Rows(11).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName12"))
                        dgvFees.Rows(11).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName13")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col13")) <> 0 Then
                        dgvFees.Rows(12).Cells("colName").Value = "ColName13"
                        dgvFees.Rows(12).Cells("colNo").Value = "Col13"
                        dgvFees.Rows(12).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName13"))
                        dgvFees.Rows(12).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName14")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col14")) <> 0 Then
                        dgvFees.Rows(13).Cells("colName").Value = "ColName14"
                        dgvFees.Rows(13).Cells("colNo").Value = "Col14"
                        dgvFees.Rows(13).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName14"))
                        dgvFees.Rows(13).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName15")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col15")) <> 0 Then
                        dgvFees.Rows(14).Cells("colName").Value = "ColName15"
                        dgvFees.Rows(14).Cells("colNo").Value = "Col15"
                        dgvFees.Rows(14).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName15"))
                        dgvFees.Rows(14).Cells("colCurrency").Value = CurrencySym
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

                ' When slot 15 is hidden and slot 16 is shown, row 14 is hidden and row 15 is
                ' visible, and RowCount becomes 16 even though only one of the two is on screen.
                If General.DBGetText(rst.Item("ColName16")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col16")) <> 0 Then
                        dgvFees.Rows(15).Cells("colName").Value = "ColName16"
                        dgvFees.Rows(15).Cells("colNo").Value = "Col16"
                        dgvFees.Rows(15).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName16"))
                        dgvFees.Rows(15).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName17")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col17")) <> 0 Then
                        dgvFees.Rows(16).Cells("colName").Value = "ColName17"
                        dgvFees.Rows(16).Cells("colNo").Value = "Col17"
                        dgvFees.Rows(16).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName17"))
                        dgvFees.Rows(16).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName18")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col18")) <> 0 Then
                        dgvFees.Rows(17).Cells("colName").Value = "ColName18"
                        dgvFees.Rows(17).Cells("colNo").Value = "Col18"
                        dgvFees.Rows(17).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName18"))
                        dgvFees.Rows(17).Cells("colCurrency").Value = CurrencySym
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

                If General.DBGetText(rst.Item("ColName19")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col19")) <> 0 Then
                        dgvFees.Rows(18).Cells("colName").Value = "ColName19"
                        dgvFees.Rows(18).Cells("colNo").Value = "Col19"
                        dgvFees.Rows(18).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName19"))
                        dgvFees.Rows(18).Cells("colCurrency").Value = CurrencySym
                        dgvFees.Rows(18).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col19"))
                        dgvFees.Rows(18).Cells("colColumnName").Value = 19
                        ' RowCount is an Int16. The largest value it can receive is 30, set at
                        ' slot 30, which is well inside that type's range.
                        RowCount = 19
                    Else
                        dgvFees.Rows(18).Visible = False
                        dgvFees.Rows(18).Cells("colColumnName").Value = 19
                    End If
                Else
                    dgvFees.Rows(18).Visible = False
                    dgvFees.Rows(18).Cells("colColumnName").Value = 19
                End If
                If General.DBGetText(rst.Item("ColName20")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col20")) <> 0 Then
                        dgvFees.Rows(19).Cells("colName").Value = "ColName20"
                        dgvFees.Rows(19).Cells("colNo").Value = "Col20"
                        dgvFees.Rows(19).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName20"))
                        dgvFees.Rows(19).Cells("colCurrency").Value = CurrencySym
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
                ' Whether a slot is shown depends only on its own two columns. Slot 21 is tested
                ' the same way whether slot 20 was shown or hidden.
                If General.DBGetText(rst.Item("ColName21")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col21")) <> 0 Then
                        dgvFees.Rows(20).Cells("colName").Value = "ColName21"
                        dgvFees.Rows(20).Cells("colNo").Value = "Col21"
                        dgvFees.Rows(20).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName21"))
                        dgvFees.Rows(20).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName22")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col22")) <> 0 Then
                        dgvFees.Rows(21).Cells("colName").Value = "ColName22"
                        dgvFees.Rows(21).Cells("colNo").Value = "Col22"
                        dgvFees.Rows(21).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName22"))
                        dgvFees.Rows(21).Cells("colCurrency").Value = CurrencySym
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
                ' Hidden rows still count in dgvFees.Rows.Count. While the loop runs, that count
                ' is thirty fee rows plus the new row, however many are shown.
                If General.DBGetText(rst.Item("ColName23")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col23")) <> 0 Then
                        dgvFees.Rows(22).Cells("colName").Value = "ColName23"
                        dgvFees.Rows(22).Cells("colNo").Value = "Col23"
                        dgvFees.Rows(22).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName23"))
                        dgvFees.Rows(22).Cells("colCurrency").Value = CurrencySym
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
                If General.DBGetText(rst.Item("ColName24")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col24")) <> 0 Then
                        dgvFees.Rows(23).Cells("colName").Value = "ColName24"
                        dgvFees.Rows(23).Cells("colNo").Value = "Col24"
                        dgvFees.Rows(23).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName24"))
                        dgvFees.Rows(23).Cells("colCurrency").Value = CurrencySym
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

                If General.DBGetText(rst.Item("ColName25")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col25")) <> 0 Then
                        dgvFees.Rows(24).Cells("colName").Value = "ColName25"
                        dgvFees.Rows(24).Cells("colNo").Value = "Col25"
                        dgvFees.Rows(24).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName25"))
                        dgvFees.Rows(24).Cells("colCurrency").Value = CurrencySym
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

                ' Each shown slot overwrites RowCount, so a hidden slot 26 after a shown slot 25
                ' leaves RowCount at 25. The value rises again only if a later slot is shown.
                If General.DBGetText(rst.Item("ColName26")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col26")) <> 0 Then
                        dgvFees.Rows(25).Cells("colName").Value = "ColName26"
                        dgvFees.Rows(25).Cells("colNo").Value = "Col26"
                        dgvFees.Rows(25).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName26"))
                        dgvFees.Rows(25).Cells("colCurrency").Value = CurrencySym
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

                If General.DBGetText(rst.Item("ColName27")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col27")) <> 0 Then
                        dgvFees.Rows(26).Cells("colName").Value = "ColName27"
                        dgvFees.Rows(26).Cells("colNo").Value = "Col27"
                        dgvFees.Rows(26).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName27"))
                        dgvFees.Rows(26).Cells("colCurrency").Value = CurrencySym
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

                If General.DBGetText(rst.Item("ColName28")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col28")) <> 0 Then
                        dgvFees.Rows(27).Cells("colName").Value = "ColName28"
                        dgvFees.Rows(27).Cells("colNo").Value = "Col28"
                        dgvFees.Rows(27).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName28"))
                        dgvFees.Rows(27).Cells("colCurrency").Value = CurrencySym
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
                ' If a read throws at a late slot such as ColName29, rows 0 to 27 already hold
                ' this record's values. Rows 28 and 29 keep what they held before, and control
                ' passes to the catch block.
                If General.DBGetText(rst.Item("ColName29")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col29")) <> 0 Then
                        dgvFees.Rows(28).Cells("colName").Value = "ColName29"
                        dgvFees.Rows(28).Cells("colNo").Value = "Col29"
                        dgvFees.Rows(28).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName29"))
                        dgvFees.Rows(28).Cells("colCurrency").Value = CurrencySym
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

                ' Slot 30 writes to row 29, the highest index the thirty added rows allow.
                If General.DBGetText(rst.Item("ColName30")) <> Nothing Then
                    If General.DBGetDecimal(rst.Item("Col30")) <> 0 Then
                        dgvFees.Rows(29).Cells("colName").Value = "ColName30"
                        dgvFees.Rows(29).Cells("colNo").Value = "Col30"
                        dgvFees.Rows(29).Cells("colFeeName").Value = General.DBGetText(rst.Item("ColName30"))
                        dgvFees.Rows(29).Cells("colCurrency").Value = CurrencySym
                        dgvFees.Rows(29).Cells("colAmount").Value = General.DBGetDecimal(rst.Item("Col30"))
                        dgvFees.Rows(29).Cells("colColumnName").Value = 30
                        ' When slot 30 is shown, RowCount ends at 30 however many earlier slots
                        ' were hidden. A record with only slot 30 filled gives 30, the same as a
                        ' record with all thirty filled.
                        RowCount = 30
                    Else
                        dgvFees.Rows(29).Visible = False
                        dgvFees.Rows(29).Cells("colColumnName").Value = 30
                    End If
                Else
                    ' After this branch, each of rows 0 to 29 has been written for the current
                    ' record. Only the uncommitted new row at index 30 is untouched, and it goes
                    ' away when AllowUserToAddRows is turned off after the loop.
                    dgvFees.Rows(29).Visible = False
                    dgvFees.Rows(29).Cells("colColumnName").Value = 30
                End If

            End While

            ' The reader is closed and released before the grid setting and txtRowCount are
            ' changed. A failure in those later steps therefore finds rst already set to Nothing
            ' in the catch block.
            rst.Close()
            rst = Nothing

            ' This point and the next line are reached only when every record was read and every
            ' cell written without an exception.
            dgvFees.AllowUserToAddRows = False

            ' RowCount is an Int16 and is converted to text here. It shows 0 when no slot was
            ' shown or no record matched.
            txtRowCount.Text = RowCount


        Catch ex As Exception
            ' Any failure in the query, the reader or a grid cell ends up here. The grid keeps
            ' whatever rows were filled before the failure, and txtRowCount is not updated. The
            ' error is written to the log, and the same message with its stack trace is emailed.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' message is built from the same parts given to WriteToErrorLog, joined by line
            ' breaks: the exception message, its stack trace, then the word Error.
            Dim message As String

            message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' SendEmail runs before the reader close below. An exception thrown by it or by
            ' WriteToErrorLog leaves this catch block at once and goes to the caller before that
            ' close runs.
            General.SendEmail(message)
            ' rst is still Nothing when CreateReader itself failed. It is also already Nothing
            ' when the failure came after the normal close. The reader is closed here only when
            ' one is still held.
            If rst IsNot Nothing Then

                ' Closing and then dropping the reader here matches the normal path above, where
                ' the reader is also closed before rst is set to Nothing.
                rst.Close()
                rst = Nothing
            End If
        End Try

    End Sub

#End Region


End Class
