Option Compare Text

Imports System.Drawing.Printing
Imports System.Web.UI.WebControls
Imports Microsoft.Reporting.WinForms

Partial Public Class BillSetup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds or refreshes one bill row per student from StudentFeeArray. Returns True on every
    ''' path that reaches the end, and any exception from parsing or SQL leaves the method early.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean
        ' SQLString is reused for every INSERT and UPDATE in the loop. Each branch assigns it in
        ' full right before the matching execute call, so no text from an earlier statement or an
        ' earlier student carries into the next one.
        Dim SQLString As String

        ' Layout of a StudentFeeArray row as used here: 0 is StudentID, 1 is Term, 2 is
        ' AcademicYear, 34 is Class, and billed item n (1 to 25) sits in column n + 2.
        For intRow = 0 To StudentFeeArray.GetUpperBound(0) - 1


            ' Declared as Object so that either the split strings or the "" defaults can be passed
            ' straight to General.DBText and General.DBNum.
            Dim BillTo1 As Object
            ' In VB, a Dim with no initializer inside a loop body keeps the value left by the
            ' previous pass. Both branches of the If below must therefore set BillTo1 and
            ' BillAmount1. All 30 item blocks keep that pattern, and dropping an Else would let
            ' one student's item slip onto the next student's bill.
            Dim BillAmount1 As Object

            ' Option Compare Text makes this comparison case-insensitive. If the cells are
            ' strings, VB treats Nothing as "", so an empty cell also takes the Else branch.
            If StudentFeeArray(intRow, 3) <> Nothing Then
                ' Each item cell holds "name|amount". For example, "Tuition|1500" gives BillTo1 =
                ' "Tuition" and BillAmount1 = "1500". Any text after a second "|" is ignored,
                ' because only indexes 0 and 1 are read.
                Dim BillMto1Array As Array = Split(StudentFeeArray(intRow, 3), "|", , CompareMethod.Text)
                ' A cell of "|1500" gives BillTo1 = "" and BillAmount1 = "1500". The insert then
                ' writes an empty ColName1 next to that amount, while the update path treats item
                ' 1 as blank and leaves it alone.
                BillTo1 = BillMto1Array(0)
                ' A non-empty cell with no "|" splits into a single element, so reading index 1
                ' throws IndexOutOfRangeException and stops the whole run for this and all later
                ' students.
                BillAmount1 = BillMto1Array(1)

            Else
                ' An absent item becomes "" for both name and amount. On insert that "" is still
                ' written, and on update the empty name is what makes the item get skipped.
                BillTo1 = ""
                BillAmount1 = ""
            End If

            ' Item 2 follows the same rules as item 1. The cell is split on "|", the first two
            ' parts are kept, and both values become "" when the cell is empty.
            Dim BillTo2 As Object
            Dim BillAmount2 As Object

            ' Item 2 uses column 4, and each following block moves one column on. Keep the block
            ' number and the column offset of 2 in step when adding or moving items.
            If StudentFeeArray(intRow, 4) <> Nothing Then
                ' For example, "Books|200" in column 4 gives BillTo2 = "Books" and BillAmount2 =
                ' "200". These land in ColName2 and Col2 on insert or update.
                Dim BillMto2Array As Array = Split(StudentFeeArray(intRow, 4), "|", , CompareMethod.Text)
                BillTo2 = BillMto2Array(0)
                ' A cell of "Books|" still splits into two parts, so BillAmount2 becomes ""
                ' instead of throwing. What General.DBNum makes of "" decides what Col2 receives.
                BillAmount2 = BillMto2Array(1)

            Else
                BillTo2 = ""
                BillAmount2 = ""
            End If

            Dim BillTo3 As Object
            Dim BillAmount3 As Object
            ' Item 3 reads column 5 (3 + 2). A cell holding only "|" counts as filled and splits
            ' into two "" parts. It then acts like a blank item on update, but still writes empty
            ' values on insert.
            If StudentFeeArray(intRow, 5) <> Nothing Then
                Dim BillMto3Array As Array = Split(StudentFeeArray(intRow, 5), "|", , CompareMethod.Text)
                BillTo3 = BillMto3Array(0)
                BillAmount3 = BillMto3Array(1)
            Else
                BillTo3 = ""
                BillAmount3 = ""
            End If

            ' Item 4 reads column 6 (4 + 2) and feeds ColName4 and Col4. For example, "Lab|75"
            ' there yields BillTo4 = "Lab" and BillAmount4 = "75".
            Dim BillTo4 As Object
            Dim BillAmount4 As Object
            If StudentFeeArray(intRow, 6) <> Nothing Then
                Dim BillMto4Array As Array = Split(StudentFeeArray(intRow, 6), "|", , CompareMethod.Text)
                BillTo4 = BillMto4Array(0)
                BillAmount4 = BillMto4Array(1)

            Else
                BillTo4 = ""
                BillAmount4 = ""
            End If

            ' Item 5 reads column 7 (5 + 2) and feeds ColName5 and Col5 in the statements below.
            Dim BillTo5 As Object
            Dim BillAmount5 As Object

            If StudentFeeArray(intRow, 7) <> Nothing Then
                Dim BillMto5Array As Array = Split(StudentFeeArray(intRow, 7), "|", , CompareMethod.Text)
                BillTo5 = BillMto5Array(0)
                BillAmount5 = BillMto5Array(1)

            Else
                BillTo5 = ""
                BillAmount5 = ""
            End If

            ' Item 6 reads column 8 (6 + 2) and feeds ColName6 and Col6.
            Dim BillTo6 As Object
            Dim BillAmount6 As Object
            If StudentFeeArray(intRow, 8) <> Nothing Then
                Dim BillMto6Array As Array = Split(StudentFeeArray(intRow, 8), "|", , CompareMethod.Text)
                BillTo6 = BillMto6Array(0)
                BillAmount6 = BillMto6Array(1)

            Else
                BillTo6 = ""
                BillAmount6 = ""
            End If

            ' Item 7 reads column 9 (7 + 2) and feeds ColName7 and Col7.
            Dim BillTo7 As Object
            Dim BillAmount7 As Object

            If StudentFeeArray(intRow, 9) <> Nothing Then
                Dim BillMto7Array As Array = Split(StudentFeeArray(intRow, 9), "|", , CompareMethod.Text)
                BillTo7 = BillMto7Array(0)
                BillAmount7 = BillMto7Array(1)

            Else
                BillTo7 = ""
                BillAmount7 = ""
            End If

            ' Item 8 reads column 10 (8 + 2) and feeds ColName8 and Col8.
            Dim BillTo8 As Object
            Dim BillAmount8 As Object
            If StudentFeeArray(intRow, 10) <> Nothing Then
                Dim BillMto8Array As Array = Split(StudentFeeArray(intRow, 10), "|", , CompareMethod.Text)
                BillTo8 = BillMto8Array(0)
                BillAmount8 = BillMto8Array(1)

            Else
                BillTo8 = ""
                BillAmount8 = ""
            End If

            ' Item 9 reads column 11 (9 + 2) and feeds ColName9 and Col9.
            Dim BillTo9 As Object
            Dim BillAmount9 As Object
            If StudentFeeArray(intRow, 11) <> Nothing Then
                Dim BillMto9Array As Array = Split(StudentFeeArray(intRow, 11), "|", , CompareMethod.Text)
                BillTo9 = BillMto9Array(0)
                BillAmount9 = BillMto9Array(1)

            Else
                BillTo9 = ""
                BillAmount9 = ""
            End If

            ' Item 10 reads column 12 (10 + 2) and feeds ColName10 and Col10. From here on the
            ' item number has two digits, but the offset of 2 stays the same.
            Dim BillTo10 As Object
            Dim BillAmount10 As Object
            If StudentFeeArray(intRow, 12) <> Nothing Then
                Dim BillMto10Array As Array = Split(StudentFeeArray(intRow, 12), "|", , CompareMethod.Text)
                BillTo10 = BillMto10Array(0)
                BillAmount10 = BillMto10Array(1)

            Else
                BillTo10 = ""
                BillAmount10 = ""
            End If

            ' Item 11 reads column 13 (11 + 2) and feeds ColName11 and Col11.
            Dim BillTo11 As Object
            Dim BillAmount11 As Object
            If StudentFeeArray(intRow, 13) <> Nothing Then
                Dim BillMto11Array As Array = Split(StudentFeeArray(intRow, 13), "|", , CompareMethod.Text)
                BillTo11 = BillMto11Array(0)
                BillAmount11 = BillMto11Array(1)

            Else
                BillTo11 = ""
                BillAmount11 = ""
            End If

            ' Item 12 reads column 14 (12 + 2) and feeds ColName12 and Col12.
            Dim BillTo12 As Object
            Dim BillAmount12 As Object
            If StudentFeeArray(intRow, 14) <> Nothing Then
                Dim BillMto12Array As Array = Split(StudentFeeArray(intRow, 14), "|", , CompareMethod.Text)
                BillTo12 = BillMto12Array(0)
                BillAmount12 = BillMto12Array(1)

            Else
                BillTo12 = ""
                BillAmount12 = ""
            End If

            ' Item 13 reads column 15 (13 + 2) and feeds ColName13 and Col13.
            Dim BillTo13 As Object
            Dim BillAmount13 As Object
            If StudentFeeArray(intRow, 15) <> Nothing Then
                Dim BillMto13Array As Array = Split(StudentFeeArray(intRow, 15), "|", , CompareMethod.Text)
                BillTo13 = BillMto13Array(0)
                BillAmount13 = BillMto13Array(1)

            Else
                BillTo13 = ""
                BillAmount13 = ""
            End If

            ' Item 14 reads column 16 (14 + 2) and feeds ColName14 and Col14.
            Dim BillTo14 As Object
            Dim BillAmount14 As Object
            If StudentFeeArray(intRow, 16) <> Nothing Then
                Dim BillMto14Array As Array = Split(StudentFeeArray(intRow, 16), "|", , CompareMethod.Text)
                BillTo14 = BillMto14Array(0)
                BillAmount14 = BillMto14Array(1)

            Else
                BillTo14 = ""
                BillAmount14 = ""
            End If

            ' Item 15 reads column 17 (15 + 2) and feeds ColName15 and Col15.
            Dim BillTo15 As Object
            Dim BillAmount15 As Object


            If StudentFeeArray(intRow, 17) <> Nothing Then
                Dim BillMto15Array As Array = Split(StudentFeeArray(intRow, 17), "|", , CompareMethod.Text)
                BillTo15 = BillMto15Array(0)
                BillAmount15 = BillMto15Array(1)

            Else
                BillTo15 = ""
                BillAmount15 = ""
            End If

            ' Item 16 reads column 18 (16 + 2) and feeds ColName16 and Col16.
            Dim BillTo16 As Object
            Dim BillAmount16 As Object


            If StudentFeeArray(intRow, 18) <> Nothing Then
                Dim BillMto16Array As Array = Split(StudentFeeArray(intRow, 18), "|", , CompareMethod.Text)
                BillTo16 = BillMto16Array(0)
                BillAmount16 = BillMto16Array(1)

            Else
                BillTo16 = ""
                BillAmount16 = ""
            End If

            ' Item 17 reads column 19 (17 + 2) and feeds ColName17 and Col17.
            Dim BillTo17 As Object
            Dim BillAmount17 As Object


            If StudentFeeArray(intRow, 19) <> Nothing Then
                Dim BillMto17Array As Array = Split(StudentFeeArray(intRow, 19), "|", , CompareMethod.Text)
                BillTo17 = BillMto17Array(0)
                BillAmount17 = BillMto17Array(1)

            Else
                BillTo17 = ""
                BillAmount17 = ""
            End If

            ' Item 18 reads column 20 (18 + 2) and feeds ColName18 and Col18.
            Dim BillTo18 As Object
            Dim BillAmount18 As Object

            If StudentFeeArray(intRow, 20) <> Nothing Then
                Dim BillMto18Array As Array = Split(StudentFeeArray(intRow, 20), "|", , CompareMethod.Text)
                BillTo18 = BillMto18Array(0)
                BillAmount18 = BillMto18Array(1)

            Else
                BillTo18 = ""
                BillAmount18 = ""
            End If


            ' Item 19 reads column 21 (19 + 2) and feeds ColName19 and Col19.
            Dim BillTo19 As Object
            Dim BillAmount19 As Object


            If StudentFeeArray(intRow, 21) <> Nothing Then
                Dim BillMto19Array As Array = Split(StudentFeeArray(intRow, 21), "|", , CompareMethod.Text)
                BillTo19 = BillMto19Array(0)
                BillAmount19 = BillMto19Array(1)

            Else
                BillTo19 = ""
                BillAmount19 = ""
            End If

            ' Item 20 reads column 22 (20 + 2) and feeds ColName20 and Col20.
            Dim BillTo20 As Object
            Dim BillAmount20 As Object

            If StudentFeeArray(intRow, 22) <> Nothing Then
                Dim BillMto20Array As Array = Split(StudentFeeArray(intRow, 22), "|", , CompareMethod.Text)
                BillTo20 = BillMto20Array(0)
                BillAmount20 = BillMto20Array(1)

            Else
                BillTo20 = ""
                BillAmount20 = ""
            End If


            ' Item 21 reads column 23 (21 + 2) and feeds ColName21 and Col21.
            Dim BillTo21 As Object
            Dim BillAmount21 As Object


            If StudentFeeArray(intRow, 23) <> Nothing Then
                Dim BillMto21Array As Array = Split(StudentFeeArray(intRow, 23), "|", , CompareMethod.Text)
                BillTo21 = BillMto21Array(0)
                BillAmount21 = BillMto21Array(1)

            Else
                BillTo21 = ""
                BillAmount21 = ""
            End If

            ' Item 22 reads column 24 (22 + 2) and feeds ColName22 and Col22.
            Dim BillTo22 As Object
            Dim BillAmount22 As Object


            If StudentFeeArray(intRow, 24) <> Nothing Then
                Dim BillMto22Array As Array = Split(StudentFeeArray(intRow, 24), "|", , CompareMethod.Text)
                BillTo22 = BillMto22Array(0)
                BillAmount22 = BillMto22Array(1)

            Else
                BillTo22 = ""
                BillAmount22 = ""
            End If

            ' Item 23 reads column 25 (23 + 2) and feeds ColName23 and Col23.
            Dim BillTo23 As Object
            Dim BillAmount23 As Object

            If StudentFeeArray(intRow, 25) <> Nothing Then
                Dim BillMto23Array As Array = Split(StudentFeeArray(intRow, 25), "|", , CompareMethod.Text)
                BillTo23 = BillMto23Array(0)
                BillAmount23 = BillMto23Array(1)

            Else
                BillTo23 = ""
                BillAmount23 = ""
            End If


            ' Item 24 reads column 26 (24 + 2) and feeds ColName24 and Col24.
            Dim BillTo24 As Object
            Dim BillAmount24 As Object

            If StudentFeeArray(intRow, 26) <> Nothing Then
                Dim BillMto24Array As Array = Split(StudentFeeArray(intRow, 26), "|", , CompareMethod.Text)
                BillTo24 = BillMto24Array(0)
                BillAmount24 = BillMto24Array(1)

            Else
                BillTo24 = ""
                BillAmount24 = ""
            End If

            ' Item 25 reads column 27 (25 + 2) and feeds ColName25 and Col25.
            Dim BillTo25 As Object
            Dim BillAmount25 As Object

            ' Item 25, in column 27, is the last item that any SQL statement below writes.
            If StudentFeeArray(intRow, 27) <> Nothing Then
                Dim BillMto25Array As Array = Split(StudentFeeArray(intRow, 27), "|", , CompareMethod.Text)
                BillTo25 = BillMto25Array(0)
                BillAmount25 = BillMto25Array(1)

            Else
                BillTo25 = ""
                BillAmount25 = ""
            End If


            ' Item 26 reads column 28. Every cell is split before the GetBill check, so a filled
            ' cell here without "|" still throws and stops this student before any insert or
            ' update runs.
            Dim BillTo26 As Object
            Dim BillAmount26 As Object

            If StudentFeeArray(intRow, 28) <> Nothing Then
                Dim BillMto26Array As Array = Split(StudentFeeArray(intRow, 28), "|", , CompareMethod.Text)
                BillTo26 = BillMto26Array(0)
                BillAmount26 = BillMto26Array(1)

            Else
                BillTo26 = ""
                BillAmount26 = ""
            End If

            ' Item 27 reads column 29. A cell without "|" throws here just as it would for items 1
            ' to 25.
            Dim BillTo27 As Object
            Dim BillAmount27 As Object

            If StudentFeeArray(intRow, 29) <> Nothing Then
                Dim BillMto27Array As Array = Split(StudentFeeArray(intRow, 29), "|", , CompareMethod.Text)
                BillTo27 = BillMto27Array(0)
                BillAmount27 = BillMto27Array(1)

            Else
                BillTo27 = ""
                BillAmount27 = ""
            End If


            ' Item 28 reads column 30 and is split under the same rules as the items before it.
            Dim BillTo28 As Object
            Dim BillAmount28 As Object

            If StudentFeeArray(intRow, 30) <> Nothing Then
                Dim BillMto28Array As Array = Split(StudentFeeArray(intRow, 30), "|", , CompareMethod.Text)
                BillTo28 = BillMto28Array(0)
                BillAmount28 = BillMto28Array(1)

            Else
                BillTo28 = ""
                BillAmount28 = ""
            End If

            ' Item 29 reads column 31 and is split under the same rules as the items before it.
            Dim BillTo29 As Object
            Dim BillAmount29 As Object

            If StudentFeeArray(intRow, 31) <> Nothing Then
                Dim BillMto29Array As Array = Split(StudentFeeArray(intRow, 31), "|", , CompareMethod.Text)
                BillTo29 = BillMto29Array(0)
                BillAmount29 = BillMto29Array(1)

            Else
                BillTo29 = ""
                BillAmount29 = ""
            End If


            ' Item 30 reads column 32, the last item column. Column 33 is not read by this method,
            ' and column 34 supplies Class.
            Dim BillTo30 As Object
            Dim BillAmount30 As Object

            If StudentFeeArray(intRow, 32) <> Nothing Then
                Dim BillMto30Array As Array = Split(StudentFeeArray(intRow, 32), "|", , CompareMethod.Text)
                BillTo30 = BillMto30Array(0)
                BillAmount30 = BillMto30Array(1)

            Else
                BillTo30 = ""
                BillAmount30 = ""
            End If
            '------------------------------------------------------------------------------------------------
            If Not GetBill(StudentFeeArray(intRow, 0)) Then
                ' GetBill is given only the StudentID. When it returns False, one row is inserted
                ' holding all 25 name and amount pairs, empty ones included, plus the term, year,
                ' class and today's date.
                SQLString = "INSERT INTO tblStudentBill " & _
                           "(StudentID,Term,AcademicYear,Class," & _
                           "ColName1,Col1," & _
                           "ColName2,Col2," & _
                           "ColName3,Col3," & _
                           "ColName4,Col4," & _
                           "ColName5,Col5," & _
                           "ColName6,Col6," & _
                           "ColName7,Col7," & _
                           "ColName8,Col8," & _
                           "ColName9,Col9," & _
                           "ColName10,Col10," & _
                           "ColName11,Col11," & _
                           "ColName12,Col12," & _
                           "ColName13,Col13," & _
                           "ColName14,Col14," & _
                           "ColName15,Col15," & _
                           "ColName16,Col16," & _
                           "ColName17,Col17," & _
                           "ColName18,Col18," & _
                           "ColName19,Col19," & _
                           "ColName20,Col20," & _
                           "ColName21,Col21," & _
                           "ColName22,Col22," & _
                           "ColName23,Col23," & _
                           "ColName24,Col24," & _
                           "ColName25,Col25," & _
                           "BillDate) " & _
                           "VALUES (" & General.DBText(StudentFeeArray(intRow, 0)) & ", " & _
                           General.DBText(StudentFeeArray(intRow, 1)) & ", " & _
                           General.DBText(StudentFeeArray(intRow, 2)) & ", " & _
                           General.DBText(StudentFeeArray(intRow, 34)) & ", " & _
                           General.DBText(BillTo1) & ", " & _
                           General.DBNum(BillAmount1) & ", " & _
                           General.DBText(BillTo2) & ", " & _
                           General.DBNum(BillAmount2) & ", " & _
                           General.DBText(BillTo3) & ", " & _
                           General.DBNum(BillAmount3) & ", " & _
                           General.DBText(BillTo4) & ", " & _
                           General.DBNum(BillAmount4) & ", " & _
                           General.DBText(BillTo5) & ", " & _
                           General.DBNum(BillAmount5) & ", " & _
                           General.DBText(BillTo6) & ", " & _
                           General.DBNum(BillAmount6) & ", " & _
                           General.DBText(BillTo7) & ", " & _
                           General.DBNum(BillAmount7) & ", " & _
                           General.DBText(BillTo8) & ", " & _
                           General.DBNum(BillAmount8) & ", " & _
                           General.DBText(BillTo9) & ", " & _
                           General.DBNum(BillAmount9) & ", " & _
                           General.DBText(BillTo10) & ", " & _
                           General.DBNum(BillAmount10) & ", " & _
                           General.DBText(BillTo11) & ", " & _
                           General.DBNum(BillAmount11) & ", " & _
                           General.DBText(BillTo12) & ", " & _
                           General.DBNum(BillAmount12) & ", " & _
                           General.DBText(BillTo13) & ", " & _
                           General.DBNum(BillAmount13) & ", " & _
                           General.DBText(BillTo14) & ", " & _
                           General.DBNum(BillAmount14) & ", " & _
                           General.DBText(BillTo15) & ", " & _
                           General.DBNum(BillAmount15) & ", " & _
                           General.DBText(BillTo16) & ", " & _
                           General.DBNum(BillAmount16) & ", " & _
                           General.DBText(BillTo17) & ", " & _
                           General.DBNum(BillAmount17) & ", " & _
                           General.DBText(BillTo18) & ", " & _
                           General.DBNum(BillAmount18) & ", " & _
                           General.DBText(BillTo19) & ", " & _
                           General.DBNum(BillAmount19) & ", " & _
                           General.DBText(BillTo20) & ", " & _
                           General.DBNum(BillAmount20) & ", " & _
                           General.DBText(BillTo21) & ", " & _
                           General.DBNum(BillAmount21) & ", " & _
                           General.DBText(BillTo22) & ", " & _
                           General.DBNum(BillAmount22) & ", " & _
                           General.DBText(BillTo23) & ", " & _
                           General.DBNum(BillAmount23) & ", " & _
                           General.DBText(BillTo24) & ", " & _
                           General.DBNum(BillAmount24) & ", " & _
                           General.DBText(BillTo25) & ", " & _
                           General.DBNum(BillAmount25) & ", " & _
                           General.DBDate(Today) & ")"

                ' The insert names 55 columns and supplies 55 values in the same order: StudentID,
                ' Term, AcademicYear, Class, 25 name and amount pairs, then BillDate. Adding or
                ' moving a column in one list without the other breaks the statement. For example,
                ' "Tuition|1500" in column 3 becomes ColName1 through General.DBText and Col1
                ' through General.DBNum.
                General.ExecuteSQLReturn(SQLString)

            Else

                ' When updating, only items with a non-empty name are written. An item that is
                ' blank in the fee list leaves whatever ColName and Col values the row already
                ' holds, so removing an item here does not clear it from the bill.
                If BillTo1 <> String.Empty Then
                    ' Each item is its own UPDATE, so one student can produce up to 25 statements.
                    ' Every one of them rewrites Class and BillDate along with its own pair.
                    SQLString = "UPDATE tblStudentBill SET ColName1 =" & General.DBText(BillTo1) & ", Col1 =" & _
                        General.DBNum(BillAmount1) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    ' With only items 1 and 3 filled, the update path runs just two statements,
                    ' this one and item 3's. Both set Class and BillDate to the same values and
                    ' touch different item pairs, so the row ends up the same whichever runs
                    ' first.
                    General.ExecuteSQL(SQLString)
                End If


                ' Only the name is tested, not the amount. So "Books|" still rewrites Col2 with
                ' whatever General.DBNum returns for "".
                If BillTo2 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName2 =" & General.DBText(BillTo2) & ", Col2 =" & _
                        General.DBNum(BillAmount2) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If



                ' The WHERE clause matches on StudentID, Term and AcademicYear together, and this
                ' branch never inserts. If none of the student's rows has that Term and
                ' AcademicYear, none of these updates changes anything.
                If BillTo3 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName3 =" & General.DBText(BillTo3) & ", Col3 =" & _
                        General.DBNum(BillAmount3) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' BillTo4 is an Object holding a string, so the test against String.Empty is a
                ' string comparison under Option Compare Text. The "" from an empty or "|"-led
                ' cell is what skips the item.
                If BillTo4 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName4 =" & General.DBText(BillTo4) & ", Col4 =" & _
                        General.DBNum(BillAmount4) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' If several rows share the same StudentID, Term and AcademicYear, every matching
                ' row receives this ColName5 and Col5.
                If BillTo5 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName5 =" & General.DBText(BillTo5) & ", Col5 =" & _
                        General.DBNum(BillAmount5) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Class on each update comes from column 34 of the same fee row that the insert
                ' uses. Changing where Class is read means editing the insert and each of these
                ' statements.
                If BillTo6 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName6 =" & General.DBText(BillTo6) & ", Col6 =" & _
                        General.DBNum(BillAmount6) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' An item whose name stays the same but whose amount changes is rewritten here
                ' with the new amount. For example, "Fee|10" followed later by "Fee|12" leaves
                ' Col7 holding 12, because the test only checks that the name is non-empty.
                If BillTo7 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName7 =" & General.DBText(BillTo7) & ", Col7 = " & _
                        General.DBNum(BillAmount7) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Items run in ascending order from 1 to 25, and each statement touches only its
                ' own ColName and Col pair. A new item block can be added in this run without
                ' changing the results of the others.
                If BillTo8 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName8 =" & General.DBText(BillTo8) & ", Col8 =" & _
                        General.DBNum(BillAmount8) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Every statement that runs sets BillDate to General.DBDate(Today). A bill with
                ' even one filled item therefore shows today's date after this run.
                If BillTo9 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName9 =" & General.DBText(BillTo9) & ", Col9 =" & _
                        General.DBNum(BillAmount9) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 10 must stay paired with column 12 in the split block above. If that column
                ' moves without this block changing, a different fee ends up in ColName10 and
                ' Col10.
                If BillTo10 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName10 =" & General.DBText(BillTo10) & ", Col10 =" & _
                       General.DBNum(BillAmount10) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                      " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' When BillTo11, taken from column 13, is empty, the student's stored ColName11
                ' and Col11 stay as they were.
                If BillTo11 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName11=" & General.DBText(BillTo11) & ", Col11=" & General.DBNum(BillAmount11) & ", BillDate =" & General.DBDate(Today) & _
                               " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' A student with all 25 names filled runs 25 separate statements. Each uses the
                ' same three-part WHERE filter built from columns 0, 1 and 2.
                If BillTo12 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName12 =" & General.DBText(BillTo12) & ", Col12 =" & _
                        General.DBNum(BillAmount12) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                       " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 13 comes from column 15. A name taken from "|amount" is empty, so the
                ' amount given in that cell is not applied here.
                If BillTo13 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName13 =" & General.DBText(BillTo13) & ", Col13 =" & _
                       General.DBNum(BillAmount13) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                      " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 14 comes from column 16 and, like the others, is applied only when its name
                ' is non-empty.
                If BillTo14 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName14 =" & General.DBText(BillTo14) & ", Col14 =" & _
                       General.DBNum(BillAmount14) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                      " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 15 comes from column 17. Its name and amount are written together, so a new
                ' name always brings its own amount with it.
                If BillTo15 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName15 =" & General.DBText(BillTo15) & ", Col15 =" & _
                  General.DBNum(BillAmount15) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                 " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 16 comes from column 18 and updates only ColName16 and Col16 besides the
                ' shared Class and BillDate.
                If BillTo16 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName16 =" & General.DBText(BillTo16) & ", Col16 =" & _
                 General.DBNum(BillAmount16) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 17 comes from column 19. A blank cell there leaves the stored item 17
                ' values in place.
                If BillTo17 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName17 =" & General.DBText(BillTo17) & ", Col17 =" & _
                 General.DBNum(BillAmount17) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 18 comes from column 20. A blank cell there leaves the stored item 18
                ' values in place.
                If BillTo18 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName18 =" & General.DBText(BillTo18) & ", Col18 =" & _
                 General.DBNum(BillAmount18) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 19 comes from column 21. A blank cell there leaves the stored item 19
                ' values in place.
                If BillTo19 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName19 =" & General.DBText(BillTo19) & ", Col19 =" & _
               General.DBNum(BillAmount19) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
              " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 20 comes from column 22. A blank cell there leaves the stored item 20
                ' values in place.
                If BillTo20 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName20 =" & General.DBText(BillTo20) & ", Col20 =" & _
                     General.DBNum(BillAmount20) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                    " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 21 comes from column 23. A blank cell there leaves the stored item 21
                ' values in place.
                If BillTo21 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName21 =" & General.DBText(BillTo21) & ", Col21 =" & _
                 General.DBNum(BillAmount21) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 22 comes from column 24. A blank cell there leaves the stored item 22
                ' values in place.
                If BillTo22 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName22 =" & General.DBText(BillTo22) & ", Col22 =" & _
                     General.DBNum(BillAmount22) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                    " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If

                ' Item 23 comes from column 25. A blank cell there leaves the stored item 23
                ' values in place.
                If BillTo23 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName23 =" & General.DBText(BillTo23) & ", Col23 =" & _
                     General.DBNum(BillAmount23) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                    " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 24 comes from column 26. A blank cell there leaves the stored item 24
                ' values in place.
                If BillTo24 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName24 =" & General.DBText(BillTo24) & ", Col24 =" & _
                     General.DBNum(BillAmount24) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                    " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    General.ExecuteSQL(SQLString)
                End If


                ' Item 25 comes from column 27 and is the highest numbered pair that the update
                ' path writes, matching the last pair in the insert.
                If BillTo25 <> String.Empty Then
                    SQLString = "UPDATE tblStudentBill SET ColName25 =" & General.DBText(BillTo25) & ", Col25 =" & _
                   General.DBNum(BillAmount25) & ", Class =" & General.DBNum(StudentFeeArray(intRow, 34)) & ", BillDate =" & General.DBDate(Today) & _
                  " WHERE StudentID=" & General.DBText(StudentFeeArray(intRow, 0)) & " AND Term=" & General.DBText(StudentFeeArray(intRow, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(intRow, 2))

                    ' After this statement, control moves to Next intRow. The following fee row's
                    ' 30 cells are then split afresh, so every item variable is reassigned before
                    ' it is used again.
                    General.ExecuteSQL(SQLString)
                End If

            End If
        Next intRow

        ' Reaching here means every row in the loop range was inserted or updated without an
        ' exception.
        Return True

    End Function



End Class
