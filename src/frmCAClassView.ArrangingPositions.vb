' Works out class positions for subject slots 4 to 9. For each slot it reads the overall
' percentages for the selected term, academic year and class, highest first, and writes one row
' per scored student into that slot's PositionArraySubject array. Columns 0 to 5 of each row hold
' student ID, term, academic year, class, position and the subject value. The ArraySubjectCount
' routines size these arrays from the matching Intcounter fields, so a slot's count routine must
' run before its arrange routine. Every row an arrange routine reads, scored or not, also
' increments the shared noonroll1 field, which is never reset here.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

#Region "Declaration"

#End Region

#Region "Arranges the position of the students"

    ''' <summary>
    ''' Gives tied scores the same position and skips the positions they use up. For example,
    ''' percentages 90, 85, 85, 70 get positions 1, 2, 2, 4. The array must already hold at least
    ''' one row per non-null score, or the write past its bound throws and ends in the Catch block.
    ''' </summary>
    Private Sub ArrangeSubject4Positions()
        Dim SQLSET1 As String
        Dim dr1 As SqlDataReader
        Dim Term1 As String, Acyear1 As String, Class1 As String, STD1 As String
        Dim testtscore1 As Decimal, testtscore As Decimal
        ' Lower1 is the 1-based ordinal of the current scored row. Temp1 is the position given to
        ' the tie group now being filled.
        Dim Lower1 As Integer = 1, Temp1 As Integer = 1
        ' The previous score starts at 0, so a first row scoring 0 takes the tie branch. It still
        ' gets position 1, because Temp1 also starts at 1.
        testtscore1 = 0 : testtscore = 0
        ' Counter1 starts at 0 by default and is the next free array row.
        Dim Counter1 As Integer

        Try

            ' Because of Option Compare Text, the tag test is case-insensitive. A "ReadOnly" form
            ' reads CAPastStudents; any other tag reads Continuousassessment.
            If Me.Tag = "ReadOnly" Then
                ' The descending sort is what makes the rank loop work: equal scores arrive next
                ' to each other, and a change in score always means a lower one.
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBCombo(Me.cboSubject4) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBCombo(Me.cboSubject4) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            dr1 = CreateReader(SQLSET1)

            While dr1.Read()

                ' A row with no percentage gets no array row and does not advance Lower1. The next
                ' scored student therefore takes the next position with no gap, while noonroll1
                ' still counts the row.
                If Not dr1("OverAllTotalPercentage") Is DBNull.Value Then

                    ' The Object field is converted to Decimal here, so ties are found by exact
                    ' decimal equality.
                    testtscore1 = dr1("OverAllTotalPercentage")
                    Term1 = DBGetText(dr1("Term"))
                    Acyear1 = DBGetText(dr1("AcademicYear"))
                    Class1 = DBGetText(dr1("Class"))
                    STD1 = DBGetText(dr1("Student_ID"))

                    ' The score equals the one just before it, so this student joins that tie
                    ' group and reuses its position.
                    If testtscore1 = testtscore Then
                        PositionArraySubject4(Counter1, 0) = STD1
                        PositionArraySubject4(Counter1, 1) = Term1
                        PositionArraySubject4(Counter1, 2) = Acyear1
                        PositionArraySubject4(Counter1, 3) = Class1
                        PositionArraySubject4(Counter1, 4) = Temp1
                        PositionArraySubject4(Counter1, 5) = DBCombo(Me.cboSubject4)

                    Else
                        ' A new, lower score starts a new tie group at this row's ordinal. With
                        ' 90, 85, 85, 70, the 70 arrives with Lower1 = 4, so it gets position 4.
                        PositionArraySubject4(Counter1, 0) = STD1
                        PositionArraySubject4(Counter1, 1) = Term1
                        PositionArraySubject4(Counter1, 2) = Acyear1
                        PositionArraySubject4(Counter1, 3) = Class1
                        PositionArraySubject4(Counter1, 4) = Lower1
                        PositionArraySubject4(Counter1, 5) = DBCombo(Me.cboSubject4)
                        ' These two updates must come after the row is written, so that later
                        ' equal scores see this score and this position.
                        testtscore = testtscore1
                        Temp1 = Lower1
                    End If

                    ' Lower1 advances for tied rows as well. That is what makes the position after
                    ' a tie skip ahead.
                    Lower1 = Lower1 + 1
                    Counter1 = Counter1 + 1

                End If

                ' Counts every row the reader returns across all arrange calls, including rows
                ' skipped for a null percentage.
                noonroll1 = noonroll1 + 1

            End While

            dr1.Close() : dr1 = Nothing

        Catch ex As Exception
            ' Rows written before the failure stay in the array, so it can be left partly filled
            ' with later rows empty.
            If Not dr1 Is Nothing Then dr1.Close() : dr1 = Nothing
            ' The error is written to the log and the same text, with stack trace, is passed to
            ' General.SendEmail. Nothing is rethrown, so the caller carries on.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    ''' <summary>
    ''' Same ranking as ArrangeSubject4Positions, but for cboSubject5 into PositionArraySubject5,
    ''' which ArraySubjectCount5 must have sized first.
    ''' </summary>
    Private Sub ArrangeSubject5Positions()
        Dim SQLSET1 As String
        Dim dr1 As SqlDataReader
        Dim Term1 As String, Acyear1 As String, Class1 As String, STD1 As String
        Dim testtscore1 As Decimal, testtscore As Decimal
        Dim Lower1 As Integer = 1, Temp1 As Integer = 1
        testtscore1 = 0 : testtscore = 0
        Dim Counter1 As Integer

        Try

            ' The table choice depends only on the form tag. The subject, term, year and class
            ' filters are the same in both branches.
            If Me.Tag = "ReadOnly" Then
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBCombo(Me.cboSubject5) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBCombo(Me.cboSubject5) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            dr1 = CreateReader(SQLSET1)

            While dr1.Read()

                ' Null percentages are skipped here, so this subject's array rows stay contiguous
                ' from index 0.
                If Not dr1("OverAllTotalPercentage") Is DBNull.Value Then

                    testtscore1 = dr1("OverAllTotalPercentage")
                    Term1 = DBGetText(dr1("Term"))
                    Acyear1 = DBGetText(dr1("AcademicYear"))
                    Class1 = DBGetText(dr1("Class"))
                    STD1 = DBGetText(dr1("Student_ID"))

                    ' Ties are checked only against the previous row, which is enough because the
                    ' query sorts scores in descending order.
                    If testtscore1 = testtscore Then
                        PositionArraySubject5(Counter1, 0) = STD1
                        PositionArraySubject5(Counter1, 1) = Term1
                        PositionArraySubject5(Counter1, 2) = Acyear1
                        PositionArraySubject5(Counter1, 3) = Class1
                        PositionArraySubject5(Counter1, 4) = Temp1
                        PositionArraySubject5(Counter1, 5) = DBCombo(Me.cboSubject5)

                    Else
                        ' Column 4 takes Lower1 when the score changes. Column 5 repeats the
                        ' subject value used in the query filter.
                        PositionArraySubject5(Counter1, 0) = STD1
                        PositionArraySubject5(Counter1, 1) = Term1
                        PositionArraySubject5(Counter1, 2) = Acyear1
                        PositionArraySubject5(Counter1, 3) = Class1
                        PositionArraySubject5(Counter1, 4) = Lower1
                        PositionArraySubject5(Counter1, 5) = DBCombo(Me.cboSubject5)
                        testtscore = testtscore1
                        Temp1 = Lower1
                    End If

                    Lower1 = Lower1 + 1
                    Counter1 = Counter1 + 1

                End If

                ' noonroll1 is shared with the other arrange routines, so after several calls it
                ' holds the sum of their row counts.
                noonroll1 = noonroll1 + 1

            End While

            dr1.Close() : dr1 = Nothing

        Catch ex As Exception
            If Not dr1 Is Nothing Then dr1.Close() : dr1 = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    ''' <summary>
    ''' Same ranking as ArrangeSubject4Positions, but for cboSubject6 into PositionArraySubject6,
    ''' which ArraySubjectCount6 must have sized first.
    ''' </summary>
    Private Sub ArrangeSubject6Positions()
        Dim SQLSET1 As String
        Dim dr1 As SqlDataReader
        Dim Term1 As String, Acyear1 As String, Class1 As String, STD1 As String
        Dim testtscore1 As Decimal, testtscore As Decimal
        Dim Lower1 As Integer = 1, Temp1 As Integer = 1
        testtscore1 = 0 : testtscore = 0
        Dim Counter1 As Integer

        Try

            If Me.Tag = "ReadOnly" Then
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBCombo(Me.cboSubject6) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBCombo(Me.cboSubject6) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            ' The reader is closed on both the normal path and the error path.
            dr1 = CreateReader(SQLSET1)

            While dr1.Read()

                If Not dr1("OverAllTotalPercentage") Is DBNull.Value Then

                    testtscore1 = dr1("OverAllTotalPercentage")
                    Term1 = DBGetText(dr1("Term"))
                    Acyear1 = DBGetText(dr1("AcademicYear"))
                    Class1 = DBGetText(dr1("Class"))
                    STD1 = DBGetText(dr1("Student_ID"))

                    ' With 75, 75, 60, both 75s get position 1 from Temp1 and the 60 gets 3.
                    If testtscore1 = testtscore Then
                        PositionArraySubject6(Counter1, 0) = STD1
                        PositionArraySubject6(Counter1, 1) = Term1
                        PositionArraySubject6(Counter1, 2) = Acyear1
                        PositionArraySubject6(Counter1, 3) = Class1
                        PositionArraySubject6(Counter1, 4) = Temp1
                        PositionArraySubject6(Counter1, 5) = DBCombo(Me.cboSubject6)

                    Else
                        PositionArraySubject6(Counter1, 0) = STD1
                        PositionArraySubject6(Counter1, 1) = Term1
                        PositionArraySubject6(Counter1, 2) = Acyear1
                        PositionArraySubject6(Counter1, 3) = Class1
                        PositionArraySubject6(Counter1, 4) = Lower1
                        PositionArraySubject6(Counter1, 5) = DBCombo(Me.cboSubject6)
                        testtscore = testtscore1
                        Temp1 = Lower1
                    End If

                    ' The counters rise only for scored rows, so Counter1 ends equal to the number
                    ' of array rows filled.
                    Lower1 = Lower1 + 1
                    Counter1 = Counter1 + 1

                End If

                noonroll1 = noonroll1 + 1

            End While

            dr1.Close() : dr1 = Nothing

        Catch ex As Exception
            If Not dr1 Is Nothing Then dr1.Close() : dr1 = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    ''' <summary>
    ''' Same ranking as ArrangeSubject4Positions, but for cboSubject7 into PositionArraySubject7,
    ''' which ArraySubjectCount7 must have sized first.
    ''' </summary>
    Private Sub ArrangeSubject7Positions()
        Dim SQLSET1 As String
        Dim dr1 As SqlDataReader
        Dim Term1 As String, Acyear1 As String, Class1 As String, STD1 As String
        Dim testtscore1 As Decimal, testtscore As Decimal
        Dim Lower1 As Integer = 1, Temp1 As Integer = 1
        testtscore1 = 0 : testtscore = 0
        Dim Counter1 As Integer

        Try

            If Me.Tag = "ReadOnly" Then
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBCombo(Me.cboSubject7) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBCombo(Me.cboSubject7) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            dr1 = CreateReader(SQLSET1)

            While dr1.Read()

                ' The null check comes before any field is read, so a missing percentage never
                ' reaches the Decimal conversion.
                If Not dr1("OverAllTotalPercentage") Is DBNull.Value Then

                    testtscore1 = dr1("OverAllTotalPercentage")
                    Term1 = DBGetText(dr1("Term"))
                    Acyear1 = DBGetText(dr1("AcademicYear"))
                    Class1 = DBGetText(dr1("Class"))
                    STD1 = DBGetText(dr1("Student_ID"))

                    ' Rows in a tie group store Temp1, which holds the position of the first row
                    ' of that group.
                    If testtscore1 = testtscore Then
                        PositionArraySubject7(Counter1, 0) = STD1
                        PositionArraySubject7(Counter1, 1) = Term1
                        PositionArraySubject7(Counter1, 2) = Acyear1
                        PositionArraySubject7(Counter1, 3) = Class1
                        PositionArraySubject7(Counter1, 4) = Temp1
                        PositionArraySubject7(Counter1, 5) = DBCombo(Me.cboSubject7)

                    Else
                        PositionArraySubject7(Counter1, 0) = STD1
                        PositionArraySubject7(Counter1, 1) = Term1
                        PositionArraySubject7(Counter1, 2) = Acyear1
                        PositionArraySubject7(Counter1, 3) = Class1
                        PositionArraySubject7(Counter1, 4) = Lower1
                        PositionArraySubject7(Counter1, 5) = DBCombo(Me.cboSubject7)
                        testtscore = testtscore1
                        ' Temp1 now holds the position of the group this row starts, ready for any
                        ' equal scores that follow.
                        Temp1 = Lower1
                    End If

                    Lower1 = Lower1 + 1
                    Counter1 = Counter1 + 1

                End If

                noonroll1 = noonroll1 + 1

            End While

            dr1.Close() : dr1 = Nothing

        Catch ex As Exception
            If Not dr1 Is Nothing Then dr1.Close() : dr1 = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    ''' <summary>
    ''' Same ranking as ArrangeSubject4Positions, but for cboSubject8 into PositionArraySubject8,
    ''' which ArraySubjectCount8 must have sized first.
    ''' </summary>
    Private Sub ArrangeSubject8Positions()
        Dim SQLSET1 As String
        Dim dr1 As SqlDataReader
        Dim Term1 As String, Acyear1 As String, Class1 As String, STD1 As String
        Dim testtscore1 As Decimal, testtscore As Decimal
        Dim Lower1 As Integer = 1, Temp1 As Integer = 1
        testtscore1 = 0 : testtscore = 0
        Dim Counter1 As Integer

        Try

            If Me.Tag = "ReadOnly" Then
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBCombo(Me.cboSubject8) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBCombo(Me.cboSubject8) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            ' The query keeps only rows for the chosen subject, term, academic year and class. One
            ' call therefore ranks a single class in a single subject.
            dr1 = CreateReader(SQLSET1)

            While dr1.Read()

                If Not dr1("OverAllTotalPercentage") Is DBNull.Value Then

                    testtscore1 = dr1("OverAllTotalPercentage")
                    Term1 = DBGetText(dr1("Term"))
                    Acyear1 = DBGetText(dr1("AcademicYear"))
                    Class1 = DBGetText(dr1("Class"))
                    STD1 = DBGetText(dr1("Student_ID"))

                    If testtscore1 = testtscore Then
                        PositionArraySubject8(Counter1, 0) = STD1
                        PositionArraySubject8(Counter1, 1) = Term1
                        PositionArraySubject8(Counter1, 2) = Acyear1
                        PositionArraySubject8(Counter1, 3) = Class1
                        PositionArraySubject8(Counter1, 4) = Temp1
                        PositionArraySubject8(Counter1, 5) = DBCombo(Me.cboSubject8)

                    Else
                        PositionArraySubject8(Counter1, 0) = STD1
                        PositionArraySubject8(Counter1, 1) = Term1
                        PositionArraySubject8(Counter1, 2) = Acyear1
                        PositionArraySubject8(Counter1, 3) = Class1
                        PositionArraySubject8(Counter1, 4) = Lower1
                        PositionArraySubject8(Counter1, 5) = DBCombo(Me.cboSubject8)
                        ' Recording the score only when it changes keeps testtscore equal to the
                        ' score of the current tie group.
                        testtscore = testtscore1
                        Temp1 = Lower1
                    End If

                    Lower1 = Lower1 + 1
                    Counter1 = Counter1 + 1

                End If

                noonroll1 = noonroll1 + 1

            End While

            dr1.Close() : dr1 = Nothing

        Catch ex As Exception
            If Not dr1 Is Nothing Then dr1.Close() : dr1 = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    ''' <summary>
    ''' Same ranking as ArrangeSubject4Positions, but for cboSubject9 into PositionArraySubject9,
    ''' which ArraySubjectCount9 must have sized first.
    ''' </summary>
    Private Sub ArrangeSubject9Positions()
        Dim SQLSET1 As String
        Dim dr1 As SqlDataReader
        Dim Term1 As String, Acyear1 As String, Class1 As String, STD1 As String
        Dim testtscore1 As Decimal, testtscore As Decimal
        Dim Lower1 As Integer = 1, Temp1 As Integer = 1
        testtscore1 = 0 : testtscore = 0
        Dim Counter1 As Integer

        Try

            If Me.Tag = "ReadOnly" Then
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBCombo(Me.cboSubject9) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                SQLSET1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBCombo(Me.cboSubject9) & " AND Term=" & DBText(Me.cboTerm.Text) & " AND AcademicYear=" & DBText(Me.cboAcademicYear.Text) & " AND Class=" & DBCombo(Me.cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            dr1 = CreateReader(SQLSET1)

            While dr1.Read()

                If Not dr1("OverAllTotalPercentage") Is DBNull.Value Then

                    testtscore1 = dr1("OverAllTotalPercentage")
                    Term1 = DBGetText(dr1("Term"))
                    Acyear1 = DBGetText(dr1("AcademicYear"))
                    Class1 = DBGetText(dr1("Class"))
                    STD1 = DBGetText(dr1("Student_ID"))

                    ' With 50, 50, 50, all three rows get position 1, and Lower1 ends at 4.
                    If testtscore1 = testtscore Then
                        PositionArraySubject9(Counter1, 0) = STD1
                        PositionArraySubject9(Counter1, 1) = Term1
                        PositionArraySubject9(Counter1, 2) = Acyear1
                        PositionArraySubject9(Counter1, 3) = Class1
                        PositionArraySubject9(Counter1, 4) = Temp1
                        PositionArraySubject9(Counter1, 5) = DBCombo(Me.cboSubject9)

                    Else
                        PositionArraySubject9(Counter1, 0) = STD1
                        PositionArraySubject9(Counter1, 1) = Term1
                        PositionArraySubject9(Counter1, 2) = Acyear1
                        PositionArraySubject9(Counter1, 3) = Class1
                        PositionArraySubject9(Counter1, 4) = Lower1
                        PositionArraySubject9(Counter1, 5) = DBCombo(Me.cboSubject9)
                        testtscore = testtscore1
                        Temp1 = Lower1
                    End If

                    Lower1 = Lower1 + 1
                    Counter1 = Counter1 + 1

                End If

                noonroll1 = noonroll1 + 1

            End While

            ' The array is read elsewhere, so only the reader needs to be released here.
            dr1.Close() : dr1 = Nothing

        Catch ex As Exception
            ' If CreateReader itself failed, dr1 is still Nothing, and this test avoids calling
            ' Close on it.
            If Not dr1 Is Nothing Then dr1.Close() : dr1 = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try

    End Sub

#End Region

#Region "Allocation to Array Count"

    ''' <summary>
    ''' Reallocates the array as Intcounter1 rows by 6 columns (indexes 0 to 5). Because there is no
    ''' Preserve, any earlier positions are lost. An Intcounter1 of 0 gives an empty array, since
    ''' the upper bound is -1.
    ''' </summary>
    Private Sub ArraySubjectCount1()
        ReDim PositionArraySubject1(0 To Intcounter1 - 1, 5)
    End Sub

    ''' <summary>
    ''' Intcounter2 must be set before this call, because the array gets exactly that many rows.
    ''' </summary>
    Private Sub ArraySubjectCount2()
        ReDim PositionArraySubject2(0 To Intcounter2 - 1, 5)
    End Sub

    Private Sub ArraySubjectCount3()
        ReDim PositionArraySubject3(0 To Intcounter3 - 1, 5)
    End Sub

    ''' <summary>
    ''' Sizes the array that ArrangeSubject4Positions fills. Intcounter4 has to cover every non-null
    ''' score that routine will read.
    ''' </summary>
    Private Sub ArraySubjectCount4()
        ReDim PositionArraySubject4(0 To Intcounter4 - 1, 5)
    End Sub

    ''' <summary>
    ''' Must run before ArrangeSubject5Positions, because it resets PositionArraySubject5 to
    ''' Intcounter5 empty rows.
    ''' </summary>
    Private Sub ArraySubjectCount5()
        ReDim PositionArraySubject5(0 To Intcounter5 - 1, 5)
    End Sub

    ''' <summary>
    ''' Must run before ArrangeSubject6Positions, because it resets PositionArraySubject6 to
    ''' Intcounter6 empty rows.
    ''' </summary>
    Private Sub ArraySubjectCount6()
        ReDim PositionArraySubject6(0 To Intcounter6 - 1, 5)
    End Sub

    ''' <summary>
    ''' Must run before ArrangeSubject7Positions, because it resets PositionArraySubject7 to
    ''' Intcounter7 empty rows.
    ''' </summary>
    Private Sub ArraySubjectCount7()
        ReDim PositionArraySubject7(0 To Intcounter7 - 1, 5)
    End Sub

    ''' <summary>
    ''' Must run before ArrangeSubject8Positions, because it resets PositionArraySubject8 to
    ''' Intcounter8 empty rows.
    ''' </summary>
    Private Sub ArraySubjectCount8()
        ReDim PositionArraySubject8(0 To Intcounter8 - 1, 5)
    End Sub

    ''' <summary>
    ''' Must run before ArrangeSubject9Positions, because it resets PositionArraySubject9 to
    ''' Intcounter9 empty rows.
    ''' </summary>
    Private Sub ArraySubjectCount9()
        ReDim PositionArraySubject9(0 To Intcounter9 - 1, 5)
    End Sub

#End Region

End Class
