Option Compare Text

Partial Public Class frmCAClassView

    ''' <summary>
    ''' Writes the stored positions for subject 5 back, one UPDATE per row. There is no transaction.
    ''' If a statement fails, earlier rows stay updated, later rows are skipped, and the error is
    ''' logged and e-mailed.
    ''' </summary>
    Private Sub UpdateSubjectPositions5()
        Dim sSQLUpdate5 As String
        Dim i As Integer

        ' Intcounter5 is taken as the number of filled rows, counted from row 0. With Intcounter5
        ' at 0 the upper bound is -1, so the loop body never runs and nothing is written. A count
        ' larger than the array's first dimension raises an index exception at the first missing
        ' row, and the Catch handles it like a failed statement.
        Dim noofstudents As Integer = Intcounter5 - 1


        Try
            ' Column use follows the layout that ArrangeSubject1Positions writes: 0 Student_ID, 1
            ' Term, 2 AcademicYear, 3 Class, 4 the computed position, 5 the subject value.
            For i = 0 To noofstudents
                ' Option Compare Text makes this comparison case-insensitive. A form tagged
                ' "ReadOnly" works on CAPastStudents, and any other tag targets
                ' continuousassessment. The Arrange methods make the same test, so reading and
                ' writing must run under the same tag.
                If Me.Tag = "ReadOnly" Then
                    ' The WHERE clause matches on the stored student, subject, term, year and
                    ' class. A row with no match updates nothing and raises no error.
                    sSQLUpdate5 = "UPDATE CAPastStudents SET Positions =" & General.DBNum(CStr(PositionArraySubject5(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject5(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject5(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject5(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject5(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject5(i, 0)))
                    ' fullname is set to noonroll1 as it stands, without DBNum or DBText. Every
                    ' row in this pass therefore gets the same value: the count that the Arrange
                    ' methods raise once per row they read. Class goes through DBNum here, while
                    ' Term, AcademicYear, subject and Student_ID go through DBText.
                    General.ExecuteSQLReturn(sSQLUpdate5)
                Else
                    ' This statement differs from the ReadOnly one only in its table name and in
                    ' the spacing before the equals sign after Positions. The values and the WHERE
                    ' clause are built the same way.
                    sSQLUpdate5 = "UPDATE continuousassessment SET Positions=" & General.DBNum(CStr(PositionArraySubject5(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject5(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject5(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject5(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject5(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject5(i, 0)))
                    ' The return value of ExecuteSQLReturn is not looked at, so the number of
                    ' records changed is never checked.
                    General.ExecuteSQLReturn(sSQLUpdate5)

                End If
            Next
        Catch ex As Exception
            ' The method logs first, then e-mails, then returns normally. A caller cannot tell a
            ' failed update from a completed one.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            ' The e-mail body repeats what was logged: the message, the stack trace and the word
            ' Error, each on its own line.
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same as UpdateSubjectPositions5, for PositionArraySubject6 and Intcounter6.
    ''' </summary>
    Private Sub UpdateSubjectPositions6()
        Dim sSQLUpdate6 As String
        Dim i As Integer
        ' As in UpdateSubjectPositions5, a zero Intcounter6 gives an upper bound of -1 and no
        ' statement runs.
        Dim noofstudents As Integer = Intcounter6 - 1


        Try
            For i = 0 To noofstudents
                ' The tag is tested on each row rather than once. Nothing in the loop changes it,
                ' so all rows of one call go to the same table.
                If Me.Tag = "ReadOnly" Then
                    ' Each array row's column 4 becomes the new Positions value. A row whose
                    ' stored student, subject, term, year and class match no record is passed over
                    ' without notice.
                    sSQLUpdate6 = "UPDATE CAPastStudents SET Positions =" & General.DBNum(CStr(PositionArraySubject6(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject6(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject6(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject6(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject6(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject6(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate6)
                Else
                    sSQLUpdate6 = "UPDATE continuousassessment SET Positions=" & General.DBNum(CStr(PositionArraySubject6(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject6(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject6(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject6(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject6(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject6(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate6)
                End If

            Next
        Catch ex As Exception
            ' An exception from any row ends up here. That includes a failure inside DBNum or
            ' DBText while the statement string is being built.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same as UpdateSubjectPositions5, for PositionArraySubject7 and Intcounter7.
    ''' </summary>
    Private Sub UpdateSubjectPositions7()
        Dim sSQLUpdate7 As String
        Dim i As Integer
        ' The count and the array are separate members. Array rows at index Intcounter7 or above
        ' are never written, even if they hold values.
        Dim noofstudents As Integer = Intcounter7 - 1


        Try
            For i = 0 To noofstudents
                If Me.Tag = "ReadOnly" Then
                    ' CStr turns each stored cell into text before formatting. A position stored
                    ' as the Integer 3 therefore reaches DBNum as "3".
                    sSQLUpdate7 = "UPDATE CAPastStudents SET Positions =" & General.DBNum(CStr(PositionArraySubject7(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject7(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject7(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject7(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject7(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject7(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate7)
                Else
                    sSQLUpdate7 = "UPDATE continuousassessment SET Positions=" & General.DBNum(CStr(PositionArraySubject7(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject7(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject7(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject7(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject7(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject7(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate7)

                End If
            Next
        Catch ex As Exception
            ' Logging comes before the e-mail, so the log entry is already written if SendEmail
            ' itself throws. That second exception is not caught in this method.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same as UpdateSubjectPositions5, for PositionArraySubject8 and Intcounter8.
    ''' </summary>
    Private Sub UpdateSubjectPositions8()
        Dim sSQLUpdate8 As String
        Dim i As Integer
        ' For Intcounter8 = 4 the loop visits rows 0, 1, 2 and 3 and issues four UPDATE
        ' statements.
        Dim noofstudents As Integer = Intcounter8 - 1


        Try
            For i = 0 To noofstudents
                If Me.Tag = "ReadOnly" Then
                    ' The WHERE clause ends with the Student_ID test, so one array row touches
                    ' only that student's records for that subject, term, year and class. If
                    ' several records match, they all receive the same position.
                    sSQLUpdate8 = "UPDATE CAPastStudents SET Positions =" & General.DBNum(CStr(PositionArraySubject8(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject8(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject8(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject8(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject8(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject8(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate8)
                Else
                    sSQLUpdate8 = "UPDATE continuousassessment SET Positions=" & General.DBNum(CStr(PositionArraySubject8(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject8(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject8(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject8(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject8(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject8(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate8)
                End If
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same as UpdateSubjectPositions5, for PositionArraySubject9 and Intcounter9.
    ''' </summary>
    Private Sub UpdateSubjectPositions9()
        Dim sSQLUpdate9 As String
        Dim i As Integer
        ' i is declared outside the loop. After a failure it still holds the index of the row
        ' whose statement threw, though the Catch does not use it.
        Dim noofstudents As Integer = Intcounter9 - 1


        Try
            For i = 0 To noofstudents
                If Me.Tag = "ReadOnly" Then
                    ' The identifying values come from the array, not from the combo boxes.
                    ' Changing the selected term, year or class after ranking does not change
                    ' which records are updated.
                    sSQLUpdate9 = "UPDATE CAPastStudents SET Positions =" & General.DBNum(CStr(PositionArraySubject9(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject9(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject9(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject9(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject9(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject9(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate9)
                Else
                    sSQLUpdate9 = "UPDATE continuousassessment SET Positions=" & General.DBNum(CStr(PositionArraySubject9(i, 4))) & ", fullname = " & noonroll1 & " WHERE subject=" & General.DBText(CStr(PositionArraySubject9(i, 5))) & " AND Term=" & General.DBText(CStr(PositionArraySubject9(i, 1))) & " AND AcademicYear=" & General.DBText(CStr(PositionArraySubject9(i, 2))) & " AND Class=" & General.DBNum(CStr(PositionArraySubject9(i, 3))) & " AND Student_ID=" & General.DBText(CStr(PositionArraySubject9(i, 0)))
                    General.ExecuteSQLReturn(sSQLUpdate9)
                End If
            Next

        Catch ex As Exception
            ' Control leaves the loop at the first failure, so one bad row yields one log entry
            ' and one e-mail, not one per remaining row.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Ranks the class in the subject chosen in cboSubject1 for the selected term and year. It
    ''' fills PositionArraySubject1 from row 0. Equal percentages share a position, and the next
    ''' distinct score takes its place in the order, so 90, 90, 85 gives 1, 1, 3.
    ''' </summary>
    Private Sub ArrangeSubject1Positions()
        ' Term, year, class and student ID are copied from each database row. The array therefore
        ' keeps the values as stored, not the combo box text.
        Dim strSQL1, strterm1, straye1, strclass1, strstudentid1 As String
        ' The reader starts as Nothing so the Catch can tell whether CreateReader had returned a
        ' reader before the failure.
        Dim rd_select1 As SqlClient.SqlDataReader = Nothing
        Dim totalpercentageholder As Decimal
        ' positionholder holds the score of the current tie group. A row whose score equals it
        ' reuses x instead of taking positionindex1.
        Dim positionholder As Decimal
        ' This is always one more than storagerow. It is the position a student gets when their
        ' score differs from the one before.
        Dim positionindex1 As Integer = 1
        ' Position of the current tie group. Because it starts at 1 and positionholder starts at
        ' 0, a first student scoring exactly 0 still gets position 1.
        Dim x As Integer = 1
        ' Next free array row. It defaults to 0 and advances only for rows that are ranked.
        Dim storagerow As Integer
        totalpercentageholder = 0
        positionholder = 0
        Try
            If Me.Tag = "ReadOnly" Then
                ' The filter uses the form's subject, term, year and class selections. If no rows
                ' match, the loop never runs, storagerow stays 0 and the array is left untouched,
                ' so any earlier contents remain.
                strSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & General.DBCombo(cboSubject1) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                ' Same query against Continuousassessment; only the table name differs.
                strSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & General.DBCombo(cboSubject1) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If
            ' Descending order lets ties be found by comparing each score with the previous one
            ' only.
            rd_select1 = General.CreateReader(strSQL1)
            ' Each Read moves to the next row in descending score order. Rows with a NULL
            ' percentage are skipped below, wherever they fall in that order.
            Do While rd_select1.Read
                ' Rows with a null percentage get no array row and use up no position. noonroll1
                ' still counts them.
                If rd_select1("OverAllTotalPercentage") Is DBNull.Value = False Then
                    ' CDec converts whatever numeric type the column returns to Decimal, so the
                    ' tie comparison below works on exact values. A value that cannot be converted
                    ' throws, and the Catch handles it.
                    totalpercentageholder = CDec(rd_select1("OverAllTotalPercentage"))
                    strterm1 = General.DBGetText(rd_select1("Term"))
                    straye1 = General.DBGetText(rd_select1("AcademicYear"))
                    strclass1 = General.DBGetText(rd_select1("Class"))
                    strstudentid1 = General.DBGetText(rd_select1("Student_ID"))
                    ' This is exact Decimal equality: 89.5 and 89.50 tie, but 89.49 does not.
                    If totalpercentageholder = positionholder Then
                        ' Tie branch: the student takes x, the position of the first student with
                        ' this score. Tracing 90, 90, 85: the second 90 lands here with x = 1
                        ' while positionindex1 is already 2.
                        PositionArraySubject1(storagerow, 0) = strstudentid1
                        PositionArraySubject1(storagerow, 1) = strterm1
                        PositionArraySubject1(storagerow, 2) = straye1
                        PositionArraySubject1(storagerow, 3) = strclass1
                        PositionArraySubject1(storagerow, 4) = x
                        ' Column 5 stores the same DBCombo result used in the SELECT filter. The
                        ' Update methods can then match the subject without reading the combo box
                        ' again.
                        PositionArraySubject1(storagerow, 5) = General.DBCombo(cboSubject1)
                    Else
                        ' New-score branch: the student's position is positionindex1, one more
                        ' than the number of ranked rows before it. For 90, 90, 85 the 85 arrives
                        ' here with positionindex1 = 3.
                        PositionArraySubject1(storagerow, 0) = strstudentid1
                        PositionArraySubject1(storagerow, 1) = strterm1
                        PositionArraySubject1(storagerow, 2) = straye1
                        PositionArraySubject1(storagerow, 3) = strclass1
                        PositionArraySubject1(storagerow, 4) = positionindex1
                        PositionArraySubject1(storagerow, 5) = General.DBCombo(cboSubject1)
                        ' Starts a new tie group at this student's position. Later equal scores
                        ' copy x.
                        positionholder = totalpercentageholder
                        x = positionindex1
                    End If
                    ' Both counters advance for tied and untied students alike. That is what makes
                    ' the position after a tie skip ahead.
                    positionindex1 = positionindex1 + 1
                    storagerow = storagerow + 1
                End If
                ' This sits outside the null check, so it counts every row read.
                noonroll1 = noonroll1 + 1
            Loop
            ' The reader is closed on the normal path here, and the Catch closes it on the failure
            ' path. Either way it is not left open when the method returns.
            rd_select1.Close()

            rd_select1 = Nothing
        Catch ex As Exception
            ' The reader may still be open if the failure came mid-read, so it is closed before
            ' logging. Rows already stored stay in the array.
            If rd_select1 Is Nothing = False Then
                rd_select1.Close()
                rd_select1 = Nothing
            End If
            ' The log and e-mail follow the same pattern as the Update methods. Array rows written
            ' and noonroll1 increments made before the failure stay in place.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Same ranking as ArrangeSubject1Positions, for cboSubject2 into PositionArraySubject2.
    ''' noonroll1 keeps counting on from any earlier subject.
    ''' </summary>
    Private Sub ArrangeSubject2Positions()
        ' These locals are fresh on each call, so ranking for subject 2 starts again at position 1
        ' and array row 0, whatever subject 1 produced.
        Dim strSQL1, strterm1, straye1, strclass1, strstudentid1 As String
        Dim rd_select2 As SqlClient.SqlDataReader = Nothing
        Dim totalpercentageholder As Decimal
        Dim positionholder As Decimal
        ' positionindex2 plays the same role as positionindex1 in ArrangeSubject1Positions: it is
        ' the position the next new score takes.
        Dim positionindex2 As Integer = 1
        Dim x As Integer = 1
        Dim storagerow As Integer
        totalpercentageholder = 0
        positionholder = 0
        Try
            If Me.Tag = "ReadOnly" Then
                ' Only the subject combo box differs from the subject 1 query. The term, year and
                ' class filters are shared, so every subject is ranked within the same class and
                ' period.
                strSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & General.DBCombo(cboSubject2) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                strSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & General.DBCombo(cboSubject2) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If
            rd_select2 = General.CreateReader(strSQL1)
            Do While rd_select2.Read
                If rd_select2("OverAllTotalPercentage") Is DBNull.Value = False Then
                    totalpercentageholder = CDec(rd_select2("OverAllTotalPercentage"))
                    strterm1 = General.DBGetText(rd_select2("Term"))
                    straye1 = General.DBGetText(rd_select2("AcademicYear"))
                    strclass1 = General.DBGetText(rd_select2("Class"))
                    strstudentid1 = General.DBGetText(rd_select2("Student_ID"))
                    ' Trace 70, NULL, 70, 60: the first 70 gets 1, the NULL row is skipped, the
                    ' second 70 ties at 1 and 60 gets 3. Four rows were read, so noonroll1 rises
                    ' by 4.
                    If totalpercentageholder = positionholder Then
                        PositionArraySubject2(storagerow, 0) = strstudentid1
                        PositionArraySubject2(storagerow, 1) = strterm1
                        PositionArraySubject2(storagerow, 2) = straye1
                        PositionArraySubject2(storagerow, 3) = strclass1
                        PositionArraySubject2(storagerow, 4) = x
                        PositionArraySubject2(storagerow, 5) = General.DBCombo(cboSubject2)
                    Else
                        PositionArraySubject2(storagerow, 0) = strstudentid1
                        PositionArraySubject2(storagerow, 1) = strterm1
                        PositionArraySubject2(storagerow, 2) = straye1
                        PositionArraySubject2(storagerow, 3) = strclass1
                        PositionArraySubject2(storagerow, 4) = positionindex2
                        PositionArraySubject2(storagerow, 5) = General.DBCombo(cboSubject2)
                        positionholder = totalpercentageholder
                        x = positionindex2
                    End If
                    positionindex2 = positionindex2 + 1
                    storagerow = storagerow + 1
                End If
                noonroll1 = noonroll1 + 1
            Loop
            rd_select2.Close()

            rd_select2 = Nothing
        Catch ex As Exception
            ' The Is Nothing test avoids calling Close when CreateReader itself failed and the
            ' variable is still Nothing.
            If rd_select2 Is Nothing = False Then
                rd_select2.Close()
                rd_select2 = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Same ranking as ArrangeSubject1Positions, for cboSubject3 into PositionArraySubject3.
    ''' noonroll1 keeps counting on from any earlier subject.
    ''' </summary>
    Private Sub ArrangeSubject3Positions()
        Dim strSQL1, strterm1, straye1, strclass1, strstudentid1 As String
        Dim rd_select3 As SqlClient.SqlDataReader = Nothing
        Dim totalpercentageholder As Decimal
        Dim positionholder As Decimal
        Dim positionindex3 As Integer = 1
        Dim x As Integer = 1
        Dim storagerow As Integer
        totalpercentageholder = 0
        positionholder = 0
        Try
            If Me.Tag = "ReadOnly" Then
                ' Subject 3 is filtered by cboSubject3, with the same term, year and class
                ' selections as the other subjects.
                strSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & General.DBCombo(cboSubject3) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                strSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & General.DBCombo(cboSubject3) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If
            rd_select3 = General.CreateReader(strSQL1)
            Do While rd_select3.Read
                If rd_select3("OverAllTotalPercentage") Is DBNull.Value = False Then
                    totalpercentageholder = CDec(rd_select3("OverAllTotalPercentage"))
                    strterm1 = General.DBGetText(rd_select3("Term"))
                    straye1 = General.DBGetText(rd_select3("AcademicYear"))
                    strclass1 = General.DBGetText(rd_select3("Class"))
                    strstudentid1 = General.DBGetText(rd_select3("Student_ID"))
                    If totalpercentageholder = positionholder Then
                        PositionArraySubject3(storagerow, 0) = strstudentid1
                        PositionArraySubject3(storagerow, 1) = strterm1
                        PositionArraySubject3(storagerow, 2) = straye1
                        PositionArraySubject3(storagerow, 3) = strclass1
                        PositionArraySubject3(storagerow, 4) = x
                        PositionArraySubject3(storagerow, 5) = General.DBCombo(cboSubject3)
                    Else
                        PositionArraySubject3(storagerow, 0) = strstudentid1
                        PositionArraySubject3(storagerow, 1) = strterm1
                        PositionArraySubject3(storagerow, 2) = straye1
                        PositionArraySubject3(storagerow, 3) = strclass1
                        PositionArraySubject3(storagerow, 4) = positionindex3
                        PositionArraySubject3(storagerow, 5) = General.DBCombo(cboSubject3)
                        positionholder = totalpercentageholder
                        x = positionindex3
                    End If
                    ' For n ranked rows, positionindex3 ends at n + 1 and storagerow ends at n.
                    ' storagerow then equals the number of filled rows in PositionArraySubject3.
                    positionindex3 = positionindex3 + 1
                    storagerow = storagerow + 1
                End If
                noonroll1 = noonroll1 + 1
            Loop
            rd_select3.Close()

            rd_select3 = Nothing
        Catch ex As Exception
            If rd_select3 Is Nothing = False Then
                rd_select3.Close()
                rd_select3 = Nothing
            End If
            ' The Catch sends the same report as the other methods, so a failure while ranking one
            ' subject does not stop the caller from ranking the next.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Exit Sub
        End Try

    End Sub
End Class
