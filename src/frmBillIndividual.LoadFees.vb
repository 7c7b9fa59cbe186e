Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports WebCam_Capture

Partial Public Class frmBillIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dgvFees with the fee lines of one student's bill for the ticked term and the chosen
    ''' academic year, then puts the highest shown fee number in txtRowCount. It reads
    ''' tblStudentBill through General.CreateReader and maps fee columns 1 to 30 onto grid rows 0 to
    ''' 29. Any row whose fee has no name or a zero amount is hidden. On an exception it logs and
    ''' e-mails the error, closes the reader, resets the grid and the count, and shows a message
    ''' box.
    ''' </summary>
    Private Sub LoadFees(ByVal Text As String)

        ' This runs before any rows are added, and the Catch makes the same call, so a failed load
        ' gets the same reset the method starts with.
        ClearDataGridViewContent()
        ' This is set back to False at the end of the Try block, or in the Catch if anything in
        ' the load throws.
        dgvFees.AllowUserToAddRows = True

        ' fee option
        Dim lblFee As New Label
        Dim chk As New CheckBox
        Dim lblDescription As New Label
        Dim lblAmount As New Label

        ' It gets its value inside the Try, so an exception from General.DBText while the query is
        ' being built is handled by the Catch.
        Dim sSQL As String
        Dim sTerm As String = Nothing
        ' It is declared outside the Try so the Catch can see it. As a reference-type local it
        ' starts as Nothing, and the Catch tests for that when CreateReader throws before
        ' assigning it.
        Dim rst As SqlDataReader

        Dim rowIndex As Integer = 1
        Dim sYear As String = "all"

        ' This starts at 0 and is raised only when a fee is shown.
        Dim noOfFees As Int16

        ' Boolean locals start as False, so the flag of each pair that the If blocks below skip
        ' keeps that default.
        Dim bIsNational As Boolean
        Dim bIsForeign As Boolean
        Dim bIsMale As Boolean
        Dim bIsFemale As Boolean

        ' Any ResidenceType other than 1 sets bIsForeign. Only one flag of the pair is ever set.
        If ResidenceType = 1 Then
            ' The string "True" converts to the Boolean True.
            bIsNational = "True"
        Else
            bIsForeign = "True"
        End If

        ' Any Gender other than 1 sets bIsFemale.
        If Gender = 1 Then
            ' As with the residence pair, a Gender of 1 makes bIsMale True and leaves bIsFemale
            ' False. A Gender of 2, 0 or any other value gives the reverse.
            bIsMale = "True"
        Else
            bIsFemale = "True"
        End If

        If Nationality = 1 Then
            Dim bIsGhanaian As Boolean = "True"
        Else
            Dim bIsNotGhanaian As Boolean = "True"
        End If

        ' These checks run in this order, so if more than one term box is ticked the later one
        ' wins (third over second over first). If none is ticked, sTerm stays Nothing and is
        ' passed to General.DBText as it is.
        If chk1stTerm.Checked = True Then
            ' The term text goes into the query as it stands. Option Compare Text covers
            ' comparisons in this VB code only, so how "FIRST TERM" matches the stored Term values
            ' is left to the database.
            sTerm = "FIRST TERM"
        End If

        If chk2ndTerm.Checked = True Then
            ' With the first and second boxes both ticked, sTerm is set to "FIRST TERM" and then
            ' replaced here, so the query asks for the second term only.
            sTerm = "SECOND TERM"
        End If

        If chk3rdTerm.Checked = True Then
            ' Ticking all three boxes ends with "THIRD TERM". The query has one Term condition, so
            ' it asks for a single term.
            sTerm = "THIRD TERM"
        End If

        ' The bill is matched on student ID, term and academic year, each passed through
        ' General.DBText before being joined into the query.
        Try
            'get all the fees for this term

            sSQL = "SELECT * FROM tblStudentBill WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(sTerm) & " AND AcademicYear=" & General.DBText(cboAcademicYrs.Text)

            ' From here rst holds the open reader until it is closed after the loop. If anything
            ' between this call and that close throws, the Catch closes it instead.
            rst = General.CreateReader(sSQL)

            ' The 30 rows are added only when a bill exists, so Rows(0) to Rows(29) are never read
            ' on an empty result. Rows 0-29 map to fee columns 1-30.
            If rst.HasRows Then
                ' Because AllowUserToAddRows is True here, the new-row line sits after these 30
                ' rows at index 30 and does not shift the indexes 0-29 used below.
                dgvFees.Rows.Add(30)
            End If

            ' Every record writes into the same rows 0-29. When more than one bill matches, a
            ' later record overwrites the cells and the count left by an earlier one.
            While rst.Read

                ' Every fee line gets this currency. It is not read from the bill record.
                Dim sFeeCurrency As String = "GHC"

                ' FirstFeeID takes the ID of each record read, so after the loop it holds the last
                ' one. With no matching bill it keeps whatever value it had before.
                FirstFeeID = General.DBGetInteger(rst!ID)

                ' A fee is shown only when both its name ColNameN and its amount ColN are set.
                ' Comparing a String with Nothing treats Nothing as "", so an empty name counts as
                ' missing too.
                If General.DBGetText(rst!ColName1) <> Nothing Then
                    ' A Decimal used as a condition converts to Boolean, so zero hides the fee and
                    ' any nonzero amount, negative included, shows it.
                    If General.DBGetDecimal(rst!Col1) Then
                        ' colName and colNo hold the names of the source columns ("ColName1",
                        ' "Col1"), not their values.
                        dgvFees.Rows(0).Cells("colName").Value = "ColName1"
                        ' For fee 12 this pair reads "ColName12" and "Col12", so a shown row and
                        ' its source columns share the same number.
                        dgvFees.Rows(0).Cells("colNo").Value = "Col1"
                        ' The name is read from the record a second time instead of being reused
                        ' from the test above. Both calls read the same field of the same record.
                        dgvFees.Rows(0).Cells("colFeeName").Value = General.DBGetText(rst!ColName1)
                        ' sFeeCurrency is declared inside the While, so it is set to "GHC" again
                        ' for each record read.
                        dgvFees.Rows(0).Cells("colCurrency").Value = sFeeCurrency
                        ' The Decimal itself is stored, so an amount such as -50.00 is shown with
                        ' its sign.
                        dgvFees.Rows(0).Cells("colAmount").Value = General.DBGetDecimal(rst!Col1)
                        ' colColumnName holds the 1-based fee number (row index + 1). It is
                        ' written in every branch, hidden rows included, so all 30 rows carry
                        ' their number.
                        dgvFees.Rows(0).Cells("colColumnName").Value = 1
                        ' This holds the highest fee number shown, not a count of visible rows.
                        ' With fees 1, 2 and 5 shown, it ends at 5, not 3.
                        noOfFees = 1
                    Else
                        ' Zero amount: the row stays in the grid with its fee number but is
                        ' hidden, so the row count stays 30 and indexes stay aligned.
                        dgvFees.Rows(0).Cells("colColumnName").Value = 1
                        ' The row is hidden, not removed, so Rows(1) to Rows(29) stay at the
                        ' indexes the later blocks write to. Removing row 0 would shift fee 2 into
                        ' row 0 and every later fee up by one.
                        dgvFees.Rows(0).Visible = False
                    End If
                Else
                    ' No fee name: the row is handled the same way as a zero amount, and the
                    ' amount column is not read.
                    dgvFees.Rows(0).Cells("colColumnName").Value = 1
                    ' On this path only colColumnName and Visible are written. colName, colNo,
                    ' colFeeName, colCurrency and colAmount are left as they were.
                    dgvFees.Rows(0).Visible = False
                End If

                ' Same rule for fee 2 in row 1. Each later block moves both the fee number and the
                ' row index up by one.
                If General.DBGetText(rst!ColName2) <> Nothing Then
                    ' The name test comes first, so Col2 is read only when ColName2 is set. A
                    ' record with ColName2 empty and Col2 at 500 still hides row 1.
                    If General.DBGetDecimal(rst!Col2) Then
                        dgvFees.Rows(1).Cells("colName").Value = "ColName2"
                        dgvFees.Rows(1).Cells("colNo").Value = "Col2"
                        dgvFees.Rows(1).Cells("colFeeName").Value = General.DBGetText(rst!ColName2)
                        dgvFees.Rows(1).Cells("colCurrency").Value = sFeeCurrency
                        ' The amount goes through DBGetDecimal twice, once for the test above and
                        ' once here. Both calls read Col2 of the current record.
                        dgvFees.Rows(1).Cells("colAmount").Value = General.DBGetDecimal(rst!Col2)
                        dgvFees.Rows(1).Cells("colColumnName").Value = 2
                        ' If fee 2 is shown, fee 1 is hidden and fees 3 to 30 are all hidden, the
                        ' loop ends with noOfFees at 2, since only the number of the last shown
                        ' fee is kept.
                        noOfFees = 2
                    Else
                        ' Hidden rows still get their fee number, so the row whose colColumnName
                        ' is 2 is Rows(1), visible or not.
                        dgvFees.Rows(1).Cells("colColumnName").Value = 2
                        dgvFees.Rows(1).Visible = False
                    End If
                Else
                    dgvFees.Rows(1).Cells("colColumnName").Value = 2
                    dgvFees.Rows(1).Visible = False
                End If

                ' Fee 3 goes to row 2. A name with an amount of 0 hides row 2 and leaves noOfFees
                ' at whatever fee 1 or fee 2 set, or 0 if neither was shown.
                If General.DBGetText(rst!ColName3) <> Nothing Then
                    If General.DBGetDecimal(rst!Col3) Then
                        dgvFees.Rows(2).Cells("colName").Value = "ColName3"
                        dgvFees.Rows(2).Cells("colNo").Value = "Col3"
                        dgvFees.Rows(2).Cells("colFeeName").Value = General.DBGetText(rst!ColName3)
                        dgvFees.Rows(2).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(2).Cells("colAmount").Value = General.DBGetDecimal(rst!Col3)
                        dgvFees.Rows(2).Cells("colColumnName").Value = 3
                        noOfFees = 3
                    Else
                        ' From this block on, Visible is set before colColumnName. Both are
                        ' written on each hidden path, so the order does not change the result.
                        dgvFees.Rows(2).Visible = False
                        dgvFees.Rows(2).Cells("colColumnName").Value = 3
                    End If
                Else
                    dgvFees.Rows(2).Visible = False
                    dgvFees.Rows(2).Cells("colColumnName").Value = 3
                End If

                ' Fee 4 in row 3: with ColName4 set, an amount of 0.01 counts as nonzero, so the
                ' fee is shown and noOfFees becomes 4.
                If General.DBGetText(rst!ColName4) <> Nothing Then
                    If General.DBGetDecimal(rst!Col4) Then
                        dgvFees.Rows(3).Cells("colName").Value = "ColName4"
                        dgvFees.Rows(3).Cells("colNo").Value = "Col4"
                        dgvFees.Rows(3).Cells("colFeeName").Value = General.DBGetText(rst!ColName4)
                        dgvFees.Rows(3).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(3).Cells("colAmount").Value = General.DBGetDecimal(rst!Col4)
                        dgvFees.Rows(3).Cells("colColumnName").Value = 4
                        ' noOfFees is assigned, not added to, so it cannot pass 30 and fits in
                        ' Int16. With fees 1 to 4 all shown it goes 1, 2, 3, 4.
                        noOfFees = 4
                    Else
                        dgvFees.Rows(3).Visible = False
                        dgvFees.Rows(3).Cells("colColumnName").Value = 4
                    End If
                Else
                    dgvFees.Rows(3).Visible = False
                    dgvFees.Rows(3).Cells("colColumnName").Value = 4
                End If

                ' For fee 5, a name with an amount of 0 takes the inner Else, and an empty
                ' ColName5 takes the outer Else. Both end with row 4 hidden and colColumnName set
                ' to 5.
                If General.DBGetText(rst!ColName5) <> Nothing Then
                    If General.DBGetDecimal(rst!Col5) Then
                        dgvFees.Rows(4).Cells("colName").Value = "ColName5"
                        dgvFees.Rows(4).Cells("colNo").Value = "Col5"
                        dgvFees.Rows(4).Cells("colFeeName").Value = General.DBGetText(rst!ColName5)
                        dgvFees.Rows(4).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(4).Cells("colAmount").Value = General.DBGetDecimal(rst!Col5)
                        dgvFees.Rows(4).Cells("colColumnName").Value = 5
                        ' This is the example from the fee 1 comment: with fees 1, 2 and 5 shown,
                        ' this is the last assignment made, which leaves 5.
                        noOfFees = 5
                    Else
                        dgvFees.Rows(4).Visible = False
                        dgvFees.Rows(4).Cells("colColumnName").Value = 5
                    End If
                Else
                    dgvFees.Rows(4).Visible = False
                    dgvFees.Rows(4).Cells("colColumnName").Value = 5
                End If

                ' Fee 6 sits in row 5. The fixed gap of one between fee number and row index (6 -
                ' 1 = 5) keeps colColumnName equal to the row index plus one.
                If General.DBGetText(rst!ColName6) <> Nothing Then
                    If General.DBGetDecimal(rst!Col6) Then
                        dgvFees.Rows(5).Cells("colName").Value = "ColName6"
                        dgvFees.Rows(5).Cells("colNo").Value = "Col6"
                        dgvFees.Rows(5).Cells("colFeeName").Value = General.DBGetText(rst!ColName6)
                        dgvFees.Rows(5).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(5).Cells("colAmount").Value = General.DBGetDecimal(rst!Col6)
                        dgvFees.Rows(5).Cells("colColumnName").Value = 6
                        ' noOfFees is a local and is only shown through txtRowCount at the end.
                        ' Nothing inside the loop reads it back.
                        noOfFees = 6
                    Else
                        dgvFees.Rows(5).Visible = False
                        dgvFees.Rows(5).Cells("colColumnName").Value = 6
                    End If
                Else
                    dgvFees.Rows(5).Visible = False
                    dgvFees.Rows(5).Cells("colColumnName").Value = 6
                End If

                ' Whatever DBGetDecimal returns for Col7 is the only amount input to the
                ' show-or-hide test. A result of 0 hides row 6 even when ColName7 is set.
                If General.DBGetText(rst!ColName7) <> Nothing Then
                    If General.DBGetDecimal(rst!Col7) Then
                        dgvFees.Rows(6).Cells("colName").Value = "ColName7"
                        dgvFees.Rows(6).Cells("colNo").Value = "Col7"
                        dgvFees.Rows(6).Cells("colFeeName").Value = General.DBGetText(rst!ColName7)
                        dgvFees.Rows(6).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(6).Cells("colAmount").Value = General.DBGetDecimal(rst!Col7)
                        dgvFees.Rows(6).Cells("colColumnName").Value = 7
                        noOfFees = 7
                    Else
                        dgvFees.Rows(6).Visible = False
                        dgvFees.Rows(6).Cells("colColumnName").Value = 7
                    End If
                Else
                    dgvFees.Rows(6).Visible = False
                    dgvFees.Rows(6).Cells("colColumnName").Value = 7
                End If

                ' Option Compare Text governs this <> test, but letter case cannot matter when the
                ' other side is Nothing, so only emptiness decides it.
                If General.DBGetText(rst!ColName8) <> Nothing Then
                    If General.DBGetDecimal(rst!Col8) Then
                        dgvFees.Rows(7).Cells("colName").Value = "ColName8"
                        dgvFees.Rows(7).Cells("colNo").Value = "Col8"
                        dgvFees.Rows(7).Cells("colFeeName").Value = General.DBGetText(rst!ColName8)
                        dgvFees.Rows(7).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(7).Cells("colAmount").Value = General.DBGetDecimal(rst!Col8)
                        dgvFees.Rows(7).Cells("colColumnName").Value = 8
                        ' If fee 8 is the last fee shown for a record, txtRowCount reads 8 even
                        ' when only fees 2 and 8 were shown.
                        noOfFees = 8
                    Else
                        dgvFees.Rows(7).Visible = False
                        dgvFees.Rows(7).Cells("colColumnName").Value = 8
                    End If
                Else
                    dgvFees.Rows(7).Visible = False
                    dgvFees.Rows(7).Cells("colColumnName").Value = 8
                End If

                ' A record with every ColName empty passes through all 30 blocks with every row
                ' hidden, and noOfFees stays 0.
                If General.DBGetText(rst!ColName9) <> Nothing Then
                    If General.DBGetDecimal(rst!Col9) Then
                        dgvFees.Rows(8).Cells("colName").Value = "ColName9"
                        dgvFees.Rows(8).Cells("colNo").Value = "Col9"
                        dgvFees.Rows(8).Cells("colFeeName").Value = General.DBGetText(rst!ColName9)
                        dgvFees.Rows(8).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(8).Cells("colAmount").Value = General.DBGetDecimal(rst!Col9)
                        dgvFees.Rows(8).Cells("colColumnName").Value = 9
                        noOfFees = 9
                    Else
                        dgvFees.Rows(8).Visible = False
                        dgvFees.Rows(8).Cells("colColumnName").Value = 9
                    End If
                Else
                    dgvFees.Rows(8).Visible = False
                    dgvFees.Rows(8).Cells("colColumnName").Value = 9
                End If

                ' Rows(9) is in range because the loop body runs only when the reader had rows,
                ' and in that case the 30 rows were added before the loop.
                If General.DBGetText(rst!ColName10) <> Nothing Then
                    If General.DBGetDecimal(rst!Col10) Then
                        dgvFees.Rows(9).Cells("colName").Value = "ColName10"
                        dgvFees.Rows(9).Cells("colNo").Value = "Col10"
                        dgvFees.Rows(9).Cells("colFeeName").Value = General.DBGetText(rst!ColName10)
                        dgvFees.Rows(9).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(9).Cells("colAmount").Value = General.DBGetDecimal(rst!Col10)
                        dgvFees.Rows(9).Cells("colColumnName").Value = 10
                        noOfFees = 10
                    Else
                        dgvFees.Rows(9).Visible = False
                        dgvFees.Rows(9).Cells("colColumnName").Value = 10
                    End If
                Else
                    dgvFees.Rows(9).Visible = False
                    dgvFees.Rows(9).Cells("colColumnName").Value = 10
                End If

                ' The fields are read as rst!ColName11 and rst!Col11. If a column with that name
                ' is missing from the result, the reader's indexer throws, and control goes to the
                ' Catch.
                If General.DBGetText(rst!ColName11) <> Nothing Then
                    If General.DBGetDecimal(rst!Col11) Then
                        dgvFees.Rows(10).Cells("colName").Value = "ColName11"
                        dgvFees.Rows(10).Cells("colNo").Value = "Col11"
                        dgvFees.Rows(10).Cells("colFeeName").Value = General.DBGetText(rst!ColName11)
                        dgvFees.Rows(10).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(10).Cells("colAmount").Value = General.DBGetDecimal(rst!Col11)
                        dgvFees.Rows(10).Cells("colColumnName").Value = 11
                        noOfFees = 11
                    Else
                        dgvFees.Rows(10).Visible = False
                        dgvFees.Rows(10).Cells("colColumnName").Value = 11
                    End If
                Else
                    dgvFees.Rows(10).Visible = False
                    dgvFees.Rows(10).Cells("colColumnName").Value = 11
                End If

                ' colFeeName below holds the stored fee name, while colName holds the literal text
                ' "ColName12". Keep the two apart when changing this block.
                If General.DBGetText(rst!ColName12) <> Nothing Then
                    If General.DBGetDecimal(rst!Col12) Then
                        dgvFees.Rows(11).Cells("colName").Value = "ColName12"
                        dgvFees.Rows(11).Cells("colNo").Value = "Col12"
                        dgvFees.Rows(11).Cells("colFeeName").Value = General.DBGetText(rst!ColName12)
                        dgvFees.Rows(11).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(11).Cells("colAmount").Value = General.DBGetDecimal(rst!Col12)
                        dgvFees.Rows(11).Cells("colColumnName").Value = 12
                        noOfFees = 12
                    Else
                        dgvFees.Rows(11).Visible = False
                        dgvFees.Rows(11).Cells("colColumnName").Value = 12
                    End If
                Else
                    dgvFees.Rows(11).Visible = False
                    dgvFees.Rows(11).Cells("colColumnName").Value = 12
                End If

                ' An exception at any point from here on leaves rows 0 to 11 already written for
                ' this record before the Catch resets the grid.
                If General.DBGetText(rst!ColName13) <> Nothing Then
                    If General.DBGetDecimal(rst!Col13) Then
                        dgvFees.Rows(12).Cells("colName").Value = "ColName13"
                        dgvFees.Rows(12).Cells("colNo").Value = "Col13"
                        dgvFees.Rows(12).Cells("colFeeName").Value = General.DBGetText(rst!ColName13)
                        dgvFees.Rows(12).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(12).Cells("colAmount").Value = General.DBGetDecimal(rst!Col13)
                        dgvFees.Rows(12).Cells("colColumnName").Value = 13
                        noOfFees = 13
                    Else
                        dgvFees.Rows(12).Visible = False
                        dgvFees.Rows(12).Cells("colColumnName").Value = 13
                    End If
                Else
                    dgvFees.Rows(12).Visible = False
                    dgvFees.Rows(12).Cells("colColumnName").Value = 13
                End If

                ' An amount of 0.00 converts to False just as 0 does, so trailing zeros do not
                ' make fee 14 visible.
                If General.DBGetText(rst!ColName14) <> Nothing Then
                    If General.DBGetDecimal(rst!Col14) Then
                        dgvFees.Rows(13).Cells("colName").Value = "ColName14"
                        dgvFees.Rows(13).Cells("colNo").Value = "Col14"
                        dgvFees.Rows(13).Cells("colFeeName").Value = General.DBGetText(rst!ColName14)
                        dgvFees.Rows(13).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(13).Cells("colAmount").Value = General.DBGetDecimal(rst!Col14)
                        dgvFees.Rows(13).Cells("colColumnName").Value = 14
                        noOfFees = 14
                    Else
                        dgvFees.Rows(13).Visible = False
                        dgvFees.Rows(13).Cells("colColumnName").Value = 14
                    End If
                Else
                    dgvFees.Rows(13).Visible = False
                    dgvFees.Rows(13).Cells("colColumnName").Value = 14
                End If

                ' colCurrency for fee 15 gets the same "GHC" as every other fee, whatever the bill
                ' record holds.
                If General.DBGetText(rst!ColName15) <> Nothing Then
                    If General.DBGetDecimal(rst!Col15) Then
                        dgvFees.Rows(14).Cells("colName").Value = "ColName15"
                        dgvFees.Rows(14).Cells("colNo").Value = "Col15"
                        dgvFees.Rows(14).Cells("colFeeName").Value = General.DBGetText(rst!ColName15)
                        dgvFees.Rows(14).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(14).Cells("colAmount").Value = General.DBGetDecimal(rst!Col15)
                        dgvFees.Rows(14).Cells("colColumnName").Value = 15
                        noOfFees = 15
                    Else
                        dgvFees.Rows(14).Visible = False
                        dgvFees.Rows(14).Cells("colColumnName").Value = 15
                    End If
                Else
                    dgvFees.Rows(14).Visible = False
                    dgvFees.Rows(14).Cells("colColumnName").Value = 15
                End If

                ' DBGetText is called before any DBGetDecimal, so Col16 is converted only once
                ' ColName16 has passed the name test.
                If General.DBGetText(rst!ColName16) <> Nothing Then
                    If General.DBGetDecimal(rst!Col16) Then
                        dgvFees.Rows(15).Cells("colName").Value = "ColName16"
                        dgvFees.Rows(15).Cells("colNo").Value = "Col16"
                        dgvFees.Rows(15).Cells("colFeeName").Value = General.DBGetText(rst!ColName16)
                        dgvFees.Rows(15).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(15).Cells("colAmount").Value = General.DBGetDecimal(rst!Col16)
                        dgvFees.Rows(15).Cells("colColumnName").Value = 16
                        noOfFees = 16
                    Else
                        dgvFees.Rows(15).Visible = False
                        dgvFees.Rows(15).Cells("colColumnName").Value = 16
                    End If
                Else
                    dgvFees.Rows(15).Visible = False
                    dgvFees.Rows(15).Cells("colColumnName").Value = 16
                End If

                ' Worked case for fee 17: with ColName17 set and Col17 at -20, the amount converts
                ' to True, row 16 is shown with -20, and noOfFees becomes 17.
                If General.DBGetText(rst!ColName17) <> Nothing Then
                    If General.DBGetDecimal(rst!Col17) Then
                        dgvFees.Rows(16).Cells("colName").Value = "ColName17"
                        dgvFees.Rows(16).Cells("colNo").Value = "Col17"
                        dgvFees.Rows(16).Cells("colFeeName").Value = General.DBGetText(rst!ColName17)
                        dgvFees.Rows(16).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(16).Cells("colAmount").Value = General.DBGetDecimal(rst!Col17)
                        dgvFees.Rows(16).Cells("colColumnName").Value = 17
                        noOfFees = 17
                    Else
                        dgvFees.Rows(16).Visible = False
                        dgvFees.Rows(16).Cells("colColumnName").Value = 17
                    End If
                Else
                    dgvFees.Rows(16).Visible = False
                    dgvFees.Rows(16).Cells("colColumnName").Value = 17
                End If

                ' Only the row index, the literal column names and the numbers written tell this
                ' block apart from the others. A change to the show-or-hide rule has to be made in
                ' all 30 blocks to keep the rows consistent.
                If General.DBGetText(rst!ColName18) <> Nothing Then
                    If General.DBGetDecimal(rst!Col18) Then
                        dgvFees.Rows(17).Cells("colName").Value = "ColName18"
                        dgvFees.Rows(17).Cells("colNo").Value = "Col18"
                        dgvFees.Rows(17).Cells("colFeeName").Value = General.DBGetText(rst!ColName18)
                        dgvFees.Rows(17).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(17).Cells("colAmount").Value = General.DBGetDecimal(rst!Col18)
                        dgvFees.Rows(17).Cells("colColumnName").Value = 18
                        noOfFees = 18
                    Else
                        dgvFees.Rows(17).Visible = False
                        dgvFees.Rows(17).Cells("colColumnName").Value = 18
                    End If
                Else
                    dgvFees.Rows(17).Visible = False
                    dgvFees.Rows(17).Cells("colColumnName").Value = 18
                End If

                ' If fee 18 was shown and fees 19 and 20 are both hidden, noOfFees stays 18
                ' through these two blocks.
                If General.DBGetText(rst!ColName19) <> Nothing Then
                    If General.DBGetDecimal(rst!Col19) Then
                        dgvFees.Rows(18).Cells("colName").Value = "ColName19"
                        dgvFees.Rows(18).Cells("colNo").Value = "Col19"
                        dgvFees.Rows(18).Cells("colFeeName").Value = General.DBGetText(rst!ColName19)
                        dgvFees.Rows(18).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(18).Cells("colAmount").Value = General.DBGetDecimal(rst!Col19)
                        dgvFees.Rows(18).Cells("colColumnName").Value = 19
                        noOfFees = 19
                    Else
                        dgvFees.Rows(18).Visible = False
                        dgvFees.Rows(18).Cells("colColumnName").Value = 19
                    End If
                Else
                    dgvFees.Rows(18).Visible = False
                    dgvFees.Rows(18).Cells("colColumnName").Value = 19
                End If

                ' Row 19 is the twentieth of the 30 added rows. The new-row line stays at index 30
                ' throughout, and no block writes to it.
                If General.DBGetText(rst!ColName20) <> Nothing Then
                    If General.DBGetDecimal(rst!Col20) Then
                        dgvFees.Rows(19).Cells("colName").Value = "ColName20"
                        dgvFees.Rows(19).Cells("colNo").Value = "Col20"
                        dgvFees.Rows(19).Cells("colFeeName").Value = General.DBGetText(rst!ColName20)
                        dgvFees.Rows(19).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(19).Cells("colAmount").Value = General.DBGetDecimal(rst!Col20)
                        dgvFees.Rows(19).Cells("colColumnName").Value = 20
                        noOfFees = 20
                    Else
                        dgvFees.Rows(19).Visible = False
                        dgvFees.Rows(19).Cells("colColumnName").Value = 20
                    End If
                Else
                    dgvFees.Rows(19).Visible = False
                    dgvFees.Rows(19).Cells("colColumnName").Value = 20
                End If

                ' Worked case for fee 21: with ColName21 set and Col21 at 0, the inner Else runs,
                ' row 20 is hidden, colColumnName becomes 21 and noOfFees is unchanged.
                If General.DBGetText(rst!ColName21) <> Nothing Then
                    If General.DBGetDecimal(rst!Col21) Then
                        dgvFees.Rows(20).Cells("colName").Value = "ColName21"
                        dgvFees.Rows(20).Cells("colNo").Value = "Col21"
                        dgvFees.Rows(20).Cells("colFeeName").Value = General.DBGetText(rst!ColName21)
                        dgvFees.Rows(20).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(20).Cells("colAmount").Value = General.DBGetDecimal(rst!Col21)
                        dgvFees.Rows(20).Cells("colColumnName").Value = 21
                        noOfFees = 21
                    Else
                        dgvFees.Rows(20).Visible = False
                        dgvFees.Rows(20).Cells("colColumnName").Value = 21
                    End If
                Else
                    dgvFees.Rows(20).Visible = False
                    dgvFees.Rows(20).Cells("colColumnName").Value = 21
                End If

                ' If a second matching record has ColName22 empty, this block hides row 21 and
                ' writes only the fee number, so the name and amount set while reading the first
                ' record stay in the hidden cells.
                If General.DBGetText(rst!ColName22) <> Nothing Then
                    If General.DBGetDecimal(rst!Col22) Then
                        dgvFees.Rows(21).Cells("colName").Value = "ColName22"
                        dgvFees.Rows(21).Cells("colNo").Value = "Col22"
                        dgvFees.Rows(21).Cells("colFeeName").Value = General.DBGetText(rst!ColName22)
                        dgvFees.Rows(21).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(21).Cells("colAmount").Value = General.DBGetDecimal(rst!Col22)
                        dgvFees.Rows(21).Cells("colColumnName").Value = 22
                        noOfFees = 22
                    Else
                        dgvFees.Rows(21).Visible = False
                        dgvFees.Rows(21).Cells("colColumnName").Value = 22
                    End If
                Else
                    dgvFees.Rows(21).Visible = False
                    dgvFees.Rows(21).Cells("colColumnName").Value = 22
                End If

                ' Fee 23 belongs in Rows(22). Writing to Rows(23) here would overwrite fee 24's
                ' row and leave row 22 without its values.
                If General.DBGetText(rst!ColName23) <> Nothing Then
                    If General.DBGetDecimal(rst!Col23) Then
                        dgvFees.Rows(22).Cells("colName").Value = "ColName23"
                        dgvFees.Rows(22).Cells("colNo").Value = "Col23"
                        dgvFees.Rows(22).Cells("colFeeName").Value = General.DBGetText(rst!ColName23)
                        dgvFees.Rows(22).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(22).Cells("colAmount").Value = General.DBGetDecimal(rst!Col23)
                        dgvFees.Rows(22).Cells("colColumnName").Value = 23
                        noOfFees = 23
                    Else
                        dgvFees.Rows(22).Visible = False
                        dgvFees.Rows(22).Cells("colColumnName").Value = 23
                    End If
                Else
                    dgvFees.Rows(22).Visible = False
                    dgvFees.Rows(22).Cells("colColumnName").Value = 23
                End If

                ' Fee 24 is shown only when both tests pass. A named fee with a zero amount and an
                ' amount with no name both leave row 23 hidden.
                If General.DBGetText(rst!ColName24) <> Nothing Then
                    If General.DBGetDecimal(rst!Col24) Then
                        dgvFees.Rows(23).Cells("colName").Value = "ColName24"
                        dgvFees.Rows(23).Cells("colNo").Value = "Col24"
                        dgvFees.Rows(23).Cells("colFeeName").Value = General.DBGetText(rst!ColName24)
                        dgvFees.Rows(23).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(23).Cells("colAmount").Value = General.DBGetDecimal(rst!Col24)
                        dgvFees.Rows(23).Cells("colColumnName").Value = 24
                        noOfFees = 24
                    Else
                        dgvFees.Rows(23).Visible = False
                        dgvFees.Rows(23).Cells("colColumnName").Value = 24
                    End If
                Else
                    dgvFees.Rows(23).Visible = False
                    dgvFees.Rows(23).Cells("colColumnName").Value = 24
                End If

                ' With fees 25 and 30 shown and fees 26 to 29 hidden, noOfFees becomes 25 here and
                ' then 30 at the last block.
                If General.DBGetText(rst!ColName25) <> Nothing Then
                    If General.DBGetDecimal(rst!Col25) Then
                        dgvFees.Rows(24).Cells("colName").Value = "ColName25"
                        dgvFees.Rows(24).Cells("colNo").Value = "Col25"
                        dgvFees.Rows(24).Cells("colFeeName").Value = General.DBGetText(rst!ColName25)
                        dgvFees.Rows(24).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(24).Cells("colAmount").Value = General.DBGetDecimal(rst!Col25)
                        dgvFees.Rows(24).Cells("colColumnName").Value = 25
                        noOfFees = 25
                    Else
                        dgvFees.Rows(24).Visible = False
                        dgvFees.Rows(24).Cells("colColumnName").Value = 25
                    End If
                Else
                    dgvFees.Rows(24).Visible = False
                    dgvFees.Rows(24).Cells("colColumnName").Value = 25
                End If

                If General.DBGetText(rst!ColName26) <> Nothing Then
                    If General.DBGetDecimal(rst!Col26) Then
                        dgvFees.Rows(25).Cells("colName").Value = "ColName26"
                        dgvFees.Rows(25).Cells("colNo").Value = "Col26"
                        dgvFees.Rows(25).Cells("colFeeName").Value = General.DBGetText(rst!ColName26)
                        dgvFees.Rows(25).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(25).Cells("colAmount").Value = General.DBGetDecimal(rst!Col26)
                        dgvFees.Rows(25).Cells("colColumnName").Value = 26
                        noOfFees = 26
                    Else
                        dgvFees.Rows(25).Visible = False
                        dgvFees.Rows(25).Cells("colColumnName").Value = 26
                    End If
                Else
                    dgvFees.Rows(25).Visible = False
                    dgvFees.Rows(25).Cells("colColumnName").Value = 26
                End If

                ' ColName27 and Col27 are read by name from the same record, so their position
                ' among the table's columns does not matter.
                If General.DBGetText(rst!ColName27) <> Nothing Then
                    If General.DBGetDecimal(rst!Col27) Then
                        dgvFees.Rows(26).Cells("colName").Value = "ColName27"
                        dgvFees.Rows(26).Cells("colNo").Value = "Col27"
                        dgvFees.Rows(26).Cells("colFeeName").Value = General.DBGetText(rst!ColName27)
                        dgvFees.Rows(26).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(26).Cells("colAmount").Value = General.DBGetDecimal(rst!Col27)
                        dgvFees.Rows(26).Cells("colColumnName").Value = 27
                        noOfFees = 27
                    Else
                        dgvFees.Rows(26).Visible = False
                        dgvFees.Rows(26).Cells("colColumnName").Value = 27
                    End If
                Else
                    dgvFees.Rows(26).Visible = False
                    dgvFees.Rows(26).Cells("colColumnName").Value = 27
                End If

                If General.DBGetText(rst!ColName28) <> Nothing Then
                    If General.DBGetDecimal(rst!Col28) Then
                        dgvFees.Rows(27).Cells("colName").Value = "ColName28"
                        dgvFees.Rows(27).Cells("colNo").Value = "Col28"
                        dgvFees.Rows(27).Cells("colFeeName").Value = General.DBGetText(rst!ColName28)
                        dgvFees.Rows(27).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(27).Cells("colAmount").Value = General.DBGetDecimal(rst!Col28)
                        dgvFees.Rows(27).Cells("colColumnName").Value = 28
                        noOfFees = 28
                    Else
                        dgvFees.Rows(27).Visible = False
                        dgvFees.Rows(27).Cells("colColumnName").Value = 28
                    End If
                Else
                    dgvFees.Rows(27).Visible = False
                    dgvFees.Rows(27).Cells("colColumnName").Value = 28
                End If

                If General.DBGetText(rst!ColName29) <> Nothing Then
                    If General.DBGetDecimal(rst!Col29) Then
                        dgvFees.Rows(28).Cells("colName").Value = "ColName29"
                        dgvFees.Rows(28).Cells("colNo").Value = "Col29"
                        dgvFees.Rows(28).Cells("colFeeName").Value = General.DBGetText(rst!ColName29)
                        dgvFees.Rows(28).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(28).Cells("colAmount").Value = General.DBGetDecimal(rst!Col29)
                        dgvFees.Rows(28).Cells("colColumnName").Value = 29
                        noOfFees = 29
                    Else
                        dgvFees.Rows(28).Visible = False
                        dgvFees.Rows(28).Cells("colColumnName").Value = 29
                    End If
                Else
                    dgvFees.Rows(28).Visible = False
                    dgvFees.Rows(28).Cells("colColumnName").Value = 29
                End If

                ' Fee 30 in row 29 is the last column read, so the grid never shows more than 30
                ' fees.
                If General.DBGetText(rst!ColName30) <> Nothing Then
                    ' As in the earlier blocks, Col30 is read only after ColName30 passes the name
                    ' test. A nonzero Col30 makes this the highest number noOfFees can reach.
                    If General.DBGetDecimal(rst!Col30) Then
                        dgvFees.Rows(29).Cells("colName").Value = "ColName30"
                        dgvFees.Rows(29).Cells("colNo").Value = "Col30"
                        dgvFees.Rows(29).Cells("colFeeName").Value = General.DBGetText(rst!ColName30)
                        dgvFees.Rows(29).Cells("colCurrency").Value = sFeeCurrency
                        dgvFees.Rows(29).Cells("colAmount").Value = General.DBGetDecimal(rst!Col30)
                        dgvFees.Rows(29).Cells("colColumnName").Value = 30
                        ' 30 is the largest value noOfFees can take, well within the Int16 range.
                        noOfFees = 30
                    Else
                        dgvFees.Rows(29).Visible = False
                        dgvFees.Rows(29).Cells("colColumnName").Value = 30
                    End If
                Else
                    dgvFees.Rows(29).Visible = False
                    ' After this line, colColumnName is set on every one of rows 0 to 29, whether
                    ' the row is shown or hidden.
                    dgvFees.Rows(29).Cells("colColumnName").Value = 30
                End If
            End While

            ' The reader is closed as soon as all records are read.
            rst.Close()
            ' Setting rst to Nothing right after Close makes the Catch skip its own Close if a
            ' later line in the Try throws, so the reader is not closed twice.
            rst = Nothing

            ' Removes the empty new-row line once all 30 fee rows are filled.
            dgvFees.AllowUserToAddRows = False

            ' This shows "0" when no bill matched or no fee in it had both a name and a nonzero
            ' amount.
            txtRowCount.Text = CStr(noOfFees)

        Catch ex As Exception
            'write error to log
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The e-mail body carries the same message and stack trace as the log entry.
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' The lines after this one run only if SendEmail returns. An exception thrown by
            ' SendEmail leaves LoadFees from this point.
            General.SendEmail(body)
            'clear memory
            If Not rst Is Nothing Then
                ' This runs only when the failure came before the Close that follows the loop. If
                ' CreateReader itself threw, rst is still Nothing and this is skipped.
                rst.Close()
                rst = Nothing
            End If
            ' This is the same call the method starts with, so the grid gets that same reset
            ' whatever the failed load had written into it.
            ClearDataGridViewContent()
            ' Without this, the True set at the start of the method would stay in place after a
            ' failure. It matches the success path.
            dgvFees.AllowUserToAddRows = False
            ' This matches the "0" the success path shows when no fee is displayed, and it
            ' replaces any count left from an earlier load.
            txtRowCount.Text = "0"
            ' ex.Message appears on the second line, under a fixed first line. The stack trace
            ' goes only to the log and the e-mail.
            System.Windows.Forms.MessageBox.Show("The fees could not be loaded." & vbNewLine & ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

End Class
