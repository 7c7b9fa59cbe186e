Option Compare Text

Imports WebCam_Capture

Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Posts each row of StudentFeeArray to tblStudentBill. Columns 0, 1 and 2 of a row are the
    ''' StudentID, Term and AcademicYear, and columns 3 to 32 hold "name|amount" fee entries. It
    ''' inserts a bill when GetBill reports none and otherwise updates the slots that have a name.
    ''' The only return statement is True, so the result says nothing about success; a thrown
    ''' exception is the only failure signal a caller sees.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean
        ' StrSQL is rebuilt in full before every execution, and each statement runs before StrSQL
        ' is overwritten. No SQL text from one slot or one student reaches the next statement.
        Dim StrSQL As String
        ' NewFeeNS holds the name part and ColValN holds the amount part of the entry in array
        ' column N + 2. For example, slot 1 comes from column 3 and slot 30 from column 32.
        Dim NewFee1S As Object
        Dim ColName1 As Object
        Dim NewFee2S As Object
        Dim ColName2 As Object
        Dim NewFee3S As Object
        Dim ColName3 As Object
        Dim NewFee4S As Object
        Dim ColName4 As Object
        Dim NewFee5S As Object
        Dim ColName5 As Object
        Dim NewFee6S As Object
        Dim ColName6 As Object
        Dim NewFee7S As Object
        Dim ColName7 As Object
        Dim NewFee8S As Object
        Dim ColName8 As Object
        Dim NewFee9S As Object
        Dim ColName9 As Object
        Dim NewFee10S As Object
        Dim ColName10 As Object
        Dim NewFee11S As Object
        Dim ColName11 As Object
        Dim NewFee12S As Object
        Dim ColName12 As Object
        Dim NewFee13S As Object
        Dim ColName13 As Object
        Dim NewFee14S As Object
        Dim ColName14 As Object
        Dim NewFee15S As Object
        Dim ColName15 As Object
        Dim NewFee16S As Object
        Dim ColName16 As Object
        Dim NewFee17S As Object
        Dim ColName17 As Object
        Dim NewFee18S As Object
        Dim ColName18 As Object
        Dim NewFee19S As Object
        Dim ColName19 As Object
        Dim NewFee20S As Object
        Dim ColName20 As Object
        Dim NewFee21S As Object
        Dim ColName21 As Object
        Dim NewFee22S As Object
        Dim ColName22 As Object
        Dim NewFee23S As Object
        Dim ColName23 As Object
        Dim NewFee24S As Object
        Dim ColName24 As Object
        Dim NewFee25S As Object
        Dim ColName25 As Object
        Dim NewFee26S As Object
        Dim NewFee27S As Object
        Dim NewFee28S As Object
        Dim NewFee29S As Object
        Dim NewFee30S As Object
        ' The ColValN variables keep the amount exactly as the text after the first "|", with no
        ' trimming or numeric check in this method. For example, "Fees| 1500 " hands " 1500 " to
        ' DBNum unchanged, so the amount's format is left entirely to DBNum.
        Dim ColVal1 As Object
        Dim ColVal2 As Object
        Dim ColVal3 As Object
        Dim ColVal4 As Object
        Dim ColVal5 As Object
        Dim ColVal6 As Object
        Dim ColVal7 As Object
        Dim ColVal8 As Object
        Dim ColVal9 As Object
        Dim ColVal10 As Object
        Dim ColVal11 As Object
        Dim ColVal12 As Object
        Dim ColVal13 As Object
        Dim ColVal14 As Object
        Dim ColVal15 As Object
        Dim ColVal16 As Object
        Dim ColVal17 As Object
        Dim ColVal18 As Object
        Dim ColVal19 As Object
        Dim ColVal20 As Object
        Dim ColVal21 As Object
        Dim ColVal22 As Object
        Dim ColVal23 As Object
        Dim ColVal24 As Object
        Dim ColVal25 As Object
        Dim ColVal26 As Object
        Dim ColVal27 As Object
        Dim ColVal28 As Object
        Dim ColVal29 As Object
        Dim ColVal30 As Object

        ' Each pass handles one student row. All thirty slots are reassigned in every pass, so
        ' values never carry over from the previous student.
        For intRow = 0 To StudentFeeArray.GetUpperBound(0) - 1
            ' Under Visual Basic string comparison, an empty string equals Nothing. A missing
            ' entry and a "" entry therefore both take the Else branch.
            If StudentFeeArray(intRow, 3) <> Nothing Then
                ' The test uses <> Nothing under Option Compare Text, so a column holding a single
                ' space is not treated as empty. It reaches Split, gives one element, and Temp1(1)
                ' throws just like any other entry without "|".
                Dim Temp1 As Array
                ' A non-empty entry must contain at least one "|". Without it Temp1 has a single
                ' element, Temp1(1) is out of range, and the whole method throws. For example,
                ' "Tuition|1500" gives NewFee1S = "Tuition" and ColVal1 = "1500". With "A|B|C",
                ' only "A" and "B" are used.
                Temp1 = Split(StudentFeeArray(intRow, 3), "|")
                ' Split keeps surrounding spaces, so " Tuition |1500" gives the name " Tuition ".
                ' That exact text, spaces included, is what is passed to DBText for ColName1.
                NewFee1S = Temp1(0)
                ' An entry such as "|1500" gives an empty name and ColVal1 "1500". The INSERT
                ' still writes that amount, but the update branch skips slot 1 because it tests
                ' only the name. "Tuition|" gives ColVal1 "", which reaches DBNum as an empty
                ' string in either branch.
                ColVal1 = Temp1(1)
            Else
                ' An empty slot is stored as "" for both parts. The update branch below then skips
                ' this slot, so the fee already stored in that column stays as it was.
                NewFee1S = ""
                ' Both parts are set to a String here, so the later String.Empty tests and the
                ' DBText and DBNum calls receive a String. This holds even on the first pass, when
                ' the Object variables would otherwise still be Nothing.
                ColVal1 = ""
            End If

            ' The same pattern repeats for each remaining column, and column c always feeds slot c
            ' − 2. For example, column 4 feeds slot 2 and column 27 feeds slot 25.
            If StudentFeeArray(intRow, 4) <> Nothing Then
                ' Every slot parses into its own block-scoped Temp array, and the numbers in the
                ' Temp names do not match the slot or the column. When editing a block, go by the
                ' column index in the Split call and the NewFeeNS/ColValN pair rather than by the
                ' Temp name.
                Dim Temp3 As Array
                Temp3 = Split(StudentFeeArray(intRow, 4), "|")
                NewFee2S = Temp3(0)
                ' All thirty columns of a row are parsed before any SQL for that row runs. A
                ' missing "|" in any of columns 3 to 32 therefore throws before this student's
                ' INSERT or UPDATEs are sent, while the statements for earlier rows have already
                ' been executed.
                ColVal2 = Temp3(1)
            Else
                NewFee2S = ""
                ColVal2 = ""
            End If

            ' Column 5 gives NewFee3S and ColVal3, which go to ColName3 and Col3 in both the
            ' INSERT and the slot 3 UPDATE.
            If StudentFeeArray(intRow, 5) <> Nothing Then
                Dim Temp5 As Array
                Temp5 = Split(StudentFeeArray(intRow, 5), "|")
                NewFee3S = Temp5(0)
                ColVal3 = Temp5(1)
            Else
                NewFee3S = ""
                ColVal3 = ""
            End If

            ' The array's second dimension must reach at least index 32, because the last parse
            ' block reads column 32. A narrower array throws IndexOutOfRangeException at the first
            ' column beyond its bound, before any SQL for that row is built.
            If StudentFeeArray(intRow, 6) <> Nothing Then
                Dim Temp7 As Array
                Temp7 = Split(StudentFeeArray(intRow, 6), "|")
                NewFee4S = Temp7(0)
                ColVal4 = Temp7(1)
            Else
                NewFee4S = ""
                ColVal4 = ""
            End If

            ' Column 7 feeds slot 5. Option Compare Text makes this <> test case-insensitive, but
            ' that has no effect on the empty-or-not decision, since only an empty entry compares
            ' equal to Nothing.
            If StudentFeeArray(intRow, 7) <> Nothing Then
                Dim Temp9 As Array
                Temp9 = Split(StudentFeeArray(intRow, 7), "|")
                NewFee5S = Temp9(0)
                ColVal5 = Temp9(1)
            Else
                NewFee5S = ""
                ColVal5 = ""
            End If

            If StudentFeeArray(intRow, 8) <> Nothing Then
                Dim Temp11 As Array
                Temp11 = Split(StudentFeeArray(intRow, 8), "|")
                NewFee6S = Temp11(0)
                ColVal6 = Temp11(1)
            Else
                NewFee6S = ""
                ColVal6 = ""
            End If

            If StudentFeeArray(intRow, 9) <> Nothing Then
                Dim Temp13 As Array
                Temp13 = Split(StudentFeeArray(intRow, 9), "|")
                NewFee7S = Temp13(0)
                ColVal7 = Temp13(1)
            Else
                NewFee7S = ""
                ColVal7 = ""
            End If

            If StudentFeeArray(intRow, 10) <> Nothing Then
                Dim Temp15 As Array
                Temp15 = Split(StudentFeeArray(intRow, 10), "|")
                NewFee8S = Temp15(0)
                ColVal8 = Temp15(1)
            Else
                NewFee8S = ""
                ColVal8 = ""
            End If

            If StudentFeeArray(intRow, 11) <> Nothing Then
                Dim Temp17 As Array
                Temp17 = Split(StudentFeeArray(intRow, 11), "|")
                NewFee9S = Temp17(0)
                ColVal9 = Temp17(1)
            Else
                NewFee9S = ""
                ColVal9 = ""
            End If

            If StudentFeeArray(intRow, 12) <> Nothing Then
                Dim Temp19 As Array
                Temp19 = Split(StudentFeeArray(intRow, 12), "|")
                NewFee10S = Temp19(0)
                ColVal10 = Temp19(1)
            Else
                NewFee10S = ""
                ColVal10 = ""
            End If

            If StudentFeeArray(intRow, 13) <> Nothing Then
                Dim Temp21 As Array
                Temp21 = Split(StudentFeeArray(intRow, 13), "|")
                NewFee11S = Temp21(0)
                ColVal11 = Temp21(1)
            Else
                NewFee11S = ""
                ColVal11 = ""
            End If

            ' A single "|" entry splits into two empty strings, so slot 12 gets "" for both parts,
            ' exactly as if column 14 were empty. The update branch then skips it, while the
            ' INSERT writes DBText("") and DBNum("").
            If StudentFeeArray(intRow, 14) <> Nothing Then
                Dim Temp23 As Array
                Temp23 = Split(StudentFeeArray(intRow, 14), "|")
                NewFee12S = Temp23(0)
                ColVal12 = Temp23(1)
            Else
                NewFee12S = ""
                ColVal12 = ""
            End If

            If StudentFeeArray(intRow, 15) <> Nothing Then
                Dim Temp25 As Array
                Temp25 = Split(StudentFeeArray(intRow, 15), "|")
                NewFee13S = Temp25(0)
                ColVal13 = Temp25(1)
            Else
                NewFee13S = ""
                ColVal13 = ""
            End If

            If StudentFeeArray(intRow, 16) <> Nothing Then
                Dim Temp27 As Array
                Temp27 = Split(StudentFeeArray(intRow, 16), "|")
                NewFee14S = Temp27(0)
                ColVal14 = Temp27(1)
            Else
                NewFee14S = ""
                ColVal14 = ""
            End If

            If StudentFeeArray(intRow, 17) <> Nothing Then
                Dim Temp29 As Array
                Temp29 = Split(StudentFeeArray(intRow, 17), "|")
                NewFee15S = Temp29(0)
                ColVal15 = Temp29(1)
            Else
                NewFee15S = ""
                ColVal15 = ""
            End If

            If StudentFeeArray(intRow, 18) <> Nothing Then
                Dim Temp31 As Array
                Temp31 = Split(StudentFeeArray(intRow, 18), "|")
                NewFee16S = Temp31(0)
                ColVal16 = Temp31(1)
            Else
                NewFee16S = ""
                ColVal16 = ""
            End If

            If StudentFeeArray(intRow, 19) <> Nothing Then
                Dim Temp33 As Array
                Temp33 = Split(StudentFeeArray(intRow, 19), "|")
                NewFee17S = Temp33(0)
                ColVal17 = Temp33(1)
            Else
                NewFee17S = ""
                ColVal17 = ""
            End If

            If StudentFeeArray(intRow, 20) <> Nothing Then
                Dim Temp35 As Array
                Temp35 = Split(StudentFeeArray(intRow, 20), "|")
                NewFee18S = Temp35(0)
                ColVal18 = Temp35(1)
            Else
                NewFee18S = ""
                ColVal18 = ""
            End If

            If StudentFeeArray(intRow, 21) <> Nothing Then
                Dim Temp37 As Array
                Temp37 = Split(StudentFeeArray(intRow, 21), "|")
                NewFee19S = Temp37(0)
                ColVal19 = Temp37(1)
            Else
                NewFee19S = ""
                ColVal19 = ""
            End If

            If StudentFeeArray(intRow, 22) <> Nothing Then
                Dim Temp39 As Array
                Temp39 = Split(StudentFeeArray(intRow, 22), "|")
                NewFee20S = Temp39(0)
                ColVal20 = Temp39(1)
            Else
                NewFee20S = ""
                ColVal20 = ""
            End If

            If StudentFeeArray(intRow, 23) <> Nothing Then
                Dim Temp41 As Array
                Temp41 = Split(StudentFeeArray(intRow, 23), "|")
                NewFee21S = Temp41(0)
                ColVal21 = Temp41(1)
            Else
                NewFee21S = ""
                ColVal21 = ""
            End If

            If StudentFeeArray(intRow, 24) <> Nothing Then
                Dim Temp43 As Array
                Temp43 = Split(StudentFeeArray(intRow, 24), "|")
                NewFee22S = Temp43(0)
                ColVal22 = Temp43(1)
            Else
                NewFee22S = ""
                ColVal22 = ""
            End If

            If StudentFeeArray(intRow, 25) <> Nothing Then
                Dim Temp45 As Array
                Temp45 = Split(StudentFeeArray(intRow, 25), "|")
                NewFee23S = Temp45(0)
                ColVal23 = Temp45(1)
            Else
                NewFee23S = ""
                ColVal23 = ""
            End If

            If StudentFeeArray(intRow, 26) <> Nothing Then
                Dim Temp47 As Array
                Temp47 = Split(StudentFeeArray(intRow, 26), "|")
                NewFee24S = Temp47(0)
                ColVal24 = Temp47(1)
            Else
                NewFee24S = ""
                ColVal24 = ""
            End If

            If StudentFeeArray(intRow, 27) <> Nothing Then
                Dim Temp49 As Array
                Temp49 = Split(StudentFeeArray(intRow, 27), "|")
                NewFee25S = Temp49(0)
                ColVal25 = Temp49(1)
            Else
                NewFee25S = ""
                ColVal25 = ""
            End If

            If StudentFeeArray(intRow, 28) <> Nothing Then
                Dim Temp51 As Array
                Temp51 = Split(StudentFeeArray(intRow, 28), "|")
                NewFee26S = Temp51(0)
                ColVal26 = Temp51(1)
            Else
                NewFee26S = ""
                ColVal26 = ""
            End If

            If StudentFeeArray(intRow, 29) <> Nothing Then
                Dim Temp53 As Array
                Temp53 = Split(StudentFeeArray(intRow, 29), "|")
                NewFee27S = Temp53(0)
                ColVal27 = Temp53(1)
            Else
                NewFee27S = ""
                ColVal27 = ""
            End If

            If StudentFeeArray(intRow, 30) <> Nothing Then
                Dim Temp55 As Array
                Temp55 = Split(StudentFeeArray(intRow, 30), "|")
                NewFee28S = Temp55(0)
                ColVal28 = Temp55(1)
            Else
                NewFee28S = ""
                ColVal28 = ""
            End If

            If StudentFeeArray(intRow, 31) <> Nothing Then
                Dim Temp57 As Array
                Temp57 = Split(StudentFeeArray(intRow, 31), "|")
                NewFee29S = Temp57(0)
                ColVal29 = Temp57(1)
            Else
                NewFee29S = ""
                ColVal29 = ""
            End If

            If StudentFeeArray(intRow, 32) <> Nothing Then
                Dim Temp59 As Array
                Temp59 = Split(StudentFeeArray(intRow, 32), "|")
                NewFee30S = Temp59(0)
                ColVal30 = Temp59(1)
            Else
                NewFee30S = ""
                ColVal30 = ""
            End If

            ' GetBill receives only the student ID from column 0. Which branch runs depends
            ' entirely on its result. The UPDATE statements below match on StudentID, Term and
            ' AcademicYear.
            If GetBill(StudentFeeArray(intRow, 0)) = False Then
                'Doesn't exist, so add it
                StrSQL = "INSERT INTO tblStudentBill (StudentID,Term,AcademicYear," &
                  "ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5," &
                  "ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10," &
                  "ColName11,Col11,ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15," &
                  "ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20," &
                  "ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25," &
                  "BillDate) VALUES (" & DBText(StudentFeeArray(intRow, 0)) & ", " & DBText(StudentFeeArray(intRow, 1)) & ", " & DBText(StudentFeeArray(intRow, 2)) & ", " &
                  DBText(NewFee1S) & ", " & DBNum(ColVal1) & ", " & DBText(NewFee2S) & ", " & DBNum(ColVal2) & ", " & DBText(NewFee3S) & ", " & DBNum(ColVal3) & ", " &
                  DBText(NewFee4S) & ", " & DBNum(ColVal4) & ", " & DBText(NewFee5S) & ", " & DBNum(ColVal5) & ", " & DBText(NewFee6S) & ", " & DBNum(ColVal6) & ", " &
                  DBText(NewFee7S) & ", " & DBNum(ColVal7) & ", " & DBText(NewFee8S) & ", " & DBNum(ColVal8) & ", " & DBText(NewFee9S) & ", " & DBNum(ColVal9) & ", " &
                  DBText(NewFee10S) & ", " & DBNum(ColVal10) & ", " & DBText(NewFee11S) & ", " & DBNum(ColVal11) & ", " & DBText(NewFee12S) & ", " & DBNum(ColVal12) & ", " &
                  DBText(NewFee13S) & ", " & DBNum(ColVal13) & ", " & DBText(NewFee14S) & ", " & DBNum(ColVal14) & ", " & DBText(NewFee15S) & ", " & DBNum(ColVal15) & ", " &
                  DBText(NewFee16S) & ", " & DBNum(ColVal16) & ", " & DBText(NewFee17S) & ", " & DBNum(ColVal17) & ", " & DBText(NewFee18S) & ", " & DBNum(ColVal18) & ", " &
                  DBText(NewFee19S) & ", " & DBNum(ColVal19) & ", " & DBText(NewFee20S) & ", " & DBNum(ColVal20) & ", " & DBText(NewFee21S) & ", " & DBNum(ColVal21) & ", " &
                  DBText(NewFee22S) & ", " & DBNum(ColVal22) & ", " & DBText(NewFee23S) & ", " & DBNum(ColVal23) & ", " & DBText(NewFee24S) & ", " & DBNum(ColVal24) & ", " &
                  DBText(NewFee25S) & ", " & DBNum(ColVal25) & ", " & DBDate(Today()) & ")"
                ' The INSERT column list and its VALUES list must stay in the same order and the
                ' same count. That is 3 key values, 25 name/amount pairs and BillDate, for 54 in
                ' all. A name in ColNameN is always paired with its amount in ColN, so reordering
                ' one list without the other puts fees in the wrong columns. Empty slots are still
                ' written here, through DBText("") and DBNum(""). The value returned by
                ' ExecuteSQLReturn is not used.
                ExecuteSQLReturn(StrSQL)

            Else
                'Exists, so update it
                If NewFee1S <> String.Empty Then
                    ' Each named slot is sent as its own UPDATE, so one bill can receive up to 25
                    ' separate statements. Nothing here groups them together. A slot whose name is
                    ' only spaces is not empty, so it still triggers an update. Each statement
                    ' sets only that slot's ColNameN and ColN, plus BillDate; every other column
                    ' keeps its stored value.
                    StrSQL = "UPDATE tblStudentBill SET ColName1 =" & DBText(NewFee1S) & ", Col1 =" & DBNum(ColVal1) & ", " &
                        "BillDate =" & DBDate(Today()) &
                        " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ' Every row matching all three keys is updated. BillDate is set to today by
                    ' each statement, so after any one update it already reflects the current
                    ' date.
                    ExecuteSQL(StrSQL)
                End If

                ' Slot 2 has the same rule: it runs only when NewFee2S is not empty, and it writes
                ' ColName2/Col2 together so the name and amount stay paired.
                If NewFee2S <> String.Empty Then
                    ' GetBill receives only the student ID. When it reports a bill but no stored
                    ' row has this Term and AcademicYear, every UPDATE for the row matches zero
                    ' rows, and no bill row is inserted for that term.
                    StrSQL = "UPDATE tblStudentBill SET ColName2 =" & DBText(NewFee2S) & ", Col2 =" & DBNum(ColVal2) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ' Slots are sent one statement at a time. If ExecuteSQL throws for slot 2,
                    ' slot 1's new name, amount and BillDate stay stored, and slots 3 to 25 of
                    ' this row and all later rows are never sent.
                    ExecuteSQL(StrSQL)
                End If

                ' For example, with column 5 holding "Lab|200" and columns 3 and 4 empty, this is
                ' the first statement sent for the row. If all of columns 3 to 27 are empty and
                ' GetBill reports a bill, no statement is sent at all and BillDate keeps its
                ' stored value.
                If NewFee3S <> String.Empty Then
                    ' The three WHERE keys go through DBText, the same helper used for fee names,
                    ' while amounts go through DBNum and the date through DBDate. The statement
                    ' text adds only "=", "," and " AND " around them, so each helper's output
                    ' must already be a complete SQL literal.
                    StrSQL = "UPDATE tblStudentBill SET ColName3 =" & DBText(NewFee3S) & ", Col3 =" & DBNum(ColVal3) & ", " &
                        "BillDate =" & DBDate(Today()) &
                        " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ' ExecuteSQL takes the full statement text as its only argument, and nothing
                    ' is read back from it here. This method therefore cannot tell whether any row
                    ' matched.
                    ExecuteSQL(StrSQL)
                End If
                ' Slots 4 through 25 repeat that rule. The N in NewFeeNS, ColValN, ColNameN and
                ' ColN must always match within one statement, or a fee lands in another slot's
                ' column.
                If NewFee4S <> String.Empty Then
                    ' The test is on the name after splitting. An entry like "|0" in column 6
                    ' leaves slot 4 untouched in the database, while "Books|0" writes a zero
                    ' amount through DBNum("0").
                    StrSQL = "UPDATE tblStudentBill SET ColName4 =" & DBText(NewFee4S) & ", Col4 =" & DBNum(ColVal4) & ", " &
                        "BillDate =" & DBDate(Today()) &
                        " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If
                If NewFee5S <> String.Empty Then
                    ' Duplicate names are not detected. If columns 3 and 7 both hold
                    ' "Tuition|1500", slots 1 and 5 each get their own ColName and Col pair, so
                    ' that fee appears twice in the bill row.
                    StrSQL = "UPDATE tblStudentBill SET ColName5 =" & DBText(NewFee5S) & ", Col5 =" & DBNum(ColVal5) & ", " &
                        "BillDate =" & DBDate(Today()) &
                        " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If
                If NewFee6S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName6 =" & DBText(NewFee6S) & ", Col6 =" & DBNum(ColVal6) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If
                If NewFee7S <> String.Empty Then
                    ' The extra space after "Col7 =" changes only whitespace in the statement; the
                    ' assignment has the same shape as in every other slot.
                    StrSQL = "UPDATE tblStudentBill SET ColName7 =" & DBText(NewFee7S) & ", Col7 = " & DBNum(ColVal7) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If
                If NewFee8S <> String.Empty Then
                    ' Within one row the slots are sent in ascending order, but no UPDATE reads
                    ' what another wrote. Their order matters only for which slots are already
                    ' stored when one of them throws.
                    StrSQL = "UPDATE tblStudentBill SET ColName8 =" & DBText(NewFee8S) & ", Col8 =" & DBNum(ColVal8) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If
                If NewFee9S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName9 =" & DBText(NewFee9S) & ", Col9 =" & DBNum(ColVal9) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If
                If NewFee10S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName10 =" & DBText(NewFee10S) & ", Col10 =" & DBNum(ColVal10) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee11S <> String.Empty Then
                    ' If the same student ID appears in two array rows, the second row's branch
                    ' again depends only on GetBill's result. If GetBill then reports a bill, the
                    ' named slots of the second row overwrite the stored ones, and the unnamed
                    ' slots keep whatever the first row wrote.
                    StrSQL = "UPDATE tblStudentBill SET ColName11 =" & DBText(NewFee11S) & ", Col11 =" & DBNum(ColVal11) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee12S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName12 =" & DBText(NewFee12S) & ", Col12 =" & DBNum(ColVal12) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee13S <> String.Empty Then
                    ' Each UPDATE passes the three keys through DBText again, taken from the same
                    ' array cells each time. All of a row's statements therefore target the same
                    ' bill row or rows.
                    StrSQL = "UPDATE tblStudentBill SET ColName13 =" & DBText(NewFee13S) & ", Col13 =" & DBNum(ColVal13) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee14S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName14 =" & DBText(NewFee14S) & ", Col14 =" & DBNum(ColVal14) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee15S <> String.Empty Then
                    ' A run can send up to 25 UPDATEs per student. For 40 students with full bills
                    ' that is 1,000 separate ExecuteSQL calls.
                    StrSQL = "UPDATE tblStudentBill SET ColName15 =" & DBText(NewFee15S) & ", Col15 =" & DBNum(ColVal15) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee16S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName16 =" & DBText(NewFee16S) & ", Col16 =" & DBNum(ColVal16) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee17S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName17 =" & DBText(NewFee17S) & ", Col17 =" & DBNum(ColVal17) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee18S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName18 =" & DBText(NewFee18S) & ", Col18 =" & DBNum(ColVal18) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee19S <> String.Empty Then
                    ' An entry such as "Transport|abc" still reaches this branch, with ColVal17
                    ' "abc". The name test alone decides, so whatever DBNum does with non-numeric
                    ' text applies here.
                    StrSQL = "UPDATE tblStudentBill SET ColName19 =" & DBText(NewFee19S) & ", Col19 =" & DBNum(ColVal19) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee20S <> String.Empty Then
                    ' The name and the amount for slot 20 are set in one statement together with
                    ' BillDate. ColName20 is never left holding a new name alongside an old Col20
                    ' amount, even if a later slot throws.
                    StrSQL = "UPDATE tblStudentBill SET ColName20 =" & DBText(NewFee20S) & ", Col20 =" & DBNum(ColVal20) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee21S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName21 =" & DBText(NewFee21S) & ", Col21 =" & DBNum(ColVal21) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee22S <> String.Empty Then
                    ' Columns of tblStudentBill other than the slot pairs, StudentID, Term,
                    ' AcademicYear and BillDate are named by neither branch. They are left to the
                    ' database for a new row and untouched for an existing one.
                    StrSQL = "UPDATE tblStudentBill SET ColName22 =" & DBText(NewFee22S) & ", Col22 =" & DBNum(ColVal22) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee23S <> String.Empty Then
                    StrSQL = "UPDATE tblStudentBill SET ColName23 =" & DBText(NewFee23S) & ", Col23 =" & DBNum(ColVal23) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee24S <> String.Empty Then
                    ' ColName24 and Col24 come from column 26 of the array. Changing the array
                    ' layout means shifting this column index together with the slot numbers in
                    ' both the INSERT and the UPDATE branch.
                    StrSQL = "UPDATE tblStudentBill SET ColName24 =" & DBText(NewFee24S) & ", Col24 =" & DBNum(ColVal24) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ExecuteSQL(StrSQL)
                End If

                If NewFee25S <> String.Empty Then
                    ' DBDate(Today()) is evaluated separately for every statement. If a run
                    ' crosses midnight, later UPDATEs in the same row set BillDate to the next
                    ' day, and the last statement executed decides the stored date.
                    StrSQL = "UPDATE tblStudentBill SET ColName25 =" & DBText(NewFee25S) & ", Col25 =" & DBNum(ColVal25) & ", " &
                     "BillDate =" & DBDate(Today()) &
                     " WHERE StudentID=" & DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(intRow, 2))
                    ' After this last slot the loop moves on to the next array row. There, GetBill
                    ' is called for that row's student ID before any of its statements are built.
                    ExecuteSQL(StrSQL)
                End If

            End If
        Next

        ' This line is reached only when every statement above ran without throwing. Any earlier
        ' failure leaves the INSERTs and UPDATEs already executed for previous rows and slots in
        ' place.
        Return True
    End Function
End Class
