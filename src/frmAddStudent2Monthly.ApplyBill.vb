Option Compare Text

Partial Public Class frmAddStudent2Monthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one bill row per student row in StudentFeeArray. It inserts a row when GetBill
    ''' returns False and otherwise updates each filled fee slot of the existing row. Columns read
    ''' per row are 0 StudentID, 1 Term, 2 AcademicYear, 3 to 32 the fee entries, 34 Class and 35
    ''' BillMonth.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean
        'Declare a string to hold the sql to be executed to create the student bill
        Dim strSQL As String
        ' These are declared once outside the loop, but both branches of every block assign all
        ' three values for each student. Nothing from the previous student carries into the next
        ' statement.
        Dim ColName1, ColName2, ColName3, ColName4, ColName5, ColName6, ColName7, ColName8 As Object
        ' Dim with one As clause types every name in the list, so all of these are Object. They
        ' take the Split parts or the empty string without conversion.
        Dim ColName9, ColName10, ColName11, ColName12, ColName13, ColName14, ColName15, ColName16, ColName17 As Object
        ' The thirty slots read array columns 3 to 32, and columns 34 and 35 are read as well, so
        ' the array's second dimension needs an upper bound of at least 35. Column 33 is not read
        ' by this method.
        Dim ColName18, ColName19, ColName20, ColName21, ColName22, ColName23, ColName24, ColName25, ColName26, ColName27, ColName28, ColName29, ColName30 As Object
        ' The Col values stay as text from the split and reach the SQL only through General.DBNum,
        ' so an amount like "1500" is handed over as the string "1500".
        Dim Col1, Col2, Col3, Col4, Col5, Col6, Col7, Col8, Col9, Col10, Col11, Col12, Col13, Col14, Col15, Col16, Col17, Col18, Col19, Col20, Col21, Col22, Col23, Col24, Col25, Col26, Col27, Col28, Col29, Col30 As Object
        ' LedgerType n fills FeeCode n in both the insert and the updates, so LedgerType7 ends up
        ' in FeeCode7.
        Dim LedgerType1, LedgerType2, LedgerType3, LedgerType4, LedgerType5, LedgerType6, LedgerType7, LedgerType8, LedgerType9, LedgerType10, LedgerType11, LedgerType12 As Object
        ' LedgerType13 to LedgerType30 complete the thirty codes, which the insert lists last,
        ' after BillDate.
        Dim LedgerType13, LedgerType14, LedgerType15, LedgerType16, LedgerType17, LedgerType18, LedgerType19, LedgerType20, LedgerType21, LedgerType22, LedgerType23, LedgerType24, LedgerType25, LedgerType26, LedgerType27, LedgerType28, LedgerType29, LedgerType30 As Object
        ' Declared outside the loop so that Next i can name it. The loop body uses it only as the
        ' array row.
        Dim i As Integer
        ' The loop stops at GetUpperBound(0) - 1, so the row at the upper bound is never read.
        ' With an array whose upper bound is 9, rows 0 to 8 are billed and row 9 is not.
        For i = 0 To StudentFeeArray.GetUpperBound(0) - 1
            'Split The fee rates into the component parts and pick out each one
            If StudentFeeArray(i, 3) <> Nothing Then
                ' Each entry must hold at least three pipe-separated parts: name, amount and code.
                ' For example, "Tuition|1500|4" gives name Tuition, amount 1500 and code 4. With
                ' fewer than three parts the index access throws and the run stops at this
                ' student. Parts past the third are dropped, and a name that itself contains a
                ' pipe shifts the amount and code one place.
                Dim FeeNameSplit1 As Array = Split(StudentFeeArray(i, 3), "|")
                ' Fee slot n is read from column n + 2, so slot 1 comes from column 3 and slot 30
                ' from column 32. The same offset holds in every block below.
                ColName1 = FeeNameSplit1(0)
                ' Split does not trim, so "Tuition |1500|4" stores the name with its trailing
                ' space, and the amount is passed on exactly as written in the entry.
                Col1 = FeeNameSplit1(1)
                ' The third part is the fee code. In both branches it goes to the FeeCode column
                ' of the same slot number.
                LedgerType1 = FeeNameSplit1(2)
            Else
                ' A Nothing or empty entry counts as no fee, since Visual Basic compares Nothing
                ' equal to the empty string. The blanks still go into the insert for a new bill,
                ' but they make the update branch skip this slot.
                ColName1 = ""
                Col1 = ""
                LedgerType1 = ""
            End If
            ' Slot 2 reads column 4: "Boarding|2500|7" gives ColName2 Boarding, Col2 2500 and
            ' LedgerType2 7, which is written to FeeCode2.
            If StudentFeeArray(i, 4) <> Nothing Then
                ' Only Nothing and the empty string fail the test above. An entry of spaces
                ' passes, Split finds no pipe and returns one part, and the read of part 1 below
                ' throws.
                Dim FeeNameSplit2 As Array = Split(StudentFeeArray(i, 4), "|")
                ColName2 = FeeNameSplit2(0)
                Col2 = FeeNameSplit2(1)
                LedgerType2 = FeeNameSplit2(2)
            Else
                ColName2 = ""
                Col2 = ""
                LedgerType2 = ""
            End If
            ' Slot 3 reads column 5. An entry "||" passes the test and splits into three empty
            ' parts, so ColName3 is empty: a new bill gets the blank slot and an existing bill
            ' skips it.
            If StudentFeeArray(i, 5) <> Nothing Then
                ' FeeNameSplit3 exists only inside this If, so each slot splits its own entry
                ' afresh and no parts pass between slots.
                Dim FeeNameSplit3 As Array = Split(StudentFeeArray(i, 5), "|")
                ColName3 = FeeNameSplit3(0)
                Col3 = FeeNameSplit3(1)
                LedgerType3 = FeeNameSplit3(2)
            Else
                ColName3 = ""
                Col3 = ""
                LedgerType3 = ""
            End If
            ' Slot 4 reads column 6. "Exam|300|" has three parts with an empty third, so
            ' LedgerType4 is empty while the name and amount are set.
            If StudentFeeArray(i, 6) <> Nothing Then
                ' Split cuts on the exact "|" character only, so an entry written with another
                ' separator, such as "Exam;300;1", gives a single part and throws at the index
                ' below.
                Dim FeeNameSplit4 As Array = Split(StudentFeeArray(i, 6), "|")
                ColName4 = FeeNameSplit4(0)
                Col4 = FeeNameSplit4(1)
                LedgerType4 = FeeNameSplit4(2)
            Else
                ColName4 = ""
                Col4 = ""
                LedgerType4 = ""
            End If
            ' Slot 5 reads column 7: "Library|200|9" gives ColName5 Library, Col5 200 and FeeCode5
            ' 9.
            If StudentFeeArray(i, 7) <> Nothing Then
                Dim FeeNameSplit5 As Array = Split(StudentFeeArray(i, 7), "|")
                ColName5 = FeeNameSplit5(0)
                Col5 = FeeNameSplit5(1)
                LedgerType5 = FeeNameSplit5(2)
            Else
                ColName5 = ""
                Col5 = ""
                LedgerType5 = ""
            End If
            ' Slot 6 reads column 8. Under Option Compare Text the test against Nothing still only
            ' separates empty from non-empty text, and case plays no part.
            If StudentFeeArray(i, 8) <> Nothing Then
                Dim FeeNameSplit6 As Array = Split(StudentFeeArray(i, 8), "|")
                ColName6 = FeeNameSplit6(0)
                Col6 = FeeNameSplit6(1)
                LedgerType6 = FeeNameSplit6(2)
            Else
                ColName6 = ""
                Col6 = ""
                LedgerType6 = ""
            End If
            ' Slot 7 reads column 9. An amount of 0, as in "Trip|0|2", still makes a filled slot,
            ' because only the name decides that.
            If StudentFeeArray(i, 9) <> Nothing Then
                Dim FeeNameSplit7 As Array = Split(StudentFeeArray(i, 9), "|")
                ColName7 = FeeNameSplit7(0)
                Col7 = FeeNameSplit7(1)
                LedgerType7 = FeeNameSplit7(2)
            Else
                ColName7 = ""
                Col7 = ""
                LedgerType7 = ""
            End If
            ' Slot 8 reads column 10. The parts are taken by position only, so "1500|Tuition|4"
            ' stores 1500 as the name and Tuition as the amount.
            If StudentFeeArray(i, 10) <> Nothing Then
                Dim FeeNameSplit8 As Array = Split(StudentFeeArray(i, 10), "|")
                ColName8 = FeeNameSplit8(0)
                Col8 = FeeNameSplit8(1)
                LedgerType8 = FeeNameSplit8(2)
            Else
                ColName8 = ""
                Col8 = ""
                LedgerType8 = ""
            End If
            ' Slot 9 reads column 11: "Sports|150|3" gives ColName9 Sports, Col9 150 and FeeCode9
            ' 3.
            If StudentFeeArray(i, 11) <> Nothing Then
                Dim FeeNameSplit9 As Array = Split(StudentFeeArray(i, 11), "|")
                ColName9 = FeeNameSplit9(0)
                Col9 = FeeNameSplit9(1)
                LedgerType9 = FeeNameSplit9(2)
            Else
                ColName9 = ""
                Col9 = ""
                LedgerType9 = ""
            End If
            ' Slot 10 reads column 12. The slots are parsed in order, so a bad entry here throws
            ' after slots 1 to 9 are parsed but before any SQL for this student runs.
            If StudentFeeArray(i, 12) <> Nothing Then
                Dim FeeNameSplit10 As Array = Split(StudentFeeArray(i, 12), "|")
                ColName10 = FeeNameSplit10(0)
                Col10 = FeeNameSplit10(1)
                LedgerType10 = FeeNameSplit10(2)
            Else
                ColName10 = ""
                Col10 = ""
                LedgerType10 = ""
            End If
            ' Slot 11 reads column 13. Filled and empty slots may alternate freely, since each
            ' slot is judged only on its own column.
            If StudentFeeArray(i, 13) <> Nothing Then
                Dim FeeNameSplit11 As Array = Split(StudentFeeArray(i, 13), "|")
                ColName11 = FeeNameSplit11(0)
                Col11 = FeeNameSplit11(1)
                LedgerType11 = FeeNameSplit11(2)
            Else
                ColName11 = ""
                Col11 = ""
                LedgerType11 = ""
            End If
            ' Slot 12 reads column 14: "Meals|800|6" gives ColName12 Meals, Col12 800 and
            ' FeeCode12 6.
            If StudentFeeArray(i, 14) <> Nothing Then
                Dim FeeNameSplit12 As Array = Split(StudentFeeArray(i, 14), "|")
                ColName12 = FeeNameSplit12(0)
                Col12 = FeeNameSplit12(1)
                LedgerType12 = FeeNameSplit12(2)
            Else
                ColName12 = ""
                Col12 = ""
                LedgerType12 = ""
            End If
            ' Slot 13 reads column 15. A name holding a pipe, as in "Lab|Kit|450|5", gives the
            ' name Lab, the amount Kit and the code 450.
            If StudentFeeArray(i, 15) <> Nothing Then
                Dim FeeNameSplit13 As Array = Split(StudentFeeArray(i, 15), "|")
                ColName13 = FeeNameSplit13(0)
                Col13 = FeeNameSplit13(1)
                LedgerType13 = FeeNameSplit13(2)
            Else
                ColName13 = ""
                Col13 = ""
                LedgerType13 = ""
            End If
            ' Slot 14 reads column 16, and its three values feed only ColName14, Col14 and
            ' FeeCode14 in both branches below.
            If StudentFeeArray(i, 16) <> Nothing Then
                Dim FeeNameSplit14 As Array = Split(StudentFeeArray(i, 16), "|")
                ColName14 = FeeNameSplit14(0)
                Col14 = FeeNameSplit14(1)
                LedgerType14 = FeeNameSplit14(2)
            Else
                ColName14 = ""
                Col14 = ""
                LedgerType14 = ""
            End If
            ' Slot 15 reads column 17: "Uniform|1200|8" gives ColName15 Uniform, Col15 1200 and
            ' FeeCode15 8.
            If StudentFeeArray(i, 17) <> Nothing Then
                Dim FeeNameSplit15 As Array = Split(StudentFeeArray(i, 17), "|")
                ColName15 = FeeNameSplit15(0)
                Col15 = FeeNameSplit15(1)
                LedgerType15 = FeeNameSplit15(2)
            Else
                ColName15 = ""
                Col15 = ""
                LedgerType15 = ""
            End If
            ' Slot 16 reads column 18. ColName16 is the insert's 35th value, after StudentID,
            ' Term, AcademicYear, Class and fifteen name and amount pairs.
            If StudentFeeArray(i, 18) <> Nothing Then
                Dim FeeNameSplit16 As Array = Split(StudentFeeArray(i, 18), "|")
                ColName16 = FeeNameSplit16(0)
                Col16 = FeeNameSplit16(1)
                LedgerType16 = FeeNameSplit16(2)
            Else
                ColName16 = ""
                Col16 = ""
                LedgerType16 = ""
            End If
            ' Slot 17 reads column 19. Col17 takes position 2 × 17 + 4 = 38 in the insert's value
            ' list.
            If StudentFeeArray(i, 19) <> Nothing Then
                Dim FeeNameSplit17 As Array = Split(StudentFeeArray(i, 19), "|")
                ColName17 = FeeNameSplit17(0)
                Col17 = FeeNameSplit17(1)
                LedgerType17 = FeeNameSplit17(2)
            Else
                ColName17 = ""
                Col17 = ""
                LedgerType17 = ""
            End If
            ' Slot 18 reads column 20. LedgerType18 is the insert's value 66 + 18 = 84, in the
            ' FeeCode run after BillDate.
            If StudentFeeArray(i, 20) <> Nothing Then
                Dim FeeNameSplit18 As Array = Split(StudentFeeArray(i, 20), "|")
                ColName18 = FeeNameSplit18(0)
                Col18 = FeeNameSplit18(1)
                LedgerType18 = FeeNameSplit18(2)
            Else
                ColName18 = ""
                Col18 = ""
                LedgerType18 = ""
            End If
            ' Slot 19 reads column 21: "Transport|900|11" gives ColName19 Transport, Col19 900 and
            ' FeeCode19 11.
            If StudentFeeArray(i, 21) <> Nothing Then
                Dim FeeNameSplit19 As Array = Split(StudentFeeArray(i, 21), "|")
                ColName19 = FeeNameSplit19(0)
                Col19 = FeeNameSplit19(1)
                LedgerType19 = FeeNameSplit19(2)
            Else
                ColName19 = ""
                Col19 = ""
                LedgerType19 = ""
            End If
            ' Slot 20 reads column 22. Slots 21 to 30 follow the same pattern through column 32.
            If StudentFeeArray(i, 22) <> Nothing Then
                Dim FeeNameSplit20 As Array = Split(StudentFeeArray(i, 22), "|")
                ColName20 = FeeNameSplit20(0)
                Col20 = FeeNameSplit20(1)
                LedgerType20 = FeeNameSplit20(2)
            Else
                ColName20 = ""
                Col20 = ""
                LedgerType20 = ""
            End If
            ' Slot 21 reads column 23. "Exam fee|350|2" keeps the inner space, so the stored name
            ' is Exam fee.
            If StudentFeeArray(i, 23) <> Nothing Then
                Dim FeeNameSplit21 As Array = Split(StudentFeeArray(i, 23), "|")
                ColName21 = FeeNameSplit21(0)
                Col21 = FeeNameSplit21(1)
                LedgerType21 = FeeNameSplit21(2)
            Else
                ColName21 = ""
                Col21 = ""
                LedgerType21 = ""
            End If
            ' Slot 22 reads column 24. A negative amount such as "Rebate|-100|12" reaches DBNum as
            ' the text -100, unchanged here.
            If StudentFeeArray(i, 24) <> Nothing Then
                Dim FeeNameSplit22 As Array = Split(StudentFeeArray(i, 24), "|")
                ColName22 = FeeNameSplit22(0)
                Col22 = FeeNameSplit22(1)
                LedgerType22 = FeeNameSplit22(2)
            Else
                ColName22 = ""
                Col22 = ""
                LedgerType22 = ""
            End If
            ' Slot 23 reads column 25. The same fee may sit in two slots, for example Boarding in
            ' slots 2 and 23, and nothing here merges them.
            If StudentFeeArray(i, 25) <> Nothing Then
                Dim FeeNameSplit23 As Array = Split(StudentFeeArray(i, 25), "|")
                ColName23 = FeeNameSplit23(0)
                Col23 = FeeNameSplit23(1)
                LedgerType23 = FeeNameSplit23(2)
            Else
                ColName23 = ""
                Col23 = ""
                LedgerType23 = ""
            End If
            ' Slot 24 reads column 26, and its values land at insert positions 51, 52 and 90 as
            ' ColName24, Col24 and FeeCode24.
            If StudentFeeArray(i, 26) <> Nothing Then
                Dim FeeNameSplit24 As Array = Split(StudentFeeArray(i, 26), "|")
                ColName24 = FeeNameSplit24(0)
                Col24 = FeeNameSplit24(1)
                LedgerType24 = FeeNameSplit24(2)
            Else
                ColName24 = ""
                Col24 = ""
                LedgerType24 = ""
            End If
            ' Slot 25 reads column 27: "Library|200|9" gives ColName25 Library, Col25 200 and
            ' FeeCode25 9.
            If StudentFeeArray(i, 27) <> Nothing Then
                Dim FeeNameSplit25 As Array = Split(StudentFeeArray(i, 27), "|")
                ColName25 = FeeNameSplit25(0)
                Col25 = FeeNameSplit25(1)
                LedgerType25 = FeeNameSplit25(2)
            Else
                ColName25 = ""
                Col25 = ""
                LedgerType25 = ""
            End If
            ' Slot 26 reads column 28. Like every slot, its column must hold a full pipe-separated
            ' entry or nothing at all.
            If StudentFeeArray(i, 28) <> Nothing Then
                Dim FeeNameSplit26 As Array = Split(StudentFeeArray(i, 28), "|")
                ColName26 = FeeNameSplit26(0)
                Col26 = FeeNameSplit26(1)
                LedgerType26 = FeeNameSplit26(2)
            Else
                ColName26 = ""
                Col26 = ""
                LedgerType26 = ""
            End If
            ' Slot 27 reads column 29: "Meals|800|6" gives ColName27 Meals, Col27 800 and
            ' FeeCode27 6.
            If StudentFeeArray(i, 29) <> Nothing Then
                Dim FeeNameSplit27 As Array = Split(StudentFeeArray(i, 29), "|")
                ColName27 = FeeNameSplit27(0)
                Col27 = FeeNameSplit27(1)
                LedgerType27 = FeeNameSplit27(2)
            Else
                ColName27 = ""
                Col27 = ""
                LedgerType27 = ""
            End If
            ' Slot 28 reads column 30. A trailing pipe, as in "Trip|400|2|", gives four parts, and
            ' the empty fourth is ignored.
            If StudentFeeArray(i, 30) <> Nothing Then
                Dim FeeNameSplit28 As Array = Split(StudentFeeArray(i, 30), "|")
                ColName28 = FeeNameSplit28(0)
                Col28 = FeeNameSplit28(1)
                LedgerType28 = FeeNameSplit28(2)
            Else
                ColName28 = ""
                Col28 = ""
                LedgerType28 = ""
            End If
            ' Slot 29 reads column 31: "Sports|150|3" gives ColName29 Sports, Col29 150 and
            ' FeeCode29 3.
            If StudentFeeArray(i, 31) <> Nothing Then
                Dim FeeNameSplit29 As Array = Split(StudentFeeArray(i, 31), "|")
                ColName29 = FeeNameSplit29(0)
                Col29 = FeeNameSplit29(1)
                LedgerType29 = FeeNameSplit29(2)
            Else
                ColName29 = ""
                Col29 = ""
                LedgerType29 = ""
            End If
            ' Slot 30 reads column 32, the last fee column. Its values fill insert positions 63,
            ' 64 and 96, the last value of all.
            If StudentFeeArray(i, 32) <> Nothing Then
                Dim FeeNameSplit30 As Array = Split(StudentFeeArray(i, 32), "|")
                ColName30 = FeeNameSplit30(0)
                Col30 = FeeNameSplit30(1)
                LedgerType30 = FeeNameSplit30(2)
            Else
                ' Once these are set, all thirty slots are settled for this student, and the SQL
                ' below reads no fee column of the array again.
                ColName30 = ""
                Col30 = ""
                LedgerType30 = ""
            End If
            'Now write out the bill details to the database
            'Check if there is already a bill for this student this term.
            'New Code. Look to match on student id and Bill Month
            If GetBill(StudentFeeArray(i, 0)) = False Then

                ' VALUES is positional against the column list. The order is StudentID, Term,
                ' AcademicYear and Class, then ColName and Col pairs 1 to 30, then BillMonth,
                ' BillDate and FeeCode1 to FeeCode30, 96 values in all. Adding or moving a column
                ' means putting its value at the same position.
                strSQL = "INSERT INTO tblStudentBill " &
                "(StudentID,Term,AcademicYear,Class,ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5,ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10,ColName11,Col11," &
                "ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15,ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20,ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25,ColName26,Col26,ColName27,Col27,ColName28,Col28,ColName29,Col29,ColName30,Col30," &
                "BillMonth," &
                "BillDate," &
                "FeeCode1,FeeCode2,FeeCode3,FeeCode4,FeeCode5,FeeCode6,FeeCode7,FeeCode8,FeeCode9,FeeCode10,FeeCode11,FeeCode12,FeeCode13,FeeCode14,FeeCode15,FeeCode16,FeeCode17,FeeCode18,FeeCode19,FeeCode20,FeeCode21,FeeCode22,FeeCode23,FeeCode24,FeeCode25,FeeCode26,FeeCode27,FeeCode28,FeeCode29,FeeCode30) " &
                "VALUES (" &
                General.DBText(StudentFeeArray(i, 0)) & ", " &
                General.DBText(StudentFeeArray(i, 1)) & ", " &
                General.DBText(StudentFeeArray(i, 2)) & ", " &
                General.DBText(StudentFeeArray(i, 34)) & ", " &
                General.DBText(ColName1) & ", " &
                General.DBNum(Col1) & ", " &
                General.DBText(ColName2) & ", " &
                General.DBNum(Col2) & ", " &
                General.DBText(ColName3) & ", " &
                General.DBNum(Col3) & ", " &
                General.DBText(ColName4) & ", " &
                General.DBNum(Col4) & ", " &
                General.DBText(ColName5) & ", " &
                General.DBNum(Col5) & ", " &
                General.DBText(ColName6) & ", " &
                General.DBNum(Col6) & ", " &
                General.DBText(ColName7) & ", " &
                General.DBNum(Col7) & ", " &
                General.DBText(ColName8) & ", " &
                General.DBNum(Col8) & ", " &
                General.DBText(ColName9) & ", " &
                General.DBNum(Col9) & ", " &
                General.DBText(ColName10) & ", " &
                General.DBNum(Col10) & ", " &
                General.DBText(ColName11) & ", " &
                General.DBNum(Col11) & ", " &
                General.DBText(ColName12) & ", " &
                General.DBNum(Col12) & ", " &
                General.DBText(ColName13) & ", " &
                General.DBNum(Col13) & ", " &
                General.DBText(ColName14) & ", " &
                General.DBNum(Col14) & ", " &
                General.DBText(ColName15) & ", " &
                General.DBNum(Col15) & ", " &
                General.DBText(ColName16) & ", " &
                General.DBNum(Col16) & ", " &
                General.DBText(ColName17) & ", " &
                General.DBNum(Col17) & ", " &
                General.DBText(ColName18) & ", " &
                General.DBNum(Col18) & ", " &
                General.DBText(ColName19) & ", " &
                General.DBNum(Col19) & ", " &
                General.DBText(ColName20) & ", " &
                General.DBNum(Col20) & ", " &
                General.DBText(ColName21) & ", " &
                General.DBNum(Col21) & ", " &
                General.DBText(ColName22) & ", " &
                General.DBNum(Col22) & ", " &
                General.DBText(ColName23) & ", " &
                General.DBNum(Col23) & ", " &
                General.DBText(ColName24) & ", " &
                General.DBNum(Col24) & ", " &
                General.DBText(ColName25) & ", " &
                General.DBNum(Col25) & ", " &
                General.DBText(ColName26) & ", " &
                General.DBNum(Col26) & ", " &
                General.DBText(ColName27) & ", " &
                General.DBNum(Col27) & ", " &
                General.DBText(ColName28) & ", " &
                General.DBNum(Col28) & ", " &
                General.DBText(ColName29) & ", " &
                General.DBNum(Col29) & ", " &
                General.DBText(ColName30) & ", " &
                General.DBNum(Col30) & ", " &
                General.DBText(StudentFeeArray(i, 35)) & ", " &
                General.DBDate(Today) & "," &
                General.DBNum(LedgerType1) & ", " & General.DBNum(LedgerType2) & ", " & General.DBNum(LedgerType3) & ", " & General.DBNum(LedgerType4) & ", " & General.DBNum(LedgerType5) & ", " & General.DBNum(LedgerType6) & ", " & General.DBNum(LedgerType7) & ", " &
                General.DBNum(LedgerType8) & ", " & General.DBNum(LedgerType9) & ", " & General.DBNum(LedgerType10) & ", " & General.DBNum(LedgerType11) & ", " & General.DBNum(LedgerType12) & ", " & General.DBNum(LedgerType13) & ", " & General.DBNum(LedgerType14) & ", " &
                General.DBNum(LedgerType15) & ", " & General.DBNum(LedgerType16) & ", " & General.DBNum(LedgerType17) & ", " & General.DBNum(LedgerType18) & ", " & General.DBNum(LedgerType19) & ", " & General.DBNum(LedgerType20) & ", " & General.DBNum(LedgerType21) & ", " &
                General.DBNum(LedgerType22) & ", " & General.DBNum(LedgerType23) & ", " & General.DBNum(LedgerType24) & ", " & General.DBNum(LedgerType25) & ", " &
                General.DBNum(LedgerType26) & ", " & General.DBNum(LedgerType27) & ", " & General.DBNum(LedgerType28) & ", " & General.DBNum(LedgerType29) & ", " & General.DBNum(LedgerType30) & ")"
                ' Call discards any value ExecuteSQLReturn returns, so nothing from it is checked
                ' before the loop moves to the next student.
                Call General.ExecuteSQLReturn(strSQL)
            Else
                ' Only slots with a non-empty fee name are written. A slot left blank this time
                ' keeps whatever the stored bill already holds in that slot's ColName, Col and
                ' FeeCode. An entry such as "|1500|4" is written by the insert for a new bill but
                ' skipped here. If every slot is blank, the existing bill is not touched at all,
                ' BillDate included.
                If ColName1 <> String.Empty Then
                    ' GetBill is given only the StudentID, but the row is found by StudentID,
                    ' Term, BillMonth and AcademicYear together. If GetBill returned True and no
                    ' row matches all four, every update here changes nothing and no bill is
                    ' added. If several rows match, all of them get the same values.
                    strSQL = "UPDATE tblStudentBill SET ColName1 =" & General.DBText(ColName1) & ", Col1 =" & General.DBNum(Col1) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode1 =" & General.DBNum(LedgerType1) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    ' Each filled slot is its own statement, so Class and BillDate are rewritten
                    ' once per slot. With three filled slots they are written three times with the
                    ' same values.
                    Call General.ExecuteSQL(strSQL)
                End If
                ' The test is on the name alone. "Boarding||7" has a name, so this statement runs
                ' with an empty amount string handed to DBNum for Col2.
                If ColName2 <> String.Empty Then
                    ' From slot 2 on, BillMonth is also set, but only to the value the WHERE
                    ' clause already matches, so the row's month stays as it is. Slot 1 leaves it
                    ' out of SET.
                    strSQL = "UPDATE tblStudentBill SET ColName2 =" & General.DBText(ColName2) & ", Col2 =" & General.DBNum(Col2) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode2 =" & General.DBNum(LedgerType2) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    ' Nothing here groups a student's UPDATE statements in a transaction, so if
                    ' one throws, the slots before it stay written.
                    Call General.ExecuteSQL(strSQL)
                End If
                ' If only slots 3 and 5 are filled, two statements run, this one and slot 5's, and
                ' each sets Class, BillMonth and BillDate to the same values.
                If ColName3 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName3 =" & General.DBText(ColName3) & ", Col3 =" & General.DBNum(Col3) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode3 =" & General.DBNum(LedgerType3) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    ' Among the fee columns, slot 3's statement changes only ColName3, Col3 and
                    ' FeeCode3, and the other 29 slots of the row keep their stored values.
                    Call General.ExecuteSQL(strSQL)
                End If
                ' An amount of 0, as in "Trip|0|2", still passes this test, so the stored Col4 is
                ' overwritten from the amount 0.
                If ColName4 <> String.Empty Then
                    ' For slots 2 to 30 the SET list has six assignments: the slot's name, amount
                    ' and code, plus BillMonth, Class and BillDate.
                    strSQL = "UPDATE tblStudentBill SET ColName4 =" & General.DBText(ColName4) & ", Col4 =" & General.DBNum(Col4) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode4 =" & General.DBNum(LedgerType4) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' "||5" leaves ColName5 empty, so the code 5 is not written. A slot's FeeCode
                ' changes only together with its name.
                If ColName5 <> String.Empty Then
                    ' The WHERE must match student, term, month and year together, so a bill for
                    ' another month of the same term is a different row and stays as it is.
                    strSQL = "UPDATE tblStudentBill SET ColName5 =" & General.DBText(ColName5) & ", Col5 =" & General.DBNum(Col5) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode5 =" & General.DBNum(LedgerType5) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 6 uses the same four WHERE values as every other slot of this student, so
                ' all statements in one pass touch the same rows.
                If ColName6 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName6 =" & General.DBText(ColName6) & ", Col6 =" & General.DBNum(Col6) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode6 =" & General.DBNum(LedgerType6) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                If ColName7 <> String.Empty Then
                    ' The extra space after Col7 = changes nothing in the SQL, and the statement
                    ' has the same shape as the other slots.
                    strSQL = "UPDATE tblStudentBill SET ColName7 =" & General.DBText(ColName7) & ", Col7 = " & General.DBNum(Col7) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode7 =" & General.DBNum(LedgerType7) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Running the same array twice writes the same fee values again, and only BillDate
                ' moves, to the day of the second run.
                If ColName8 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName8 =" & General.DBText(ColName8) & ", Col8 =" & General.DBNum(Col8) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode8 =" & General.DBNum(LedgerType8) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' A name that differs from the stored one only in case, like TUITION for Tuition,
                ' is still written and replaces the stored text.
                If ColName9 <> String.Empty Then
                    ' AcademicYear in the WHERE comes from array column 2, the same value the
                    ' insert stores for a new bill.
                    strSQL = "UPDATE tblStudentBill SET ColName9 =" & General.DBText(ColName9) & ", Col9 =" & General.DBNum(Col9) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode9 =" & General.DBNum(LedgerType9) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                If ColName10 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName10 =" & General.DBText(ColName10) & ", Col10 =" & General.DBNum(Col10) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode10 =" & General.DBNum(LedgerType10) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                If ColName11 <> String.Empty Then
                    ' ColName11= and Col11= without spaces parse the same as the spaced forms in
                    ' the other slots.
                    strSQL = "UPDATE tblStudentBill SET ColName11=" & General.DBText(ColName11) & ", Col11=" & General.DBNum(Col11) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode11 =" & General.DBNum(LedgerType11) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' The slots are written in order 1 to 30. Each statement sets different fee
                ' columns, so the order matters only for which slots are done if one statement
                ' fails.
                If ColName12 <> String.Empty Then
                    ' Term in the WHERE comes from column 1 and BillMonth from column 35. Both
                    ' must equal the stored values as DBText renders them.
                    strSQL = "UPDATE tblStudentBill SET ColName12 =" & General.DBText(ColName12) & ", Col12 =" & General.DBNum(Col12) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode12 =" & General.DBNum(LedgerType12) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' When slots 13 and 14 name the same fee, both are written as separate slots and
                ' the row holds the fee twice.
                If ColName13 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName13 =" & General.DBText(ColName13) & ", Col13 =" & General.DBNum(Col13) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode13 =" & General.DBNum(LedgerType13) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 14's Class value comes from array column 34, like every other slot's, so
                ' all statements for one student agree on it.
                If ColName14 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName14 =" & General.DBText(ColName14) & ", Col14 =" & General.DBNum(Col14) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode14 =" & General.DBNum(LedgerType14) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Fifteen filled slots mean fifteen statements for this student, each matched by
                ' the same WHERE clause.
                If ColName15 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName15 =" & General.DBText(ColName15) & ", Col15 =" & General.DBNum(Col15) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode15 =" & General.DBNum(LedgerType15) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 16 starts the second half, and the code for slots 16 to 30 differs only in
                ' the slot number.
                If ColName16 <> String.Empty Then
                    ' StudentID in the WHERE is array column 0, the value GetBill was given for
                    ' this row.
                    strSQL = "UPDATE tblStudentBill SET ColName16 =" & General.DBText(ColName16) & ", Col16 =" & General.DBNum(Col16) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode16 =" & General.DBNum(LedgerType16) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Changing the WHERE clause means changing it in all thirty statements, since each
                ' slot builds its own copy.
                If ColName17 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName17 =" & General.DBText(ColName17) & ", Col17 =" & General.DBNum(Col17) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode17 =" & General.DBNum(LedgerType17) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Likewise, a new column to set alongside Class and BillDate has to be added to
                ' every slot's SET list.
                If ColName18 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName18 =" & General.DBText(ColName18) & ", Col18 =" & General.DBNum(Col18) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode18 =" & General.DBNum(LedgerType18) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 19 writes the name, amount and code parsed from array column 21.
                If ColName19 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName19 =" & General.DBText(ColName19) & ", Col19 =" & General.DBNum(Col19) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode19 =" & General.DBNum(LedgerType19) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' strSQL is reassigned before every use, so a skipped slot never runs the previous
                ' slot's statement again.
                If ColName20 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName20 =" & General.DBText(ColName20) & ", Col20 =" & General.DBNum(Col20) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode20 =" & General.DBNum(LedgerType20) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' strSQL holds only the last statement built, so after the loop it shows nothing
                ' of the earlier slots or students.
                If ColName21 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName21 =" & General.DBText(ColName21) & ", Col21 =" & General.DBNum(Col21) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode21 =" & General.DBNum(LedgerType21) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' After this update, FeeCode22 holds LedgerType22 from the entry in array column
                ' 24.
                If ColName22 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName22 =" & General.DBText(ColName22) & ", Col22 =" & General.DBNum(Col22) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode22 =" & General.DBNum(LedgerType22) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 23's statement runs only for a non-empty name, whatever the amount and code
                ' parts hold.
                If ColName23 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName23 =" & General.DBText(ColName23) & ", Col23 =" & General.DBNum(Col23) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode23 =" & General.DBNum(LedgerType23) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                If ColName24 <> String.Empty Then
                    ' Slot 24's SET list and WHERE clause are built from the same array row, i, as
                    ' its parsed values, so slot and student cannot mix.
                    strSQL = "UPDATE tblStudentBill SET ColName24 =" & General.DBText(ColName24) & ", Col24 =" & General.DBNum(Col24) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode24 =" & General.DBNum(LedgerType24) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 25 writes the values parsed from array column 27.
                If ColName25 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName25 =" & General.DBText(ColName25) & ", Col25 =" & General.DBNum(Col25) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode25 =" & General.DBNum(LedgerType25) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 26 writes the values parsed from array column 28.
                If ColName26 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName26 =" & General.DBText(ColName26) & ", Col26 =" & General.DBNum(Col26) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode26 =" & General.DBNum(LedgerType26) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 27 writes the values parsed from array column 29.
                If ColName27 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName27 =" & General.DBText(ColName27) & ", Col27 =" & General.DBNum(Col27) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode27 =" & General.DBNum(LedgerType27) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                If ColName28 <> String.Empty Then
                    ' Class here is array column 34, so a student moved to another class gets the
                    ' new class on the existing bill as soon as any slot is filled.
                    strSQL = "UPDATE tblStudentBill SET ColName28 =" & General.DBText(ColName28) & ", Col28 =" & General.DBNum(Col28) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode28 =" & General.DBNum(LedgerType28) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 29 writes the values parsed from array column 31.
                If ColName29 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName29 =" & General.DBText(ColName29) & ", Col29 =" & General.DBNum(Col29) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode29 =" & General.DBNum(LedgerType29) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    Call General.ExecuteSQL(strSQL)
                End If
                ' Slot 30 is the last. After it, the loop moves to the next array row, or ends
                ' after row GetUpperBound(0) - 1.
                If ColName30 <> String.Empty Then
                    strSQL = "UPDATE tblStudentBill SET ColName30 =" & General.DBText(ColName30) & ", Col30 =" & General.DBNum(Col30) & ", BillMonth =" & General.DBText(StudentFeeArray(i, 35)) & ", Class =" & General.DBNum(StudentFeeArray(i, 34)) & ", FeeCode30 =" & General.DBNum(LedgerType30) & ", BillDate =" & General.DBDate(Today) _
                    & " WHERE StudentID=" & General.DBText(StudentFeeArray(i, 0)) & " AND Term=" & General.DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & General.DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(i, 2))
                    ' Once this runs, every filled slot of the student's bill has been written,
                    ' and BillDate holds Today on every matched row.
                    Call General.ExecuteSQL(strSQL)
                End If
            End If
        Next i
        ' No path returns False. A malformed fee entry throws out of the loop before that
        ' student's SQL is built.
        Return True
    End Function
End Class
