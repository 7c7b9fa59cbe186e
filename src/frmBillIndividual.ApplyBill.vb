' Writes each student's fee breakdown from the form's StudentFeeArray into tblStudentBill.
' ApplyBillToStudents walks the array one row per student and splits up to 25 "name|amount" cells
' into name and amount pairs. It then asks GetBill about the student ID: a False answer leads to
' one INSERT of the whole row, and a True answer leads to one UPDATE for each filled slot. Both
' paths stamp the row with today's date. Option Compare Text makes the string comparisons in this
' file case-insensitive. StudentFeeArray must be filled by other code before the call; this method
' only reads it.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Math

Partial Public Class frmBillIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row layout expected in StudentFeeArray: column 0 is the student ID, 1 the term and 2 the
    ''' academic year. Columns 3 to 27 hold fee slots 1 to 25 as "name|amount", and columns 28 to 32
    ''' hold further "text|text" pairs. Every statement is built as SQL text with the DBText, DBNum
    ''' and DBDate helpers and sent separately, one row at a time. The array is never written, so
    ''' calling this twice on the same data repeats the same INSERT or UPDATE decisions for each
    ''' row.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean

        ' Reused for every statement built in the loop; it is reassigned before each execute call,
        ' so no text carries from one statement to the next.
        Dim SQL As String
        ' Highest row index of the first dimension, so the loop covers rows 0 to U inclusive. A
        ' zero-length first dimension gives -1, so the loop body never runs and the method returns
        ' True without touching the database.
        Dim U As Integer = StudentFeeArray.GetUpperBound(0)
        ' Holds the pieces of whichever cell was split last. It is overwritten by every Split, and
        ' each read of Arry(0) and Arry(1) follows its own Split directly.
        Dim Arry As Array

        ' One name, amount, description and class holder for each of 25 slots. They are declared
        ' outside the loop, but every If/Else below assigns both the name and the amount for every
        ' slot on every row. That is what stops one student's fees from leaking into the next
        ' student's statements.
        Dim Col1Name As Object, Col1 As Object, Col1Desc As Object, Col1Class As Object
        Dim Col2Name As Object, Col2 As Object, Col2Desc As Object, Col2Class As Object
        Dim Col3Name As Object, Col3 As Object, Col3Desc As Object, Col3Class As Object
        Dim Col4Name As Object, Col4 As Object, Col4Desc As Object, Col4Class As Object
        Dim Col5Name As Object, Col5 As Object, Col5Desc As Object, Col5Class As Object
        Dim Col6Name As Object, Col6 As Object, Col6Desc As Object, Col6Class As Object
        Dim Col7Name As Object, Col7 As Object, Col7Desc As Object, Col7Class As Object
        Dim Col8Name As Object, Col8 As Object, Col8Desc As Object, Col8Class As Object
        Dim Col9Name As Object, Col9 As Object, Col9Desc As Object, Col9Class As Object
        Dim Col10Name As Object, Col10 As Object, Col10Desc As Object, Col10Class As Object
        Dim Col11Name As Object, Col11 As Object, Col11Desc As Object, Col11Class As Object
        Dim Col12Name As Object, Col12 As Object, Col12Desc As Object, Col12Class As Object
        Dim Col13Name As Object, Col13 As Object, Col13Desc As Object, Col13Class As Object
        Dim Col14Name As Object, Col14 As Object, Col14Desc As Object, Col14Class As Object
        Dim Col15Name As Object, Col15 As Object, Col15Desc As Object, Col15Class As Object
        Dim Col16Name As Object, Col16 As Object, Col16Desc As Object, Col16Class As Object
        Dim Col17Name As Object, Col17 As Object, Col17Desc As Object, Col17Class As Object
        Dim Col18Name As Object, Col18 As Object, Col18Desc As Object, Col18Class As Object
        Dim Col19Name As Object, Col19 As Object, Col19Desc As Object, Col19Class As Object
        Dim Col20Name As Object, Col20 As Object, Col20Desc As Object, Col20Class As Object
        Dim Col21Name As Object, Col21 As Object, Col21Desc As Object, Col21Class As Object
        Dim Col22Name As Object, Col22 As Object, Col22Desc As Object, Col22Class As Object
        Dim Col23Name As Object, Col23 As Object, Col23Desc As Object, Col23Class As Object
        Dim Col24Name As Object, Col24 As Object, Col24Desc As Object, Col24Class As Object
        Dim Col25Name As Object, Col25 As Object, Col25Desc As Object, Col25Class As Object

        ' One pass per student row: 25 slot parses first, then either the INSERT or the per-slot
        ' UPDATEs. All slot values must be parsed before the branch, because the INSERT needs all
        ' 25 at once.
        For ct As Integer = 0 To U
            ' VB's "<> Nothing" string comparison treats Nothing and an empty string alike, so a
            ' missing cell and a blank cell both take the Else branch and leave slot 1 empty.
            If StudentFeeArray(ct, 3) <> Nothing Then
                ' Split on the pipe. For "Tuition|1500", Arry becomes {"Tuition", "1500"}. A
                ' non-blank cell with no pipe yields a single element, so reading Arry(1) raises
                ' an index error. Any pieces after a second pipe are ignored.
                Arry = Split(StudentFeeArray(ct, 3), "|")
                ' The text before the pipe becomes the slot name. A non-empty slot name is what
                ' later triggers the UPDATE for this slot.
                Col1Name = Arry(0)
                ' The text after the pipe becomes the amount. It stays as text here and is only
                ' turned into SQL by DBNum when the statement is built.
                Col1 = Arry(1)
            Else
                ' Both parts of the slot are blanked rather than left alone, so the name test in
                ' the UPDATE branch sees an empty value for this row even if the previous row had
                ' this slot filled.
                Col1Name = ""
                Col1 = ""
            End If

            ' Slot N always reads array column N + 2: column 4 feeds slot 2, continuing up to
            ' column 27 for slot 25. Each block repeats the same blank-or-split rule.
            If StudentFeeArray(ct, 4) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 4), "|")
                Col2Name = Arry(0)
                Col2 = Arry(1)
            Else
                Col2Name = ""
                Col2 = ""
            End If

            If StudentFeeArray(ct, 5) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 5), "|")
                Col3Name = Arry(0)
                Col3 = Arry(1)
            Else
                Col3Name = ""
                Col3 = ""
            End If

            If StudentFeeArray(ct, 6) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 6), "|")
                Col4Name = Arry(0)
                Col4 = Arry(1)
            Else
                Col4Name = ""
                Col4 = ""
            End If

            If StudentFeeArray(ct, 7) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 7), "|")
                Col5Name = Arry(0)
                Col5 = Arry(1)
            Else
                Col5Name = ""
                Col5 = ""
            End If

            If StudentFeeArray(ct, 8) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 8), "|")
                Col6Name = Arry(0)
                Col6 = Arry(1)
            Else
                Col6Name = ""
                Col6 = ""
            End If

            If StudentFeeArray(ct, 9) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 9), "|")
                Col7Name = Arry(0)
                Col7 = Arry(1)
            Else
                Col7Name = ""
                Col7 = ""
            End If

            ' Column 10 feeds slot 8 under the same offset of two, with the same handling of blank
            ' cells and the pipe.
            If StudentFeeArray(ct, 10) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 10), "|")
                Col8Name = Arry(0)
                Col8 = Arry(1)
            Else
                Col8Name = ""
                Col8 = ""
            End If

            If StudentFeeArray(ct, 11) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 11), "|")
                Col9Name = Arry(0)
                Col9 = Arry(1)
            Else
                Col9Name = ""
                Col9 = ""
            End If

            If StudentFeeArray(ct, 12) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 12), "|")
                Col10Name = Arry(0)
                Col10 = Arry(1)
            Else
                Col10Name = ""
                Col10 = ""
            End If

            If StudentFeeArray(ct, 13) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 13), "|")
                Col11Name = Arry(0)
                Col11 = Arry(1)
            Else
                Col11Name = ""
                Col11 = ""
            End If

            If StudentFeeArray(ct, 14) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 14), "|")
                Col12Name = Arry(0)
                Col12 = Arry(1)
            Else
                Col12Name = ""
                Col12 = ""
            End If

            If StudentFeeArray(ct, 15) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 15), "|")
                Col13Name = Arry(0)
                Col13 = Arry(1)
            Else
                Col13Name = ""
                Col13 = ""
            End If

            If StudentFeeArray(ct, 16) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 16), "|")
                Col14Name = Arry(0)
                Col14 = Arry(1)
            Else
                Col14Name = ""
                Col14 = ""
            End If

            If StudentFeeArray(ct, 17) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 17), "|")
                Col15Name = Arry(0)
                Col15 = Arry(1)
            Else
                Col15Name = ""
                Col15 = ""
            End If

            If StudentFeeArray(ct, 18) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 18), "|")
                Col16Name = Arry(0)
                Col16 = Arry(1)
            Else
                Col16Name = ""
                Col16 = ""
            End If

            If StudentFeeArray(ct, 19) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 19), "|")
                Col17Name = Arry(0)
                Col17 = Arry(1)
            Else
                Col17Name = ""
                Col17 = ""
            End If

            If StudentFeeArray(ct, 20) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 20), "|")
                Col18Name = Arry(0)
                Col18 = Arry(1)
            Else
                Col18Name = ""
                Col18 = ""
            End If

            If StudentFeeArray(ct, 21) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 21), "|")
                Col19Name = Arry(0)
                Col19 = Arry(1)
            Else
                Col19Name = ""
                Col19 = ""
            End If

            If StudentFeeArray(ct, 22) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 22), "|")
                Col20Name = Arry(0)
                Col20 = Arry(1)
            Else
                Col20Name = ""
                Col20 = ""
            End If

            If StudentFeeArray(ct, 23) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 23), "|")
                Col21Name = Arry(0)
                Col21 = Arry(1)
            Else
                Col21Name = ""
                Col21 = ""
            End If

            If StudentFeeArray(ct, 24) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 24), "|")
                Col22Name = Arry(0)
                Col22 = Arry(1)
            Else
                Col22Name = ""
                Col22 = ""
            End If

            If StudentFeeArray(ct, 25) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 25), "|")
                Col23Name = Arry(0)
                Col23 = Arry(1)
            Else
                Col23Name = ""
                Col23 = ""
            End If

            If StudentFeeArray(ct, 26) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 26), "|")
                Col24Name = Arry(0)
                Col24 = Arry(1)
            Else
                Col24Name = ""
                Col24 = ""
            End If

            ' Column 27 is the last fee cell and feeds slot 25, the highest slot the INSERT and
            ' UPDATE statements know about. Anything beyond column 27 is never written to a ColN
            ' column.
            If StudentFeeArray(ct, 27) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 27), "|")
                Col25Name = Arry(0)
                Col25 = Arry(1)
            Else
                Col25Name = ""
                Col25 = ""
            End If

            If StudentFeeArray(ct, 28) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 28), "|")
                Col1Desc = Arry(0)
                Col1Class = Arry(1)
            Else
                Col1Desc = ""
                Col1Class = ""
            End If

            If StudentFeeArray(ct, 29) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 29), "|")
                Col2Desc = Arry(0)
                Col2Class = Arry(1)
            Else
                Col2Desc = ""
                Col2Class = ""
            End If

            If StudentFeeArray(ct, 30) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 30), "|")
                Col3Desc = Arry(0)
                Col3Class = Arry(1)
            Else
                Col3Desc = ""
                Col3Class = ""
            End If

            If StudentFeeArray(ct, 31) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 31), "|")
                Col4Desc = Arry(0)
                Col4Class = Arry(1)
            Else
                Col4Desc = ""
                Col4Class = ""
            End If
            If StudentFeeArray(ct, 32) <> Nothing Then
                Arry = Split(StudentFeeArray(ct, 32), "|")
                Col5Desc = Arry(0)
                Col5Class = Arry(1)
            Else
                Col5Desc = ""
                Col5Class = ""
            End If

            ' GetBill is given only the student ID from column 0. A False result takes the INSERT
            ' path with all 25 slots. A True result takes the UPDATE path, which writes only the
            ' filled slots.
            If Not GetBill(StudentFeeArray(ct, 0)) Then

                ' One INSERT carries the student ID, term, academic year, all 25 name and amount
                ' pairs in order and today's date as BillDate. Empty slots are still written,
                ' using the empty strings set in the Else branches. Names and IDs go through
                ' DBText, amounts through DBNum and the date through DBDate, so the column list
                ' and the value list must stay in the same order if either is edited.
                SQL = "INSERT INTO tblStudentBill (StudentID,Term,AcademicYear,ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5,ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10,ColName11,Col11,ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15,ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20,ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25,BillDate) VALUES (" & DBText(StudentFeeArray(ct, 0)) & ", " & DBText(StudentFeeArray(ct, 1)) & ", " & DBText(StudentFeeArray(ct, 2)) & ", " & DBText(Col1Name) & ", " & DBNum(Col1) & ", " & DBText(Col2Name) & ", " & DBNum(Col2) & ", " & DBText(Col3Name) & ", " & DBNum(Col3) & ", " & DBText(Col4Name) & ", " & DBNum(Col4) & ", " & DBText(Col5Name) & ", " & DBNum(Col5) & ", " & DBText(Col6Name) & ", " & DBNum(Col6) & ", " & DBText(Col7Name) & ", " & DBNum(Col7) & ", " & DBText(Col8Name) & ", " & DBNum(Col8) & ", " & DBText(Col9Name) & ", " & DBNum(Col9) & ", " & DBText(Col10Name) & ", " & DBNum(Col10) & ", " & DBText(Col11Name) & ", " & DBNum(Col11) & ", " & DBText(Col12Name) & ", " & DBNum(Col12) & ", " & DBText(Col13Name) & ", " & DBNum(Col13) & ", " & DBText(Col14Name) & ", " & DBNum(Col14) & ", " & DBText(Col15Name) & ", " & DBNum(Col15) & ", " & DBText(Col16Name) & ", " & DBNum(Col16) & ", " & DBText(Col17Name) & ", " & DBNum(Col17) & ", " & DBText(Col18Name) & ", " & DBNum(Col18) & ", " & DBText(Col19Name) & ", " & DBNum(Col19) & ", " & DBText(Col20Name) & ", " & DBNum(Col20) & ", " & DBText(Col21Name) & ", " & DBNum(Col21) & ", " & DBText(Col22Name) & ", " & DBNum(Col22) & ", " & DBText(Col23Name) & ", " & DBNum(Col23) & ", " & DBText(Col24Name) & ", " & DBNum(Col24) & ", " & DBText(Col25Name) & ", " & DBNum(Col25) & ", " & DBDate(Today) & ")"

                ' The INSERT is sent through ExecuteSQLReturn, whereas the updates below use
                ' ExecuteSQL.
                ExecuteSQLReturn(SQL)

            Else
                ' Only slots whose name is non-empty are updated. An empty slot leaves the stored
                ' ColNameN and ColN as they already are. For example, a row whose only filled
                ' cells are in columns 3 and 5 issues two UPDATEs, for slots 1 and 3, and keeps
                ' the other 23 stored pairs unchanged.
                If Col1Name <> String.Empty Then
                    ' Matches the stored row on student ID, term and academic year from columns 0
                    ' to 2, and sets one name, one amount and BillDate. Because each UPDATE
                    ' restamps BillDate, a row with any filled slot ends up dated today. A row
                    ' with no filled slot runs no statement, so its BillDate stays as stored.
                    SQL = "UPDATE tblStudentBill SET ColName1 =" & DBText(Col1Name) & ", Col1 =" & DBNum(Col1) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                ' Slot 2 follows the same rule: an UPDATE is built and run only when its name is
                ' non-empty, with the same three-column match.
                If Col2Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName2 =" & DBText(Col2Name) & ", Col2 =" & DBNum(Col2) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col3Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName3 =" & DBText(Col3Name) & ", Col3 =" & DBNum(Col3) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col4Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName4 =" & DBText(Col4Name) & ", Col4 =" & DBNum(Col4) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col5Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName5 =" & DBText(Col5Name) & ", Col5 =" & DBNum(Col5) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col6Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName6 =" & DBText(Col6Name) & ", Col6 =" & DBNum(Col6) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col7Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName7 =" & DBText(Col7Name) & ", Col7 = " & DBNum(Col7) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col8Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName8 =" & DBText(Col8Name) & ", Col8 =" & DBNum(Col8) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col9Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName9 =" & DBText(Col9Name) & ", Col9 =" & DBNum(Col9) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col10Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName10 =" & DBText(Col10Name) & ", Col10 =" & DBNum(Col10) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col11Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName11 =" & DBText(Col11Name) & ", Col11 =" & DBNum(Col11) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col12Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName12 =" & DBText(Col12Name) & ", Col12 =" & DBNum(Col12) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col13Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName13 =" & DBText(Col13Name) & ", Col13 =" & DBNum(Col13) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col14Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName14 =" & DBText(Col14Name) & ", Col14 =" & DBNum(Col14) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col15Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName15 =" & DBText(Col15Name) & ", Col15 =" & DBNum(Col15) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col16Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName16 =" & DBText(Col16Name) & ", Col16 =" & DBNum(Col16) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col17Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName17 =" & DBText(Col17Name) & ", Col17 =" & DBNum(Col17) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col18Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName18 =" & DBText(Col18Name) & ", Col18 =" & DBNum(Col18) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col19Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName19 =" & DBText(Col19Name) & ", Col19 =" & DBNum(Col19) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col20Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName20 =" & DBText(Col20Name) & ", Col20 =" & DBNum(Col20) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col21Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName21 =" & DBText(Col21Name) & ", Col21 =" & DBNum(Col21) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col22Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName22 =" & DBText(Col22Name) & ", Col22 =" & DBNum(Col22) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col23Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName23 =" & DBText(Col23Name) & ", Col23 =" & DBNum(Col23) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                If Col24Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName24 =" & DBText(Col24Name) & ", Col24 =" & DBNum(Col24) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

                ' Slot 25 is the last UPDATE. After it, the loop moves on to the next student row.
                If Col25Name <> String.Empty Then
                    SQL = "UPDATE tblStudentBill SET ColName25 =" & DBText(Col25Name) & ", Col25 =" & DBNum(Col25) & ", BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(ct, 0)) & " AND Term=" & DBText(StudentFeeArray(ct, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(ct, 2))
                    ExecuteSQL(SQL)
                End If

            End If
        Next
        ' The only return in the method is True, reached after every row has been processed. No
        ' path here returns False, so a caller that tests the result learns nothing more than that
        ' the loop finished.
        Return True

    End Function

End Class
