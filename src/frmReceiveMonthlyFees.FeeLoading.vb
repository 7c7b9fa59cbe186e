Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmReceiveMonthlyFees
    Inherits Form

    ''' <summary>
    ''' Fills dgvFee with the selected student's fee items for the term, month and academic year
    ''' chosen on the form. Unpaid bills come from the bill table and payments already made come
    ''' from the received-fee table. Any failure is logged and e-mailed rather than raised.
    ''' </summary>
    Private Sub LoadFees(Text As String)
        ' The grid is cleared before any rows are added because the fill below writes to the fixed
        ' indexes 0 to 29. Rows.Add(30) appends after whatever data rows remain, so those indexes
        ' reach the new slots only when the grid holds no data rows at this point.
        ClearDataGridViewContent()
        ' The new-row placeholder is allowed only while rows are being loaded. Both branches turn
        ' it off again after closing their reader.
        dgvFee.AllowUserToAddRows = True

        Dim lblAmount As New Label
        Dim chkAmount As New CheckBox
        Dim lblName As New Label
        Dim lblCode As New Label

        ' strTerm stays Nothing when none of the three term boxes is checked. In that state it is
        ' still passed to FindFeePaid and written into whichever query runs, through DBText.
        Dim sql As String, strTerm As String
        ' rdo3 has no initializer, so as a reference variable it starts as Nothing. The Catch
        ' block's Nothing test depends on that when the failure happens before any reader is
        ' assigned.
        Dim rdo3 As SqlDataReader
        Dim counter As Integer = 1
        Dim Col1value As String = "all"

        ' FatherValue is a Short that starts at 0. Both paths only assign slot numbers or row
        ' indexes, so it stays between 0 and 30.
        Dim FatherValue As Short
        Dim IsGhanian, IsForeign As Boolean

        ' Each pair of flags is set from one code. A value of 1 sets IsGhanian, IsFemale or
        ' IsLocal, and any other value sets IsForeign, IsMale or IsNonLocal. The flag not set
        ' keeps the Boolean default False, and the string "True" converts to True.
        If ResidenceType = 1 Then
            ' For example, a ResidenceType of 2 leaves IsGhanian False and sets IsForeign True.
            ' Exactly one flag of the pair ends True on every call, because only one branch runs.
            IsGhanian = "True"
        Else
            IsForeign = "True"
        End If

        Dim IsMale, IsFemale As Boolean
        If Gender = 1 Then
            ' Gender 1 maps to IsFemale, so a Gender of 0 or 2 gives IsMale True and IsFemale
            ' False.
            IsFemale = "True"
        Else
            IsMale = "True"
        End If

        Dim IsLocal, IsNonLocal As Boolean
        If Nationality = 1 Then
            ' Nationality drives IsLocal and IsNonLocal, not ResidenceType. A student can
            ' therefore have IsForeign and IsLocal both True, as with a ResidenceType of 2 and a
            ' Nationality of 1.
            IsLocal = "True"
        Else
            IsNonLocal = "True"
        End If

        ' The boxes are tested in this order and each match overwrites strTerm. If more than one
        ' is checked, the later test wins: third term over second, second over first.
        If chk1stTerm.Checked = True Then
            ' These three strings are the same values the term boxes' CheckedChanged handlers
            ' store in PaymentTerm. With exactly one box checked, strTerm and PaymentTerm agree.
            strTerm = "FIRST TERM"
        End If

        If chk2ndTerm.Checked = True Then
            strTerm = "SECOND TERM"
        End If

        If chk3rdTerm.Checked = True Then
            strTerm = "THIRD TERM"
        End If

        ' lcounter starts at 0 and is raised once per bill row read. After the bill loop it holds
        ' the number of matching tblStudentBill rows, and the received path leaves it at 0.
        Dim lcounter As Integer
        Try
            ' This call chooses the source of the grid. On False the grid shows the billed amounts
            ' from tblStudentBill, with nothing paid yet. Otherwise it shows one row per record in
            ' tblMonthlyFeeReceived, with amounts paid and balances.
            If FindFeePaid(strTerm, cboAcademicYear.Text, cboMonth.Text) = False Then
                ' The bill is selected by student, term, month and academic year. The received
                ' query below uses the same four filters, so both paths describe the same period.
                sql = "SELECT * FROM tblStudentBill " _
                    & "WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND " _
                    & "Term=" & General.DBText(strTerm) & " AND BillMonth=" & General.DBText(cboMonth.Text) & " AND " _
                    & "AcademicYear=" & General.DBText(cboAcademicYear.Text)
                ' The reader opened here stays open through the whole slot loop. It is closed
                ' after the loop or, when any slot assignment throws, by the Catch block.
                rdo3 = General.CreateReader(sql)
                ' HasRows is tested before the first Read. The grid rows and the two button states
                ' are therefore settled once for the whole result set, not once per bill row.
                If rdo3.HasRows Then
                    ' Thirty empty rows are created up front, one per bill slot. Grid row k-1
                    ' always holds slot k (Col1 in row 0, Col30 in row 29), whether it ends up
                    ' shown or hidden. With no bill row the grid stays empty, the loop body never
                    ' runs, and preview and print are disabled.
                    dgvFee.Rows.Add(30)
                    ' The buttons follow only whether a bill row exists. If all 30 of its slots
                    ' are hidden, preview and print are still enabled over a grid with no visible
                    ' rows.
                    btnPreview.Enabled = True
                    btnPrintFeeSchedule.Enabled = True
                Else
                    ' With no bill row, no rows are added, so the grid holds only the placeholder
                    ' row until AllowUserToAddRows is turned off after the loop.
                    btnPreview.Enabled = False
                    btnPrintFeeSchedule.Enabled = False
                End If
                ' Every bill row read writes to the same 30 grid rows. When the query returns
                ' several bills for this student and period, the values of the last one read
                ' remain, and FirstFeeID ends as that row's ID. A slot hidden while reading an
                ' earlier row is not made visible again by a later row.
                Do While rdo3.Read
                    ' The bill path always labels fees GHC. The received path takes the currency
                    ' from each record instead.
                    Dim Currency As String = "GHC"
                    ' FirstFeeID is not declared in this method, so the value assigned here
                    ' outlives the call. Each bill row read replaces it.
                    FirstFeeID = General.DBGetInteger(rdo3.Item("ID"))
                    ' A slot is shown only when its name is present and its amount is non-zero;
                    ' otherwise its row is hidden. VB compares Nothing as equal to an empty
                    ' string, so an empty name counts as absent. colColumnName is set in both
                    ' branches so that all 30 rows carry their slot number, hidden ones included.
                    If General.DBGetText(rdo3.Item("ColName1")) <> Nothing Then
                        ' The test is against exactly zero, so a negative amount still produces a
                        ' visible row. Only a slot worth 0 is hidden.
                        If General.DBGetDecimal(rdo3.Item("Col1")) <> 0 Then
                            ' colName and colNo keep the bill's column names for this slot as text
                            ' ("ColName1", "Col1"), so the row can be matched back to the bill
                            ' column it came from.
                            dgvFee.Rows(0).Cells("colName").Value = "ColName1"
                            dgvFee.Rows(0).Cells("colNo").Value = "Col1"
                            ' colFeeName is the cell the grid's validation and end-edit handlers
                            ' test for Nothing. Filling it here is what lets this row's typed
                            ' amounts be validated and totalled.
                            dgvFee.Rows(0).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName1"))
                            dgvFee.Rows(0).Cells("colCurrency").Value = Currency
                            ' The amount shown is the billed column plus whatever FindValueInArray
                            ' returns for the slot's fee code. For example, Col1 of 120.00 with a
                            ' lookup result of 15 gives 135.00.
                            dgvFee.Rows(0).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col1")) + FindValueInArray(rdo3("FeeCode1"))
                            dgvFee.Rows(0).Cells("colColumnName").Value = 1
                            ' Nothing has been paid in this path, so the total paid starts at a
                            ' Decimal zero.
                            dgvFee.Rows(0).Cells("colTotalPaid").Value = 0D
                            ' colFeeID reads FeeCode1 through DBGetInteger. The lookup above
                            ' instead receives the raw field and relies on its conversion to
                            ' FindValueInArray's Integer parameter.
                            dgvFee.Rows(0).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode1"))
                            ' Slots are handled in ascending order, so after the loop FatherValue
                            ' holds the number of the highest slot that was shown. With slots 1, 2
                            ' and 5 shown it ends at 5. It stays 0 when nothing is shown.
                            FatherValue = 1
                        Else
                            ' A hidden slot gets only its slot number. Its colFeeName, colAmount
                            ' and colTotalPaid stay empty unless an earlier bill row filled them,
                            ' so CalculateBalance and the validation handlers pass over it.
                            ' SaveFormData still loops over every row by RowCount, and it includes
                            ' hidden rows.
                            dgvFee.Rows(0).Cells("colColumnName").Value = 1
                            dgvFee.Rows(0).Visible = False
                        End If
                    Else
                        ' An absent name hides the slot even when Col1 is non-zero. For example, a
                        ' Col1 of 250 with an empty ColName1 is never shown, never totalled and
                        ' never given a fee ID.
                        dgvFee.Rows(0).Cells("colColumnName").Value = 1
                        dgvFee.Rows(0).Visible = False
                    End If

                    ' Slot 2 follows slot 1's rule one row down. In every block the grid row is
                    ' the slot number minus one, and the stored text follows the slot number, such
                    ' as "ColName2" and "Col2".
                    If General.DBGetText(rdo3.Item("ColName2")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col2")) <> 0 Then
                            dgvFee.Rows(1).Cells("colName").Value = "ColName2"
                            dgvFee.Rows(1).Cells("colNo").Value = "Col2"
                            dgvFee.Rows(1).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName2"))
                            dgvFee.Rows(1).Cells("colCurrency").Value = Currency
                            ' Col2 of 80.00 with no FeeArray match for FeeCode2 gives a colAmount
                            ' of 80.00. A match with a lookup value of 5 would raise it to 85.00.
                            dgvFee.Rows(1).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col2")) + FindValueInArray(rdo3("FeeCode2"))
                            dgvFee.Rows(1).Cells("colColumnName").Value = 2
                            ' colBalance is never set in the bill path, so it stays empty until
                            ' CalculateBalance fills it. Typing 30 against this 80.00 would give
                            ' 80 - (30 + 0) = 50.
                            dgvFee.Rows(1).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(1).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode2"))
                            ' If slot 2 is the last visible slot, FatherValue ends at 2 even
                            ' though slot 1 was shown as well. Any later slot that is shown raises
                            ' it again.
                            FatherValue = 2
                        Else
                            dgvFee.Rows(1).Cells("colColumnName").Value = 2
                            dgvFee.Rows(1).Visible = False
                        End If
                    Else
                        dgvFee.Rows(1).Cells("colColumnName").Value = 2
                        dgvFee.Rows(1).Visible = False
                    End If
                    ' Each block reads ColNameN, ColN and FeeCodeN from the current bill row, so
                    ' tblStudentBill must return all 30 sets. A column name the reader lacks makes
                    ' rdo3.Item throw, and the Catch ends the load with the earlier slots already
                    ' filled.
                    If General.DBGetText(rdo3.Item("ColName3")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col3")) <> 0 Then
                            dgvFee.Rows(2).Cells("colName").Value = "ColName3"
                            dgvFee.Rows(2).Cells("colNo").Value = "Col3"
                            dgvFee.Rows(2).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName3"))
                            dgvFee.Rows(2).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(2).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col3")) + FindValueInArray(rdo3("FeeCode3"))
                            dgvFee.Rows(2).Cells("colColumnName").Value = 3
                            ' Only colTotalPaid is given a starting value here. colID and
                            ' colOriginal are written only by the received path, so in bill rows
                            ' they stay as the added row left them.
                            dgvFee.Rows(2).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(2).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode3"))
                            FatherValue = 3
                        Else
                            dgvFee.Rows(2).Visible = False
                            dgvFee.Rows(2).Cells("colColumnName").Value = 3
                        End If
                    Else
                        dgvFee.Rows(2).Visible = False
                        dgvFee.Rows(2).Cells("colColumnName").Value = 3
                    End If
                    If General.DBGetText(rdo3.Item("ColName4")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col4")) <> 0 Then
                            dgvFee.Rows(3).Cells("colName").Value = "ColName4"
                            dgvFee.Rows(3).Cells("colNo").Value = "Col4"
                            dgvFee.Rows(3).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName4"))
                            dgvFee.Rows(3).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(3).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col4")) + FindValueInArray(rdo3("FeeCode4"))
                            dgvFee.Rows(3).Cells("colColumnName").Value = 4
                            dgvFee.Rows(3).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(3).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode4"))
                            FatherValue = 4
                        Else
                            dgvFee.Rows(3).Visible = False
                            dgvFee.Rows(3).Cells("colColumnName").Value = 4
                        End If
                    Else
                        dgvFee.Rows(3).Visible = False
                        dgvFee.Rows(3).Cells("colColumnName").Value = 4
                    End If
                    ' Slots are shown independently of each other. With slots 4 and 6 shown and
                    ' slot 5 hidden, a hidden row sits between them; the list is not closed up.
                    If General.DBGetText(rdo3.Item("ColName5")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col5")) <> 0 Then
                            dgvFee.Rows(4).Cells("colName").Value = "ColName5"
                            dgvFee.Rows(4).Cells("colNo").Value = "Col5"
                            dgvFee.Rows(4).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName5"))
                            dgvFee.Rows(4).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(4).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col5")) + FindValueInArray(rdo3("FeeCode5"))
                            dgvFee.Rows(4).Cells("colColumnName").Value = 5
                            dgvFee.Rows(4).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(4).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode5"))
                            FatherValue = 5
                        Else
                            dgvFee.Rows(4).Visible = False
                            dgvFee.Rows(4).Cells("colColumnName").Value = 5
                        End If
                    Else
                        dgvFee.Rows(4).Visible = False
                        dgvFee.Rows(4).Cells("colColumnName").Value = 5
                    End If
                    ' Option Compare Text makes this comparison case-insensitive, but against
                    ' Nothing it only separates empty names from non-empty ones. A name made only
                    ' of spaces is non-empty, so its slot is shown.
                    If General.DBGetText(rdo3.Item("ColName6")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col6")) <> 0 Then
                            dgvFee.Rows(5).Cells("colName").Value = "ColName6"
                            dgvFee.Rows(5).Cells("colNo").Value = "Col6"
                            dgvFee.Rows(5).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName6"))
                            dgvFee.Rows(5).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(5).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col6")) + FindValueInArray(rdo3("FeeCode6"))
                            dgvFee.Rows(5).Cells("colColumnName").Value = 6
                            dgvFee.Rows(5).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(5).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode6"))
                            FatherValue = 6
                        Else
                            dgvFee.Rows(5).Visible = False
                            dgvFee.Rows(5).Cells("colColumnName").Value = 6
                        End If
                    Else
                        dgvFee.Rows(5).Visible = False
                        dgvFee.Rows(5).Cells("colColumnName").Value = 6
                    End If
                    If General.DBGetText(rdo3.Item("ColName7")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col7")) <> 0 Then
                            dgvFee.Rows(6).Cells("colName").Value = "ColName7"
                            dgvFee.Rows(6).Cells("colNo").Value = "Col7"
                            dgvFee.Rows(6).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName7"))
                            dgvFee.Rows(6).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(6).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col7")) + FindValueInArray(rdo3("FeeCode7"))
                            dgvFee.Rows(6).Cells("colColumnName").Value = 7
                            dgvFee.Rows(6).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(6).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode7"))
                            FatherValue = 7
                        Else
                            dgvFee.Rows(6).Visible = False
                            dgvFee.Rows(6).Cells("colColumnName").Value = 7
                        End If
                    Else
                        dgvFee.Rows(6).Visible = False
                        dgvFee.Rows(6).Cells("colColumnName").Value = 7
                    End If
                    If General.DBGetText(rdo3.Item("ColName8")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col8")) <> 0 Then
                            dgvFee.Rows(7).Cells("colName").Value = "ColName8"
                            dgvFee.Rows(7).Cells("colNo").Value = "Col8"
                            dgvFee.Rows(7).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName8"))
                            dgvFee.Rows(7).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(7).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col8")) + FindValueInArray(rdo3("FeeCode8"))
                            dgvFee.Rows(7).Cells("colColumnName").Value = 8
                            dgvFee.Rows(7).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(7).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode8"))
                            FatherValue = 8
                        Else
                            dgvFee.Rows(7).Visible = False
                            dgvFee.Rows(7).Cells("colColumnName").Value = 8
                        End If
                    Else
                        dgvFee.Rows(7).Visible = False
                        dgvFee.Rows(7).Cells("colColumnName").Value = 8
                    End If
                    If General.DBGetText(rdo3.Item("ColName9")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col9")) <> 0 Then
                            dgvFee.Rows(8).Cells("colName").Value = "ColName9"
                            dgvFee.Rows(8).Cells("colNo").Value = "Col9"
                            dgvFee.Rows(8).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName9"))
                            dgvFee.Rows(8).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(8).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col9")) + FindValueInArray(rdo3("FeeCode9"))
                            dgvFee.Rows(8).Cells("colColumnName").Value = 9
                            dgvFee.Rows(8).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(8).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode9"))
                            FatherValue = 9
                        Else
                            dgvFee.Rows(8).Visible = False
                            dgvFee.Rows(8).Cells("colColumnName").Value = 9
                        End If
                    Else
                        dgvFee.Rows(8).Visible = False
                        dgvFee.Rows(8).Cells("colColumnName").Value = 9
                    End If
                    ' Row indexes are fixed per slot, so slot 10 always lands in grid row 9,
                    ' whatever happened to slots 1 to 9. The preview rows that SaveFormData writes
                    ' follow this same grid order, hidden rows included.
                    If General.DBGetText(rdo3.Item("ColName10")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col10")) <> 0 Then
                            dgvFee.Rows(9).Cells("colName").Value = "ColName10"
                            dgvFee.Rows(9).Cells("colNo").Value = "Col10"
                            dgvFee.Rows(9).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName10"))
                            dgvFee.Rows(9).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(9).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col10")) + FindValueInArray(rdo3("FeeCode10"))
                            dgvFee.Rows(9).Cells("colColumnName").Value = 10
                            dgvFee.Rows(9).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(9).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode10"))
                            FatherValue = 10
                        Else
                            dgvFee.Rows(9).Visible = False
                            dgvFee.Rows(9).Cells("colColumnName").Value = 10
                        End If
                    Else
                        dgvFee.Rows(9).Visible = False
                        dgvFee.Rows(9).Cells("colColumnName").Value = 10
                    End If
                    If General.DBGetText(rdo3.Item("ColName11")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col11")) <> 0 Then
                            dgvFee.Rows(10).Cells("colName").Value = "ColName11"
                            dgvFee.Rows(10).Cells("colNo").Value = "Col11"
                            dgvFee.Rows(10).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName11"))
                            dgvFee.Rows(10).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(10).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col11")) + FindValueInArray(rdo3("FeeCode11"))
                            dgvFee.Rows(10).Cells("colColumnName").Value = 11
                            dgvFee.Rows(10).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(10).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode11"))
                            FatherValue = 11
                        Else
                            dgvFee.Rows(10).Visible = False
                            dgvFee.Rows(10).Cells("colColumnName").Value = 11
                        End If
                    Else
                        dgvFee.Rows(10).Visible = False
                        dgvFee.Rows(10).Cells("colColumnName").Value = 11
                    End If
                    If General.DBGetText(rdo3.Item("ColName12")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col12")) <> 0 Then
                            dgvFee.Rows(11).Cells("colName").Value = "ColName12"
                            dgvFee.Rows(11).Cells("colNo").Value = "Col12"
                            dgvFee.Rows(11).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName12"))
                            dgvFee.Rows(11).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(11).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col12")) + FindValueInArray(rdo3("FeeCode12"))
                            dgvFee.Rows(11).Cells("colColumnName").Value = 12
                            dgvFee.Rows(11).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(11).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode12"))
                            FatherValue = 12
                        Else
                            dgvFee.Rows(11).Visible = False
                            dgvFee.Rows(11).Cells("colColumnName").Value = 12
                        End If
                    Else
                        dgvFee.Rows(11).Visible = False
                        dgvFee.Rows(11).Cells("colColumnName").Value = 12
                    End If
                    If General.DBGetText(rdo3.Item("ColName13")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col13")) <> 0 Then
                            dgvFee.Rows(12).Cells("colName").Value = "ColName13"
                            dgvFee.Rows(12).Cells("colNo").Value = "Col13"
                            dgvFee.Rows(12).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName13"))
                            dgvFee.Rows(12).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(12).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col13")) + FindValueInArray(rdo3("FeeCode13"))
                            dgvFee.Rows(12).Cells("colColumnName").Value = 13
                            dgvFee.Rows(12).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(12).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode13"))
                            FatherValue = 13
                        Else
                            dgvFee.Rows(12).Visible = False
                            dgvFee.Rows(12).Cells("colColumnName").Value = 13
                        End If
                    Else
                        dgvFee.Rows(12).Visible = False
                        dgvFee.Rows(12).Cells("colColumnName").Value = 13
                    End If
                    If General.DBGetText(rdo3.Item("ColName14")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col14")) <> 0 Then
                            dgvFee.Rows(13).Cells("colName").Value = "ColName14"
                            dgvFee.Rows(13).Cells("colNo").Value = "Col14"
                            dgvFee.Rows(13).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName14"))
                            dgvFee.Rows(13).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(13).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col14")) + FindValueInArray(rdo3("FeeCode14"))
                            dgvFee.Rows(13).Cells("colColumnName").Value = 14
                            dgvFee.Rows(13).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(13).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode14"))
                            FatherValue = 14
                        Else
                            dgvFee.Rows(13).Visible = False
                            dgvFee.Rows(13).Cells("colColumnName").Value = 14
                        End If
                    Else
                        dgvFee.Rows(13).Visible = False
                        dgvFee.Rows(13).Cells("colColumnName").Value = 14
                    End If
                    ' A later bill row can hide a slot that an earlier bill row showed. The row is
                    ' then hidden but keeps the earlier bill's name, amount and fee ID, because
                    ' the hiding branch overwrites only colColumnName.
                    If General.DBGetText(rdo3.Item("ColName15")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col15")) <> 0 Then
                            dgvFee.Rows(14).Cells("colName").Value = "ColName15"
                            dgvFee.Rows(14).Cells("colNo").Value = "Col15"
                            dgvFee.Rows(14).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName15"))
                            dgvFee.Rows(14).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(14).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col15")) + FindValueInArray(rdo3("FeeCode15"))
                            dgvFee.Rows(14).Cells("colColumnName").Value = 15
                            dgvFee.Rows(14).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(14).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode15"))
                            FatherValue = 15
                        Else
                            dgvFee.Rows(14).Visible = False
                            dgvFee.Rows(14).Cells("colColumnName").Value = 15
                        End If
                    Else
                        dgvFee.Rows(14).Visible = False
                        dgvFee.Rows(14).Cells("colColumnName").Value = 15
                    End If
                    If General.DBGetText(rdo3.Item("ColName16")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col16")) <> 0 Then
                            dgvFee.Rows(15).Cells("colName").Value = "ColName16"
                            dgvFee.Rows(15).Cells("colNo").Value = "Col16"
                            dgvFee.Rows(15).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName16"))
                            dgvFee.Rows(15).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(15).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col16")) + FindValueInArray(rdo3("FeeCode16"))
                            dgvFee.Rows(15).Cells("colColumnName").Value = 16
                            dgvFee.Rows(15).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(15).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode16"))
                            FatherValue = 16
                        Else
                            dgvFee.Rows(15).Visible = False
                            dgvFee.Rows(15).Cells("colColumnName").Value = 16
                        End If
                    Else
                        dgvFee.Rows(15).Visible = False
                        dgvFee.Rows(15).Cells("colColumnName").Value = 16
                    End If
                    ' A row shown here can be edited. CellEndEdit recalculates only when the
                    ' edited cell is in column 6 and colFeeName is set, and every shown slot has
                    ' colFeeName set.
                    If General.DBGetText(rdo3.Item("ColName17")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col17")) <> 0 Then
                            dgvFee.Rows(16).Cells("colName").Value = "ColName17"
                            dgvFee.Rows(16).Cells("colNo").Value = "Col17"
                            dgvFee.Rows(16).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName17"))
                            dgvFee.Rows(16).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(16).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col17")) + FindValueInArray(rdo3("FeeCode17"))
                            dgvFee.Rows(16).Cells("colColumnName").Value = 17
                            dgvFee.Rows(16).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(16).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode17"))
                            FatherValue = 17
                        Else
                            dgvFee.Rows(16).Visible = False
                            dgvFee.Rows(16).Cells("colColumnName").Value = 17
                        End If
                    Else
                        dgvFee.Rows(16).Visible = False
                        dgvFee.Rows(16).Cells("colColumnName").Value = 17
                    End If
                    If General.DBGetText(rdo3.Item("ColName18")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col18")) <> 0 Then
                            dgvFee.Rows(17).Cells("colName").Value = "ColName18"
                            dgvFee.Rows(17).Cells("colNo").Value = "Col18"
                            dgvFee.Rows(17).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName18"))
                            dgvFee.Rows(17).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(17).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col18")) + FindValueInArray(rdo3("FeeCode18"))
                            dgvFee.Rows(17).Cells("colColumnName").Value = 18
                            dgvFee.Rows(17).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(17).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode18"))
                            FatherValue = 18
                        Else
                            dgvFee.Rows(17).Visible = False
                            dgvFee.Rows(17).Cells("colColumnName").Value = 18
                        End If
                    Else
                        dgvFee.Rows(17).Visible = False
                        dgvFee.Rows(17).Cells("colColumnName").Value = 18
                    End If
                    If General.DBGetText(rdo3.Item("ColName19")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col19")) <> 0 Then
                            dgvFee.Rows(18).Cells("colName").Value = "ColName19"
                            dgvFee.Rows(18).Cells("colNo").Value = "Col19"
                            dgvFee.Rows(18).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName19"))
                            dgvFee.Rows(18).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(18).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col19")) + FindValueInArray(rdo3("FeeCode19"))
                            dgvFee.Rows(18).Cells("colColumnName").Value = 19
                            dgvFee.Rows(18).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(18).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode19"))
                            FatherValue = 19
                        Else
                            dgvFee.Rows(18).Visible = False
                            dgvFee.Rows(18).Cells("colColumnName").Value = 19
                        End If
                    Else
                        dgvFee.Rows(18).Visible = False
                        dgvFee.Rows(18).Cells("colColumnName").Value = 19
                    End If
                    ' FindValueInArray scans every cell of FeeArray on each call. Loading one bill
                    ' row therefore costs one full scan per shown slot, up to 30 scans per bill
                    ' row.
                    If General.DBGetText(rdo3.Item("ColName20")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col20")) <> 0 Then
                            dgvFee.Rows(19).Cells("colName").Value = "ColName20"
                            dgvFee.Rows(19).Cells("colNo").Value = "Col20"
                            dgvFee.Rows(19).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName20"))
                            dgvFee.Rows(19).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(19).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col20")) + FindValueInArray(rdo3("FeeCode20"))
                            dgvFee.Rows(19).Cells("colColumnName").Value = 20
                            dgvFee.Rows(19).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(19).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode20"))
                            FatherValue = 20
                        Else
                            dgvFee.Rows(19).Visible = False
                            dgvFee.Rows(19).Cells("colColumnName").Value = 20
                        End If
                    Else
                        dgvFee.Rows(19).Visible = False
                        dgvFee.Rows(19).Cells("colColumnName").Value = 20
                    End If
                    If General.DBGetText(rdo3.Item("ColName21")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col21")) <> 0 Then
                            dgvFee.Rows(20).Cells("colName").Value = "ColName21"
                            dgvFee.Rows(20).Cells("colNo").Value = "Col21"
                            dgvFee.Rows(20).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName21"))
                            dgvFee.Rows(20).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(20).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col21")) + FindValueInArray(rdo3("FeeCode21"))
                            dgvFee.Rows(20).Cells("colColumnName").Value = 21
                            dgvFee.Rows(20).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(20).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode21"))
                            FatherValue = 21
                        Else
                            dgvFee.Rows(20).Visible = False
                            dgvFee.Rows(20).Cells("colColumnName").Value = 21
                        End If
                    Else
                        dgvFee.Rows(20).Visible = False
                        dgvFee.Rows(20).Cells("colColumnName").Value = 21
                    End If
                    If General.DBGetText(rdo3.Item("ColName22")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col22")) <> 0 Then
                            dgvFee.Rows(21).Cells("colName").Value = "ColName22"
                            dgvFee.Rows(21).Cells("colNo").Value = "Col22"
                            dgvFee.Rows(21).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName22"))
                            dgvFee.Rows(21).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(21).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col22")) + FindValueInArray(rdo3("FeeCode22"))
                            dgvFee.Rows(21).Cells("colColumnName").Value = 22
                            dgvFee.Rows(21).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(21).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode22"))
                            FatherValue = 22
                        Else
                            dgvFee.Rows(21).Visible = False
                            dgvFee.Rows(21).Cells("colColumnName").Value = 22
                        End If
                    Else
                        dgvFee.Rows(21).Visible = False
                        dgvFee.Rows(21).Cells("colColumnName").Value = 22
                    End If
                    If General.DBGetText(rdo3.Item("ColName23")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col23")) <> 0 Then
                            dgvFee.Rows(22).Cells("colName").Value = "ColName23"
                            dgvFee.Rows(22).Cells("colNo").Value = "Col23"
                            dgvFee.Rows(22).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName23"))
                            dgvFee.Rows(22).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(22).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col23")) + FindValueInArray(rdo3("FeeCode23"))
                            dgvFee.Rows(22).Cells("colColumnName").Value = 23
                            dgvFee.Rows(22).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(22).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode23"))
                            FatherValue = 23
                        Else
                            dgvFee.Rows(22).Visible = False
                            dgvFee.Rows(22).Cells("colColumnName").Value = 23
                        End If
                    Else
                        dgvFee.Rows(22).Visible = False
                        dgvFee.Rows(22).Cells("colColumnName").Value = 23
                    End If
                    If General.DBGetText(rdo3.Item("ColName24")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col24")) <> 0 Then
                            dgvFee.Rows(23).Cells("colName").Value = "ColName24"
                            dgvFee.Rows(23).Cells("colNo").Value = "Col24"
                            dgvFee.Rows(23).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName24"))
                            dgvFee.Rows(23).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(23).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col24")) + FindValueInArray(rdo3("FeeCode24"))
                            dgvFee.Rows(23).Cells("colColumnName").Value = 24
                            dgvFee.Rows(23).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(23).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode24"))
                            FatherValue = 24
                        Else
                            dgvFee.Rows(23).Visible = False
                            dgvFee.Rows(23).Cells("colColumnName").Value = 24
                        End If
                    Else
                        dgvFee.Rows(23).Visible = False
                        dgvFee.Rows(23).Cells("colColumnName").Value = 24
                    End If
                    ' For a shown bill slot, SaveFormData takes the name, currency and amount
                    ' written in this block, colTotalPaid of 0, and whatever has been typed into
                    ' colAmtPaid, along with the balance CalculateBalance derived from it.
                    If General.DBGetText(rdo3.Item("ColName25")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col25")) <> 0 Then
                            dgvFee.Rows(24).Cells("colName").Value = "ColName25"
                            dgvFee.Rows(24).Cells("colNo").Value = "Col25"
                            dgvFee.Rows(24).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName25"))
                            dgvFee.Rows(24).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(24).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col25")) + FindValueInArray(rdo3("FeeCode25"))
                            dgvFee.Rows(24).Cells("colColumnName").Value = 25
                            dgvFee.Rows(24).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(24).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode25"))
                            FatherValue = 25
                        Else
                            dgvFee.Rows(24).Visible = False
                            dgvFee.Rows(24).Cells("colColumnName").Value = 25
                        End If
                    Else
                        dgvFee.Rows(24).Visible = False
                        dgvFee.Rows(24).Cells("colColumnName").Value = 25
                    End If
                    If General.DBGetText(rdo3.Item("ColName26")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col26")) <> 0 Then
                            dgvFee.Rows(25).Cells("colName").Value = "ColName26"
                            dgvFee.Rows(25).Cells("colNo").Value = "Col26"
                            dgvFee.Rows(25).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName26"))
                            dgvFee.Rows(25).Cells("colCurrency").Value = Currency
                            ' Only slot 26 guards against an empty FeeCode26 by adding 0 in that
                            ' case. IIf is an ordinary function, so both arguments are evaluated
                            ' before it chooses. FindValueInArray is therefore still called with
                            ' the empty code, and only its result is dropped. If that call throws,
                            ' the exception reaches the Catch below even though IIf would have
                            ' picked 0.
                            dgvFee.Rows(25).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col26")) + IIf(General.DBGetText(rdo3.Item("FeeCode26")) = String.Empty, 0, FindValueInArray(rdo3("FeeCode26")))
                            dgvFee.Rows(25).Cells("colColumnName").Value = 26
                            dgvFee.Rows(25).Cells("colTotalPaid").Value = 0D
                            ' When FeeCode26 is empty the amount above adds 0, but colFeeID still
                            ' takes whatever DBGetInteger returns for that empty field.
                            dgvFee.Rows(25).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode26"))
                            FatherValue = 26
                        Else
                            dgvFee.Rows(25).Visible = False
                            dgvFee.Rows(25).Cells("colColumnName").Value = 26
                        End If
                    Else
                        dgvFee.Rows(25).Visible = False
                        dgvFee.Rows(25).Cells("colColumnName").Value = 26
                    End If
                    If General.DBGetText(rdo3.Item("ColName27")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col27")) <> 0 Then
                            dgvFee.Rows(26).Cells("colName").Value = "ColName27"
                            dgvFee.Rows(26).Cells("colNo").Value = "Col27"
                            dgvFee.Rows(26).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName27"))
                            dgvFee.Rows(26).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(26).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col27")) + FindValueInArray(rdo3("FeeCode27"))
                            dgvFee.Rows(26).Cells("colColumnName").Value = 27
                            dgvFee.Rows(26).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(26).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode27"))
                            FatherValue = 27
                        Else
                            dgvFee.Rows(26).Visible = False
                            dgvFee.Rows(26).Cells("colColumnName").Value = 27
                        End If
                    Else
                        dgvFee.Rows(26).Visible = False
                        dgvFee.Rows(26).Cells("colColumnName").Value = 27
                    End If

                    If General.DBGetText(rdo3.Item("ColName28")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col28")) <> 0 Then
                            dgvFee.Rows(27).Cells("colName").Value = "ColName28"
                            dgvFee.Rows(27).Cells("colNo").Value = "Col28"
                            dgvFee.Rows(27).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName28"))
                            dgvFee.Rows(27).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(27).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col28")) + FindValueInArray(rdo3("FeeCode28"))
                            dgvFee.Rows(27).Cells("colColumnName").Value = 28
                            dgvFee.Rows(27).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(27).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode28"))
                            FatherValue = 28
                        Else
                            dgvFee.Rows(27).Visible = False
                            dgvFee.Rows(27).Cells("colColumnName").Value = 28
                        End If
                    Else
                        dgvFee.Rows(27).Visible = False
                        dgvFee.Rows(27).Cells("colColumnName").Value = 28
                    End If
                    If General.DBGetText(rdo3.Item("ColName29")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col29")) <> 0 Then
                            dgvFee.Rows(28).Cells("colName").Value = "ColName29"
                            dgvFee.Rows(28).Cells("colNo").Value = "Col29"
                            dgvFee.Rows(28).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName29"))
                            dgvFee.Rows(28).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(28).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col29")) + FindValueInArray(rdo3("FeeCode29"))
                            dgvFee.Rows(28).Cells("colColumnName").Value = 29
                            dgvFee.Rows(28).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(28).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode29"))
                            FatherValue = 29
                        Else
                            dgvFee.Rows(28).Visible = False
                            dgvFee.Rows(28).Cells("colColumnName").Value = 29
                        End If
                    Else
                        dgvFee.Rows(28).Visible = False
                        dgvFee.Rows(28).Cells("colColumnName").Value = 29
                    End If
                    ' Slot 30 is the last fixed slot. Grid row 29 is the highest index the bill
                    ' path writes, which matches the 30 rows added above.
                    If General.DBGetText(rdo3.Item("ColName30")) <> Nothing Then
                        If General.DBGetDecimal(rdo3.Item("Col30")) <> 0 Then
                            dgvFee.Rows(29).Cells("colName").Value = "ColName30"
                            dgvFee.Rows(29).Cells("colNo").Value = "Col30"
                            dgvFee.Rows(29).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("ColName30"))
                            dgvFee.Rows(29).Cells("colCurrency").Value = Currency
                            dgvFee.Rows(29).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("Col30")) + FindValueInArray(rdo3("FeeCode30"))
                            dgvFee.Rows(29).Cells("colColumnName").Value = 30
                            dgvFee.Rows(29).Cells("colTotalPaid").Value = 0D
                            dgvFee.Rows(29).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeCode30"))
                            ' FatherValue reaches its largest bill-path value, 30, only when slot
                            ' 30 is shown.
                            FatherValue = 30
                        Else
                            dgvFee.Rows(29).Visible = False
                            dgvFee.Rows(29).Cells("colColumnName").Value = 30
                        End If
                    Else
                        dgvFee.Rows(29).Visible = False
                        dgvFee.Rows(29).Cells("colColumnName").Value = 30
                    End If
                    lcounter = lcounter + 1
                Loop
                ' The reader is set to Nothing after closing so that the Catch block does not try
                ' to close it a second time.
                rdo3.Close()
                rdo3 = Nothing
                ' Turning this off removes the placeholder row that stood after the 30 added rows.
                ' RowCount drops back to 30, so SaveFormData, which loops to RowCount - 1, writes
                ' no row for the placeholder.
                dgvFee.AllowUserToAddRows = False
                ' The print-schedule button is enabled above when a bill exists but is hidden
                ' here. Only the received-fee path makes it visible.
                btnPrintFeeSchedule.Visible = False
            Else
                ' i is the grid row for the next received record, starting at row 0.
                Dim i As Short = 0
                ' FindFeePaid ran the same four filters against this table, so this branch runs
                ' only after that check found a matching row. Because a failed check also returns
                ' False, a database error during the check sends the load down the bill path
                ' instead.
                sql = "SELECT * FROM tblMonthlyFeeReceived " _
                    & "WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND " _
                    & "Term=" & General.DBText(strTerm) & " AND BillMonth=" & General.DBText(cboMonth.Text) & " AND " _
                    & "AcademicYear=" & General.DBText(cboAcademicYear.Text)

                ' As in the bill path, this reader stays open across the loop. It is closed either
                ' after the loop or by the Catch block.
                rdo3 = General.CreateReader(sql)
                ' The received path reuses the 30-row layout but fills it in read order, one
                ' record per row. A 31st record would index Rows(30), which throws. The Catch
                ' below then logs and e-mails the error, and the rows already filled stay on
                ' screen.
                If rdo3.HasRows Then
                    ' Rows.Add(30) runs while AllowUserToAddRows is still True. The 30 rows are
                    ' inserted ahead of the placeholder row, which is why indexes 0 to 29 address
                    ' them in both paths.
                    dgvFee.Rows.Add(30)
                End If

                ' The query has no ORDER BY, so records arrive in whatever order the database
                ' returns them. That order decides which grid row each record takes.
                Do While rdo3.Read
                    Dim Currency As String = "GHC"
                    ' Inside the Read loop HasRows is always True, so only the enabling branch can
                    ' run here. When no received record exists the loop body never runs. Both
                    ' buttons, and the visibility of the print button, then keep whatever state
                    ' they had before this call.
                    If rdo3.HasRows Then
                        btnPreview.Enabled = True
                        btnPrintFeeSchedule.Enabled = True
                    Else
                        btnPreview.Enabled = False
                        btnPrintFeeSchedule.Enabled = False
                    End If

                    ' FirstFeeID is replaced by each record's ID and read straight back for colNo.
                    ' After the loop it holds the ID of the last record read, hidden or not.
                    FirstFeeID = General.DBGetInteger(rdo3.Item("ID"))

                    ' The same visibility rule as for the bill slots applies: a record with a
                    ' missing or empty fee name, or a zero amount due, gets its row hidden.
                    If General.DBGetText(rdo3.Item("feename")) <> Nothing Then
                        ' A record whose amtdue is exactly 0 is hidden, even though it still has a
                        ' stored AmtPaid and Balance.
                        If General.DBGetDecimal(rdo3.Item("amtdue")) <> 0 Then
                            ' Every received row gets the same colName, "ColName1", and colNo
                            ' carries the record's ID instead of a column name such as "Col1". In
                            ' this path neither value identifies a bill slot.
                            dgvFee.Rows(i).Cells("colName").Value = "ColName1"
                            dgvFee.Rows(i).Cells("colNo").Value = FirstFeeID
                            dgvFee.Rows(i).Cells("colFeeName").Value = General.DBGetText(rdo3.Item("feename"))
                            ' Unlike the bill path, the currency shown comes from each record's
                            ' own feecurrency field.
                            dgvFee.Rows(i).Cells("colCurrency").Value = General.DBGetText(rdo3.Item("feecurrency"))
                            ' colAmount is amtdue as stored. Unlike the bill path, no
                            ' FindValueInArray amount is added on top.
                            dgvFee.Rows(i).Cells("colAmount").Value = General.DBGetDecimal(rdo3.Item("amtdue"))
                            ' Here colColumnName is the zero-based grid row index (0 for the first
                            ' record). The bill path stores the one-based slot number instead (1
                            ' for Col1). Code that reads this column must know which path filled
                            ' the grid.
                            dgvFee.Rows(i).Cells("colColumnName").Value = i
                            ' colAmtPaid starts blank for the payment about to be entered.
                            ' colTotalPaid and colOriginal both start at the stored AmtPaid, and
                            ' colBalance starts at the stored Balance.
                            dgvFee.Rows(i).Cells("colAmtPaid").Value = ""
                            ' Worked with CalculateBalance: a stored amtdue of 500, AmtPaid of 300
                            ' and Balance of 200 show as Amount 500, TotalPaid 300 and Balance
                            ' 200. Typing 50 as this payment recalculates Balance as 500 - (50 +
                            ' 300) = 150.
                            dgvFee.Rows(i).Cells("colBalance").Value = General.DBGetDecimal(rdo3.Item("Balance"))
                            dgvFee.Rows(i).Cells("colTotalPaid").Value = General.DBGetDecimal(rdo3.Item("AmtPaid"))
                            ' colID holds the record ID as a Decimal, while colNo above holds the
                            ' same ID as an Integer.
                            dgvFee.Rows(i).Cells("colID").Value = General.DBGetDecimal(rdo3.Item("ID"))
                            ' CalculateBalance rewrites colBalance and reads colTotalPaid without
                            ' changing it, and it never touches colOriginal. colOriginal therefore
                            ' keeps the AmtPaid value loaded here.
                            dgvFee.Rows(i).Cells("colOriginal").Value = General.DBGetDecimal(rdo3.Item("AmtPaid"))
                            ' colFeeID comes from the record's FeeID column here, whereas the bill
                            ' path takes it from the slot's FeeCodeN column.
                            dgvFee.Rows(i).Cells("colFeeID").Value = General.DBGetInteger(rdo3.Item("FeeID"))
                            ' As in the bill path, FatherValue ends at the index of the last
                            ' record shown, which is zero-based here.
                            FatherValue = i
                        Else
                            ' Like a hidden bill slot, a hidden record row gets only
                            ' colColumnName. Its colID, colAmount and payment cells stay as the
                            ' added row left them, and FatherValue does not move.
                            dgvFee.Rows(i).Cells("colColumnName").Value = i
                            dgvFee.Rows(i).Visible = False
                        End If
                    Else
                        dgvFee.Rows(i).Cells("colColumnName").Value = i
                        dgvFee.Rows(i).Visible = False
                    End If
                    ' The index advances for hidden records too. Each record therefore keeps its
                    ' own grid row, and hidden records still count toward the 30-row limit.
                    i = i + 1

                    ' In this path the print button is only ever made visible; it is hidden only
                    ' by the bill path.
                    btnPrintFeeSchedule.Visible = True
                Loop

                ' This close runs only when the loop ends normally. If a record needs a row index
                ' past 29, the Catch block closes the reader instead.
                rdo3.Close()
                rdo3 = Nothing

                ' The placeholder is turned off here as well, so both paths leave the grid without
                ' an add row once loading ends.
                dgvFee.AllowUserToAddRows = False
            End If


        Catch ex As Exception
            ' Every loading failure is written to the error log and also e-mailed. The e-mail
            ' joins the message, the stack trace and the label "Error" with line breaks.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' After a failure in either path, the rows already written stay on screen, and the
            ' button states stay as they were set before the exception.
            General.SendEmail(str)
            ' rdo3 is still Nothing when the failure came before CreateReader returned, and it is
            ' reset to Nothing after a normal close. It is closed here only when a reader was
            ' opened and not yet closed.
            If Not rdo3 Is Nothing Then
                rdo3.Close()
                rdo3 = Nothing
            End If
            ' This turns the placeholder off after a failure too. The opening lines turned it on
            ' before the Try, and a failure that comes before a path's own reset would otherwise
            ' leave it on.
            dgvFee.AllowUserToAddRows = False
        End Try
    End Sub
End Class
