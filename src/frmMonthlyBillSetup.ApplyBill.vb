Option Compare Text
Imports System.Data.OleDb
Partial Public Class frmMonthlyBillSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one monthly bill per prepared student row in StudentFeeArray. Each row holds the
    ''' student ID at index 0, the term at 1, the academic year at 2, fee slots 1 to 30 at indexes 3
    ''' to 32, the class at 34 and the bill month at 35. A student gets a new bill row when GetBill
    ''' returns False. Otherwise the existing row is changed one fee slot at a time.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean
        ' Holds one statement at a time: the INSERT for a new bill, or each slot's UPDATE in turn.
        ' It is declared outside the loop but is assigned again before every call that sends it.
        ' No text from an earlier student or slot is ever sent a second time.
        Dim ssql As String
        ' Selects the row of StudentFeeArray and is the only row index used below. If the first
        ' dimension's upper bound is 0, the loop runs from 0 to -1 and does nothing, so a one-row
        ' array writes no bill and True is still returned. If StudentFeeArray is Nothing,
        ' GetUpperBound throws a NullReferenceException before any row is read. Each visited row
        ' must reach index 35 in the second dimension, or the first read past its end throws.
        Dim i As Integer
        ' Visits rows 0 through GetUpperBound(0) - 1. For an array whose first dimension has an
        ' upper bound of 5, rows 0 to 4 are written and row 5 is not visited.
        For i = 0 To StudentFeeArray.GetUpperBound(0) - 1
            ' These locals are declared inside the loop without initializers, and VB keeps such
            ' block locals from one iteration to the next. No value from the previous student
            ' leaks through only because every slot below is assigned in both branches. Any new
            ' slot must also assign all three of its values in both branches.
            Dim Col1Data As Object
            ' Slot 2's name part. Like every local in this group it is typed Object, so it holds
            ' either the String that Split produced or the empty String from the Else branch. The
            ' later comparisons with String.Empty are therefore made at run time, under Option
            ' Compare Text.
            Dim Col2Data As Object
            Dim Col3Data As Object
            Dim Col4Data As Object
            Dim Col5Data As Object
            Dim Col6Data As Object
            Dim Col7Data As Object
            Dim Col8Data As Object
            Dim Col9Data As Object
            Dim Col10Data As Object
            Dim Col11Data As Object
            Dim Col12Data As Object
            Dim Col13Data As Object
            Dim Col14Data As Object
            Dim Col15Data As Object
            Dim Col16Data As Object
            Dim Col17Data As Object
            Dim Col18Data As Object
            Dim Col19Data As Object
            Dim Col20Data As Object
            Dim Col21Data As Object
            Dim Col22Data As Object
            Dim Col23Data As Object
            Dim Col24Data As Object
            Dim Col25Data As Object
            Dim Col26Data As Object
            Dim Col27Data As Object
            Dim Col28Data As Object
            Dim Col29Data As Object
            Dim Col30Data As Object
            ' The amount part stays exactly as the text cut from the slot. This function does no
            ' conversion or range check on it, and hands it to DBNum unchanged, even when it is
            ' blank.
            Dim Col1Amount As Object
            Dim Col2Amount As Object
            Dim Col3Amount As Object
            Dim Col4Amount As Object
            Dim Col5Amount As Object
            Dim Col6Amount As Object
            Dim Col7Amount As Object
            Dim Col8Amount As Object
            Dim Col9Amount As Object
            Dim Col10Amount As Object
            Dim Col11Amount As Object
            Dim Col12Amount As Object
            Dim Col13Amount As Object
            Dim Col14Amount As Object
            Dim Col15Amount As Object
            Dim Col16Amount As Object
            Dim Col17Amount As Object
            Dim Col18Amount As Object
            Dim Col19Amount As Object
            Dim Col20Amount As Object
            Dim Col21Amount As Object
            Dim Col22Amount As Object
            Dim Col23Amount As Object
            Dim Col24Amount As Object
            Dim Col25Amount As Object
            Dim Col26Amount As Object
            Dim Col27Amount As Object
            Dim Col28Amount As Object
            Dim Col29Amount As Object
            Dim Col30Amount As Object
            ' The code part of slot 1. Visual Basic identifiers ignore case, so the lower-case col
            ' prefix does not set these names apart from others. A new local named Col1Code would
            ' clash with this one.
            Dim col1Code As Object
            Dim col2Code As Object
            Dim col3Code As Object
            Dim col4Code As Object
            Dim col5Code As Object
            Dim col6Code As Object
            Dim col7Code As Object
            Dim col8Code As Object
            Dim col9Code As Object
            Dim col10Code As Object
            Dim col11Code As Object
            Dim col12Code As Object
            Dim col13Code As Object
            Dim col14Code As Object
            Dim col15Code As Object
            Dim col16Code As Object
            Dim col17Code As Object
            Dim col18Code As Object
            Dim col19Code As Object
            Dim col20Code As Object
            Dim col21Code As Object
            Dim col22Code As Object
            Dim col23Code As Object
            Dim col24Code As Object
            Dim col25Code As Object
            Dim col26Code As Object
            Dim col27Code As Object
            Dim col28Code As Object
            Dim col29Code As Object
            ' Last of the 90 slot locals: 30 names, 30 amounts and 30 codes, one triple for each
            ' index from 3 to 32.
            Dim col30Code As Object

            ' A slot is a single string of the form name|amount|code, so "Tuition|1500|3" gives
            ' the name "Tuition", the amount "1500" and the code "3". Nothing and an empty string
            ' both fail this test, so both count as an empty slot. A non-empty slot must hold at
            ' least two "|" separators, or reading tmpArr(2) throws an IndexOutOfRangeException.
            ' Parts after the third are ignored. A "|" inside the name shifts every later part, so
            ' the amount and code are then read from the wrong positions.
            If StudentFeeArray(i, 3) <> Nothing Then
                ' Each If block declares its own tmpArr, so the name is reused for every slot
                ' without clashing. Split keeps empty parts, so "Tuition||" gives the name
                ' "Tuition" with a blank amount and a blank code. That slot still counts as filled
                ' in both branches.
                Dim tmpArr As Array = Split(StudentFeeArray(i, 3), "|")
                ' The name is taken exactly as split, spaces included. A name made of one space is
                ' not equal to String.Empty, so the update branch still writes that slot.
                Col1Data = tmpArr(0)
                Col1Amount = tmpArr(1)
                col1Code = tmpArr(2)
            Else
                ' An empty slot becomes three empty strings rather than Nothing. The String.Empty
                ' tests in the update branch depend on this to skip it.
                Col1Data = ""
                Col1Amount = ""
                col1Code = ""
            End If

            ' Slot N is read from index N + 2, so slot 2 comes from index 4 and slot 30 from index
            ' 32.
            If StudentFeeArray(i, 4) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 4), "|")
                ' With one separator, as in "Books|200", this line succeeds and the code line
                ' below throws. With no separator at all, tmpArr has one element and this line
                ' already throws.
                Col2Data = tmpArr(0)
                Col2Amount = tmpArr(1)
                col2Code = tmpArr(2)
            Else
                Col2Data = ""
                Col2Amount = ""
                col2Code = ""
            End If

            If StudentFeeArray(i, 5) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 5), "|")
                Col3Data = tmpArr(0)
                Col3Amount = tmpArr(1)
                col3Code = tmpArr(2)
            Else
                Col3Data = ""
                Col3Amount = ""
                col3Code = ""
            End If

            ' Worked case: if index 6 holds "Books|200|7", slot 4 gets the name "Books", the
            ' amount "200" and the code "7". The INSERT places these in ColName4, Col4 and
            ' FeeCode4, and the slot 4 UPDATE sets the same three columns.
            If StudentFeeArray(i, 6) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 6), "|")
                Col4Data = tmpArr(0)
                Col4Amount = tmpArr(1)
                col4Code = tmpArr(2)
            Else
                Col4Data = ""
                Col4Amount = ""
                col4Code = ""
            End If

            If StudentFeeArray(i, 7) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 7), "|")
                Col5Data = tmpArr(0)
                Col5Amount = tmpArr(1)
                col5Code = tmpArr(2)
            Else
                Col5Data = ""
                Col5Amount = ""
                col5Code = ""
            End If

            If StudentFeeArray(i, 8) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 8), "|")
                Col6Data = tmpArr(0)
                Col6Amount = tmpArr(1)
                col6Code = tmpArr(2)
            Else
                Col6Data = ""
                Col6Amount = ""
                col6Code = ""
            End If

            If StudentFeeArray(i, 9) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 9), "|")
                Col7Data = tmpArr(0)
                Col7Amount = tmpArr(1)
                col7Code = tmpArr(2)
            Else
                Col7Data = ""
                Col7Amount = ""
                col7Code = ""
            End If

            ' All 30 slots are split into locals before GetBill is called or any SQL is built. A
            ' malformed slot anywhere in the row therefore throws before this student's INSERT or
            ' first UPDATE runs.
            If StudentFeeArray(i, 10) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 10), "|")
                Col8Data = tmpArr(0)
                Col8Amount = tmpArr(1)
                col8Code = tmpArr(2)
            Else
                Col8Data = ""
                Col8Amount = ""
                col8Code = ""
            End If

            If StudentFeeArray(i, 11) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 11), "|")
                Col9Data = tmpArr(0)
                Col9Amount = tmpArr(1)
                col9Code = tmpArr(2)
            Else
                Col9Data = ""
                Col9Amount = ""
                col9Code = ""
            End If

            ' The parsing does not depend on what GetBill later returns. The same three values per
            ' slot feed whichever branch is taken.
            If StudentFeeArray(i, 12) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 12), "|")
                Col10Data = tmpArr(0)
                Col10Amount = tmpArr(1)
                col10Code = tmpArr(2)
            Else
                Col10Data = ""
                Col10Amount = ""
                col10Code = ""
            End If

            If StudentFeeArray(i, 13) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 13), "|")
                Col11Data = tmpArr(0)
                Col11Amount = tmpArr(1)
                col11Code = tmpArr(2)
            Else
                Col11Data = ""
                Col11Amount = ""
                col11Code = ""
            End If

            If StudentFeeArray(i, 14) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 14), "|")
                Col12Data = tmpArr(0)
                Col12Amount = tmpArr(1)
                col12Code = tmpArr(2)
            Else
                Col12Data = ""
                Col12Amount = ""
                col12Code = ""
            End If

            If StudentFeeArray(i, 15) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 15), "|")
                Col13Data = tmpArr(0)
                Col13Amount = tmpArr(1)
                col13Code = tmpArr(2)
            Else
                Col13Data = ""
                Col13Amount = ""
                col13Code = ""
            End If

            If StudentFeeArray(i, 16) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 16), "|")
                Col14Data = tmpArr(0)
                Col14Amount = tmpArr(1)
                col14Code = tmpArr(2)
            Else
                Col14Data = ""
                Col14Amount = ""
                col14Code = ""
            End If

            If StudentFeeArray(i, 17) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 17), "|")
                Col15Data = tmpArr(0)
                Col15Amount = tmpArr(1)
                col15Code = tmpArr(2)
            Else
                Col15Data = ""
                Col15Amount = ""
                col15Code = ""
            End If

            If StudentFeeArray(i, 18) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 18), "|")
                Col16Data = tmpArr(0)
                Col16Amount = tmpArr(1)
                col16Code = tmpArr(2)
            Else
                Col16Data = ""
                Col16Amount = ""
                col16Code = ""
            End If

            If StudentFeeArray(i, 19) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 19), "|")
                Col17Data = tmpArr(0)
                Col17Amount = tmpArr(1)
                col17Code = tmpArr(2)
            Else
                Col17Data = ""
                Col17Amount = ""
                col17Code = ""
            End If

            If StudentFeeArray(i, 20) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 20), "|")
                Col18Data = tmpArr(0)
                Col18Amount = tmpArr(1)
                col18Code = tmpArr(2)
            Else
                Col18Data = ""
                Col18Amount = ""
                col18Code = ""
            End If

            If StudentFeeArray(i, 21) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 21), "|")
                Col19Data = tmpArr(0)
                Col19Amount = tmpArr(1)
                col19Code = tmpArr(2)
            Else
                Col19Data = ""
                Col19Amount = ""
                col19Code = ""
            End If

            If StudentFeeArray(i, 22) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 22), "|")
                Col20Data = tmpArr(0)
                Col20Amount = tmpArr(1)
                col20Code = tmpArr(2)
            Else
                Col20Data = ""
                Col20Amount = ""
                col20Code = ""
            End If

            If StudentFeeArray(i, 23) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 23), "|")
                Col21Data = tmpArr(0)
                Col21Amount = tmpArr(1)
                col21Code = tmpArr(2)
            Else
                Col21Data = ""
                Col21Amount = ""
                col21Code = ""
            End If

            If StudentFeeArray(i, 24) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 24), "|")
                Col22Data = tmpArr(0)
                Col22Amount = tmpArr(1)
                col22Code = tmpArr(2)
            Else
                Col22Data = ""
                Col22Amount = ""
                col22Code = ""
            End If

            If StudentFeeArray(i, 25) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 25), "|")
                Col23Data = tmpArr(0)
                Col23Amount = tmpArr(1)
                col23Code = tmpArr(2)
            Else
                Col23Data = ""
                Col23Amount = ""
                col23Code = ""
            End If

            If StudentFeeArray(i, 26) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 26), "|")
                Col24Data = tmpArr(0)
                Col24Amount = tmpArr(1)
                col24Code = tmpArr(2)
            Else
                Col24Data = ""
                Col24Amount = ""
                col24Code = ""
            End If

            If StudentFeeArray(i, 27) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 27), "|")
                Col25Data = tmpArr(0)
                Col25Amount = tmpArr(1)
                col25Code = tmpArr(2)
            Else
                Col25Data = ""
                Col25Amount = ""
                col25Code = ""
            End If

            If StudentFeeArray(i, 28) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 28), "|")
                Col26Data = tmpArr(0)
                Col26Amount = tmpArr(1)
                col26Code = tmpArr(2)
            Else
                Col26Data = ""
                Col26Amount = ""
                col26Code = ""
            End If

            If StudentFeeArray(i, 29) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 29), "|")
                Col27Data = tmpArr(0)
                Col27Amount = tmpArr(1)
                col27Code = tmpArr(2)
            Else
                Col27Data = ""
                Col27Amount = ""
                col27Code = ""
            End If

            If StudentFeeArray(i, 30) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 30), "|")
                Col28Data = tmpArr(0)
                Col28Amount = tmpArr(1)
                col28Code = tmpArr(2)
            Else
                Col28Data = ""
                Col28Amount = ""
                col28Code = ""
            End If

            If StudentFeeArray(i, 31) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 31), "|")
                Col29Data = tmpArr(0)
                Col29Amount = tmpArr(1)
                col29Code = tmpArr(2)
            Else
                Col29Data = ""
                Col29Amount = ""
                col29Code = ""
            End If

            ' Slot 30 is the last one read. Index 33, between it and the class at 34, is not read
            ' anywhere in this function.
            If StudentFeeArray(i, 32) <> Nothing Then
                Dim tmpArr As Array = Split(StudentFeeArray(i, 32), "|")
                Col30Data = tmpArr(0)
                Col30Amount = tmpArr(1)
                col30Code = tmpArr(2)
            Else
                Col30Data = ""
                Col30Amount = ""
                col30Code = ""
            End If
            ' GetBill receives only the student ID, while both queries below are keyed on more
            ' than that. The INSERT writes fee slots 1 to 30 together with their names, amounts
            ' and FeeCode columns. It also stores the bill month from index 35 and today's date as
            ' BillDate. Names go through DBText, while amounts and codes go through DBNum. The
            ' values are placed in the same order as the column list, so adding or moving a column
            ' means changing both lists in step.
            If GetBill(StudentFeeArray(i, 0)) = False Then
                'we execute the insert query
                ssql = "INSERT INTO tblStudentBill (StudentID,Term,AcademicYear,Class,ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5,ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10,ColName11,Col11,ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15,ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20,ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25,ColName26,Col26,ColName27,Col27,ColName28,Col28,ColName29,Col29,ColName30,Col30,BillMonth,BillDate,FeeCode1,FeeCode2,FeeCode3,FeeCode4,FeeCode5,FeeCode6,FeeCode7,FeeCode8,FeeCode9,FeeCode10,FeeCode11,FeeCode12,FeeCode13,FeeCode14,FeeCode15,FeeCode16,FeeCode17,FeeCode18,FeeCode19,FeeCode20,FeeCode21,FeeCode22,FeeCode23,FeeCode24,FeeCode25,FeeCode26,FeeCode27,FeeCode28,FeeCode29,FeeCode30) VALUES (" & DBText(StudentFeeArray(i, 0)) & ", " & DBText(StudentFeeArray(i, 1)) & ", " & DBText(StudentFeeArray(i, 2)) & ", " & DBText(StudentFeeArray(i, 34)) & ", " & DBText(Col1Data) & ", " & DBNum(Col1Amount) & ", " & DBText(Col2Data) & ", " & DBNum(Col2Amount) & ", " & DBText(Col3Data) & ", " & DBNum(Col3Amount) & ", " & DBText(Col4Data) & ", " & DBNum(Col4Amount) & ", " & DBText(Col5Data) & ", " & DBNum(Col5Amount) & ", " & DBText(Col6Data) & ", " & DBNum(Col6Amount) & ", " & DBText(Col7Data) & ", " & DBNum(Col7Amount) & ", " & DBText(Col8Data) & ", " & DBNum(Col8Amount) & ", " & DBText(Col9Data) & ", " & DBNum(Col9Amount) & ", " & DBText(Col10Data) & ", " & DBNum(Col10Amount) & ", " & DBText(Col11Data) & ", " & DBNum(Col11Amount) & ", " & DBText(Col12Data) & ", " & DBNum(Col12Amount) & ", " & DBText(Col13Data) & ", " & DBNum(Col13Amount) & ", " & DBText(Col14Data) & ", " & DBNum(Col14Amount) & ", " & DBText(Col15Data) & ", " & DBNum(Col15Amount) & ", " & DBText(Col16Data) & ", " & DBNum(Col16Amount) & ", " & DBText(Col17Data) & ", " & DBNum(Col17Amount) & ", " & DBText(Col18Data) & ", " & DBNum(Col18Amount) & ", " & DBText(Col19Data) & ", " & DBNum(Col19Amount) & ", " & DBText(Col20Data) & ", " & DBNum(Col20Amount) & ", " & DBText(Col21Data) & ", " & DBNum(Col21Amount) & ", " & DBText(Col22Data) & ", " & DBNum(Col22Amount) & ", " & DBText(Col23Data) & ", " & DBNum(Col23Amount) & ", " & DBText(Col24Data) & ", " & DBNum(Col24Amount) & ", " & DBText(Col25Data) & ", " & DBNum(Col25Amount) & ", " & DBText(Col26Data) & ", " & DBNum(Col26Amount) & ", " & DBText(Col27Data) & ", " & DBNum(Col27Amount) & ", " & DBText(Col28Data) & ", " & DBNum(Col28Amount) & ", " & DBText(Col29Data) & ", " & DBNum(Col29Amount) & ", " & DBText(Col30Data) & ", " & DBNum(Col30Amount) & ", " & DBText(StudentFeeArray(i, 35)) & ", " & DBDate(Today) & "," & DBNum(col1Code) & ", " & DBNum(col2Code) & ", " & DBNum(col3Code) & ", " & DBNum(col4Code) & ", " & DBNum(col5Code) & ", " & DBNum(col6Code) & ", " & DBNum(col7Code) & ", " & DBNum(col8Code) & ", " & DBNum(col9Code) & ", " & DBNum(col10Code) & ", " & DBNum(col11Code) & ", " & DBNum(col12Code) & ", " & DBNum(col13Code) & ", " & DBNum(col14Code) & ", " & DBNum(col15Code) & ", " & DBNum(col16Code) & ", " & DBNum(col17Code) & ", " & DBNum(col18Code) & ", " & DBNum(col19Code) & ", " & DBNum(col20Code) & ", " & DBNum(col21Code) & ", " & DBNum(col22Code) & ", " & DBNum(col23Code) & ", " & DBNum(col24Code) & ", " & DBNum(col25Code) & ", " & DBNum(col26Code) & ", " & DBNum(col27Code) & ", " & DBNum(col28Code) & ", " & DBNum(col29Code) & ", " & DBNum(col30Code) & ")"
                ' The insert is a single statement, so the new bill row is created with all 30
                ' slots at once. Empty slots go in as DBText("") and DBNum("") values.
                Call ExecuteSQLReturn(ssql)
            Else
                'we execute the update query
                If Col1Data <> String.Empty Then
                    ' From here on, each non-empty slot is written by its own UPDATE. Every UPDATE
                    ' matches on StudentID, Term, BillMonth and AcademicYear. If GetBill found a
                    ' bill but no row matches all four of these values, every UPDATE changes
                    ' nothing and no row is inserted for this student. Slots that are empty in the
                    ' prepared data are skipped entirely, so any name, amount and code already
                    ' stored in those columns stay on the bill. The skip test looks only at the
                    ' name part, so a slot with an empty name is not written even when it carries
                    ' an amount or code. This first statement does not set BillMonth. The later
                    ' ones set it to the same value they match on, so the month column keeps its
                    ' value either way.
                    ssql = "UPDATE tblStudentBill SET ColName1 =" & DBText(Col1Data) & ", Col1 =" & DBNum(Col1Amount) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode1 =" & DBNum(col1Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    ' This slot's statement runs before the next slot is even tested. A student
                    ' with names in k slots therefore gets k separate UPDATE calls, anywhere from
                    ' 0 up to 30.
                    Call ExecuteSQL(ssql)
                End If
                ' Each slot's test stands alone. An empty slot 2 between filled slots 1 and 3 is
                ' skipped without stopping slot 3 or any later slot.
                If Col2Data <> String.Empty Then
                    ' Class and BillDate are rewritten by every slot's statement with the same
                    ' values. They therefore end up the same whichever slots are non-empty, as
                    ' long as at least one is. If all 30 names are empty, no statement runs and
                    ' the existing row, including its BillDate, is left as it was.
                    ssql = "UPDATE tblStudentBill SET ColName2 =" & DBText(Col2Data) & ", Col2 =" & DBNum(Col2Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode2 =" & DBNum(col2Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col3Data <> String.Empty Then
                    ' Every UPDATE passes Class through DBNum, while the INSERT passes the same
                    ' index 34 value through DBText. The two branches therefore format this one
                    ' value through different helpers.
                    ssql = "UPDATE tblStudentBill SET ColName3 =" & DBText(Col3Data) & ", Col3 =" & DBNum(Col3Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode3 =" & DBNum(col3Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col4Data <> String.Empty Then
                    ' Worked case: with names only in slots 1, 4 and 9, three UPDATEs run in that
                    ' order. The slot 1 statement leaves BillMonth out of its SET list and the
                    ' other two include it. All three rewrite Class and BillDate with identical
                    ' values.
                    ssql = "UPDATE tblStudentBill SET ColName4 =" & DBText(Col4Data) & ", Col4 =" & DBNum(Col4Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode4 =" & DBNum(col4Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col5Data <> String.Empty Then
                    ' Every WHERE clause repeats the same four conditions, built from indexes 0,
                    ' 1, 35 and 2. The insert branch stores those same cells, so a row it created
                    ' is found later only if those cells still hold the same text.
                    ssql = "UPDATE tblStudentBill SET ColName5 =" & DBText(Col5Data) & ", Col5 =" & DBNum(Col5Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode5 =" & DBNum(col5Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col6Data <> String.Empty Then
                    ' If several stored rows share the same StudentID, Term, BillMonth and
                    ' AcademicYear, each UPDATE changes all of them, not only one row.
                    ssql = "UPDATE tblStudentBill SET ColName6 =" & DBText(Col6Data) & ", Col6 =" & DBNum(Col6Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode6 =" & DBNum(col6Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col7Data <> String.Empty Then
                    ' Apart from the slot number, this statement follows the same pattern as its
                    ' neighbours. Keep the ColNameN, ColN and FeeCodeN columns in the SET clause
                    ' and the ColNData, ColNAmount and colNCode values it uses for the same N.
                    ssql = "UPDATE tblStudentBill SET ColName7 =" & DBText(Col7Data) & ", Col7 = " & DBNum(Col7Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode7 =" & DBNum(col7Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    ' Nothing reads how many rows this call changed. An UPDATE that matched no row
                    ' passes without notice, and the loop carries on.
                    Call ExecuteSQL(ssql)
                End If
                If Col8Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName8 =" & DBText(Col8Data) & ", Col8 =" & DBNum(Col8Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode8 =" & DBNum(col8Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col9Data <> String.Empty Then
                    ' Each value is joined into the SQL text with &, so the string handed to
                    ' ExecuteSQL is the whole statement. No parameters go with it.
                    ssql = "UPDATE tblStudentBill SET ColName9 =" & DBText(Col9Data) & ", Col9 =" & DBNum(Col9Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode9 =" & DBNum(col9Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col10Data <> String.Empty Then
                    ' The code part goes through DBNum even when it is blank. A named slot with no
                    ' code therefore still overwrites FeeCode10 with whatever DBNum makes of an
                    ' empty string.
                    ssql = "UPDATE tblStudentBill SET ColName10 =" & DBText(Col10Data) & ", Col10 =" & DBNum(Col10Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode10 =" & DBNum(col10Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col11Data <> String.Empty Then
                    ' The missing spaces before "=" make no difference to the SQL.
                    ssql = "UPDATE tblStudentBill SET ColName11=" & DBText(Col11Data) & ", Col11=" & DBNum(Col11Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode11 =" & DBNum(col11Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    ' Apart from its spacing, this statement sets the same kinds of columns as its
                    ' neighbours, numbered 11.
                    Call ExecuteSQL(ssql)
                End If
                If Col12Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName12 =" & DBText(Col12Data) & ", Col12 =" & DBNum(Col12Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode12 =" & DBNum(col12Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col13Data <> String.Empty Then
                    ' StudentID, Term and AcademicYear go through DBText here, just as in the
                    ' INSERT. A match depends on DBText turning the same value into the same text
                    ' in both branches.
                    ssql = "UPDATE tblStudentBill SET ColName13 =" & DBText(Col13Data) & ", Col13 =" & DBNum(Col13Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode13 =" & DBNum(col13Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col14Data <> String.Empty Then
                    ' Today carries no time of day, so every run on one date passes DBDate the
                    ' same value for BillDate.
                    ssql = "UPDATE tblStudentBill SET ColName14 =" & DBText(Col14Data) & ", Col14 =" & DBNum(Col14Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode14 =" & DBNum(col14Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col15Data <> String.Empty Then
                    ' BillMonth is set from the same cell that the WHERE matches on, so an UPDATE
                    ' can never move a bill to another month. A bill for a different month is a
                    ' separate row, and in this function only the insert branch can create it.
                    ssql = "UPDATE tblStudentBill SET ColName15 =" & DBText(Col15Data) & ", Col15 =" & DBNum(Col15Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode15 =" & DBNum(col15Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col16Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName16 =" & DBText(Col16Data) & ", Col16 =" & DBNum(Col16Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode16 =" & DBNum(col16Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col17Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName17 =" & DBText(Col17Data) & ", Col17 =" & DBNum(Col17Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode17 =" & DBNum(col17Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col18Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName18 =" & DBText(Col18Data) & ", Col18 =" & DBNum(Col18Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode18 =" & DBNum(col18Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col19Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName19 =" & DBText(Col19Data) & ", Col19 =" & DBNum(Col19Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode19 =" & DBNum(col19Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col20Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName20 =" & DBText(Col20Data) & ", Col20 =" & DBNum(Col20Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode20 =" & DBNum(col20Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col21Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName21 =" & DBText(Col21Data) & ", Col21 =" & DBNum(Col21Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode21 =" & DBNum(col21Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col22Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName22 =" & DBText(Col22Data) & ", Col22 =" & DBNum(Col22Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode22 =" & DBNum(col22Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col23Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName23 =" & DBText(Col23Data) & ", Col23 =" & DBNum(Col23Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode23 =" & DBNum(col23Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col24Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName24 =" & DBText(Col24Data) & ", Col24 =" & DBNum(Col24Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode24 =" & DBNum(col24Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col25Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName25 =" & DBText(Col25Data) & ", Col25 =" & DBNum(Col25Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode25 =" & DBNum(col25Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col26Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName26 =" & DBText(Col26Data) & ", Col26 =" & DBNum(Col26Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode26 =" & DBNum(col26Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col27Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName27 =" & DBText(Col27Data) & ", Col27 =" & DBNum(Col27Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode27 =" & DBNum(col27Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col28Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName28 =" & DBText(Col28Data) & ", Col28 =" & DBNum(Col28Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode28 =" & DBNum(col28Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                If Col29Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName29 =" & DBText(Col29Data) & ", Col29 =" & DBNum(Col29Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode29 =" & DBNum(col29Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
                ' This is the last slot test. After it the loop moves to the next student without
                ' reading the row back or checking what any of the statements did.
                If Col30Data <> String.Empty Then
                    ssql = "UPDATE tblStudentBill SET ColName30 =" & DBText(Col30Data) & ", Col30 =" & DBNum(Col30Amount) & ", BillMonth =" & DBText(StudentFeeArray(i, 35)) & ", Class =" & DBNum(StudentFeeArray(i, 34)) & ", FeeCode30 =" & DBNum(col30Code) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(i, 0)) & " AND Term=" & DBText(StudentFeeArray(i, 1)) & " AND BillMonth=" & DBText(StudentFeeArray(i, 35)) & " AND AcademicYear=" & DBText(StudentFeeArray(i, 2))
                    Call ExecuteSQL(ssql)
                End If
            End If
        Next
        ' No path in this function returns False. A malformed slot or an exception raised by a
        ' query call leaves the function through that exception instead. When that happens,
        ' students earlier in the array and slots already updated for the current student have
        ' already been sent to the database.
        Return True
    End Function

End Class
