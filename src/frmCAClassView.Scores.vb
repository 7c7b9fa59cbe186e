' Loads and computes continuous-assessment scores for one student across nine numbered subject
' slots on this form. EditCA reads the student's rows for the chosen term and academic year and
' writes each row into the next slot in turn. It reads from vwPastStudentCA when the form's Tag is
' "ReadOnly" and otherwise from vwStudentCA, which it also filters by class. It then sets the save
' button's caption from whether any row came back. GetCoreSubject fills the first four subject
' combos with Core subjects, one per combo, and these are the lists EditCA later searches by
' subject ID. Each CalculateScoresN adds slot N's class and exam scores into its total box and
' grades the remark.
Option Compare Text

Imports elneTec.General
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DataGridViewAutoFilter

Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls ClearSubjectLabels before querying, then fills the slots in the ID order the query
    ''' returns.
    ''' </summary>
    Private Sub EditCA()
        ' MyReader is declared outside the Try so the Catch block can close it. It stays Nothing
        ' if CreateReader throws, which is why the Catch checks for Nothing before closing.
        Dim MyReader As SqlDataReader
        Try
            Dim sSQL As String

            ClearSubjectLabels()
            ' Option Compare Text makes this comparison case-insensitive, so a Tag of "readonly"
            ' also selects the past-student view.
            If Me.Tag = "ReadOnly" Then
                ' This query has no Class filter, so the class labels are taken from the returned
                ' rows. Each filter value passes through DBText before being concatenated into the
                ' SQL.
                sSQL = "SELECT Class,ClassName,remark,Subject,TotalClassScorePercentage,EndoftermscorePercentage,OverAllTotalPercentage from vwPastStudentCA WHERE  Term=" & DBText(cboTerm.Text) & " AND Student_ID=" & DBText(lblStudentID.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " ORDER BY ID"
            Else
                ' This query also restricts rows to the class selected in cboStudentClass, whose
                ' value is passed through DBCombo.
                sSQL = "SELECT Class,ClassName,remark,Subject,TotalClassScorePercentage,EndoftermscorePercentage,OverAllTotalPercentage from vwStudentCA WHERE  Term=" & DBText(cboTerm.Text) & " AND Class=" & DBCombo(cboStudentClass) & " AND Student_ID=" & DBText(lblStudentID.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " ORDER BY ID ASC"
            End If
            ' iCount starts at 0 and picks the slot: row 0 fills slot 1, row 1 fills slot 2, and
            ' so on up to row 8, which fills slot 9.
            Dim iCount As Int16
            MyReader = General.CreateReader(sSQL)

            ' Example: with 10 rows, rows 1 to 9 fill slots 1 to 9. The tenth row reaches only the
            ' class-label lines below, because no If matches iCount 9.
            Do While MyReader.Read() = True
                If iCount = 0 Then
                    ' IndexOf looks for an item equal to the integer subject ID. With no match it
                    ' returns -1, and setting SelectedIndex to -1 leaves the combo with no
                    ' selection. lblOriginalSubject records the ID as read either way.
                    cboSubject1.SelectedIndex = cboSubject1.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject1.Text = General.DBGetInteger(MyReader("subject"))
                    ' A NULL score shows as an empty box. IIf evaluates both branches, so
                    ' DBGetText is still called on the value when it is DBNull.
                    rtbClassScore1.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore1.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore1.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark1.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 1 Then
                    ' Slots 2 to 9 repeat slot 1's mapping for their own controls, so any change
                    ' to how a column is shown must be made in every block.
                    cboSubject2.SelectedIndex = cboSubject2.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject2.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore2.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore2.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore2.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark2.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 2 Then
                    cboSubject3.SelectedIndex = cboSubject3.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject3.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore3.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore3.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore3.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark3.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 3 Then
                    cboSubject4.SelectedIndex = cboSubject4.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject4.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore4.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore4.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore4.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark4.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 4 Then
                    cboSubject5.SelectedIndex = cboSubject5.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject5.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore5.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore5.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore5.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark5.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 5 Then
                    cboSubject6.SelectedIndex = cboSubject6.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject6.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore6.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore6.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore6.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark6.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 6 Then
                    cboSubject7.SelectedIndex = cboSubject7.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject7.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore7.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore7.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore7.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark7.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 7 Then
                    cboSubject8.SelectedIndex = cboSubject8.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject8.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore8.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore8.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore8.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark8.Text = General.DBGetText(MyReader("remark"))
                End If
                If iCount = 8 Then
                    cboSubject9.SelectedIndex = cboSubject9.Items.IndexOf(CInt(MyReader("subject")))
                    lblOriginalSubject9.Text = General.DBGetInteger(MyReader("subject"))
                    rtbClassScore9.Text = IIf(Not MyReader("TotalClassScorePercentage") Is DBNull.Value, General.DBGetText(MyReader("TotalClassScorePercentage")), "")
                    rtbExamScore9.Text = IIf(Not MyReader("EndoftermscorePercentage") Is DBNull.Value, General.DBGetText(MyReader("EndoftermscorePercentage")), "")
                    rtbTotalScore9.Text = IIf(Not MyReader("OverAllTotalPercentage") Is DBNull.Value, General.DBGetText(MyReader("OverAllTotalPercentage")), "")
                    Remark9.Text = General.DBGetText(MyReader("remark"))

                End If
                ' iCount is bumped before the class labels are set, and the labels are written for
                ' every row, so they end up holding the last row's Class and ClassName.
                iCount += 1

                lblClassID.Text = General.DBGetInteger(MyReader("Class"))
                lblClass.Text = General.DBGetText(MyReader("ClassName"))
            Loop
            ' This line is reached only when the read loop finishes without an exception.
            Me.Cursor = Cursors.Default
            ' HasRows reports whether the query returned any row, even after all rows have been
            ' consumed. The result is kept in the form-level HasRow field. A hit changes the
            ' button caption to "Modify"; no rows gives "Save".
            HasRow = MyReader.HasRows

            If HasRow = True Then
                btnSave.Text = "Modify"
            Else
                btnSave.Text = "Save"
            End If
            ' The reader is closed here on the success path and in the Catch block on the failure
            ' path.
            MyReader.Close()
            MyReader = Nothing

        Catch ex As Exception
            If Not MyReader Is Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            ' Any failure is logged through el.WriteToErrorLog, and the same message, stack trace
            ' and "Error" tag are sent through SendEmail. Nothing is shown to the user, and the
            ' slots keep whatever was written before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sMessageBoby As String
            sMessageBoby = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(sMessageBoby)
        End Try
    End Sub
    ''' <summary>
    ''' Each of cboSubject1 to cboSubject4 gets at most one item: the first Core row goes to
    ''' cboSubject1, the second to cboSubject2, and so on, each selected at index 0. With only three
    ''' Core subjects, cboSubject4 stays empty; a fifth or later row is read but ignored.
    ''' </summary>
    Private Sub GetCoreSubject()
        cboSubject1.Items.Clear()
        cboSubject2.Items.Clear()
        cboSubject3.Items.Clear()
        cboSubject4.Items.Clear()
        ' BeginUpdate suspends redrawing of each combo until the matching EndUpdate, which runs
        ' after the reader is closed.
        cboSubject1.BeginUpdate()
        cboSubject2.BeginUpdate()
        cboSubject3.BeginUpdate()
        cboSubject4.BeginUpdate()

        Dim sSQL As String

        ' There is no ORDER BY, so which Core subject lands in which combo follows the order the
        ' server returns the rows.
        sSQL = "SELECT SubjectID,subjectName FROM Subject WHERE Category='Core'"
        Dim MyReader As SqlDataReader = General.CreateReader(sSQL)
        Dim iCount As Int16

        Do Until MyReader.Read = False
            If iCount = 0 Then
                ' ListItemData pairs the displayed subject name with its SubjectID. For slots 1 to
                ' 4, these are the items EditCA searches by integer ID.
                cboSubject1.Items.Add(New ListItemData(DBGetText(MyReader("subjectName")), DBGetInteger(MyReader("SubjectID"))))
                cboSubject1.SelectedIndex = 0
            End If
            If iCount = 1 Then
                cboSubject2.Items.Add(New ListItemData(DBGetText(MyReader("subjectName")), DBGetInteger(MyReader("SubjectID"))))
                cboSubject2.SelectedIndex = 0
            End If
            If iCount = 2 Then
                cboSubject3.Items.Add(New ListItemData(DBGetText(MyReader("subjectName")), DBGetInteger(MyReader("SubjectID"))))
                cboSubject3.SelectedIndex = 0
            End If
            If iCount = 3 Then
                cboSubject4.Items.Add(New ListItemData(DBGetText(MyReader("subjectName")), DBGetInteger(MyReader("SubjectID"))))
                cboSubject4.SelectedIndex = 0
            End If
            iCount += 1
        Loop
        MyReader.Close()
        MyReader = Nothing
        cboSubject1.EndUpdate()
        cboSubject2.EndUpdate()
        cboSubject3.EndUpdate()
        cboSubject4.EndUpdate()
        ' Setting index 0 requires cboAcademicYear to hold at least one item; on an empty list
        ' this assignment throws ArgumentOutOfRangeException.
        cboAcademicYear.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Slot 1's total and remark are recomputed only when at least one of its two score boxes has
    ''' text. Each box passes through EmptyStringToZero before the addition. Example: class 30 and
    ''' exam 45 give a total of 75, and the remark is GetRemark(75).
    ''' </summary>
    Private Sub CalculateScores1()
        Dim decScore As Decimal
        Dim decExam As Decimal
        ' If both boxes are empty, the total and remark keep their earlier text, such as the
        ' values EditCA loaded.
        If rtbClassScore1.Text <> String.Empty Or rtbExamScore1.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore1.Text)
            ' The Decimal sum is converted to its string form when it is assigned to Text.
            rtbTotalScore1.Text = decScore + EmptyStringToZero(rtbExamScore1.Text)
            ' The remark is graded on the computed total itself, not on the text written above.
            Remark1.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore1.Text))

        End If
    End Sub
    ''' <summary>
    ''' Same computation as CalculateScores1, applied to slot 2's boxes, total and remark.
    ''' </summary>
    Private Sub CalculateScores2()
        Dim decScore As Decimal
        Dim decExam As Decimal
        If rtbClassScore2.Text <> String.Empty Or rtbExamScore2.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore2.Text)
            rtbTotalScore2.Text = decScore + EmptyStringToZero(rtbExamScore2.Text)
            Remark2.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore2.Text))

        End If
    End Sub
    ''' <summary>
    ''' Same computation as CalculateScores1, applied to slot 3's controls.
    ''' </summary>
    Private Sub CalculateScores3()
        Dim decScore As Decimal
        Dim decExam As Decimal
        If rtbClassScore3.Text <> String.Empty Or rtbExamScore3.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore3.Text)
            rtbTotalScore3.Text = decScore + EmptyStringToZero(rtbExamScore3.Text)
            Remark3.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore3.Text))

        End If
    End Sub
    ''' <summary>
    ''' Same computation as CalculateScores1, applied to slot 4's controls.
    ''' </summary>
    Private Sub CalculateScores4()
        Dim decScore As Decimal
        Dim decExam As Decimal
        If rtbClassScore4.Text <> String.Empty Or rtbExamScore4.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore4.Text)
            rtbTotalScore4.Text = decScore + EmptyStringToZero(rtbExamScore4.Text)
            Remark4.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore4.Text))

        End If
    End Sub
    ''' <summary>
    ''' Same computation as CalculateScores1, applied to slot 5's controls.
    ''' </summary>
    Private Sub CalculateScores5()
        Dim decScore As Decimal
        Dim decExam As Decimal
        If rtbClassScore5.Text <> String.Empty Or rtbExamScore5.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore5.Text)
            rtbTotalScore5.Text = decScore + EmptyStringToZero(rtbExamScore5.Text)
            Remark5.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore5.Text))

        End If
    End Sub
    ''' <summary>
    ''' Same computation as CalculateScores1, applied to slot 6's controls.
    ''' </summary>
    Private Sub CalculateScores6()
        Dim decScore As Decimal
        Dim decExam As Decimal
        If rtbClassScore6.Text <> String.Empty Or rtbExamScore6.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore6.Text)
            rtbTotalScore6.Text = decScore + EmptyStringToZero(rtbExamScore6.Text)
            Remark6.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore6.Text))

        End If
    End Sub
    ''' <summary>
    ''' Same computation as CalculateScores1, applied to slot 7's controls.
    ''' </summary>
    Private Sub CalculateScores7()
        Dim decScore As Decimal
        Dim decExam As Decimal
        If rtbClassScore7.Text <> String.Empty Or rtbExamScore7.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore7.Text)
            rtbTotalScore7.Text = decScore + EmptyStringToZero(rtbExamScore7.Text)
            Remark7.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore7.Text))

        End If
    End Sub
    ''' <summary>
    ''' Slot 8 follows the same rule: when both of its score boxes are empty, the method changes
    ''' nothing.
    ''' </summary>
    Private Sub CalculateScores8()
        Dim decScore As Decimal
        Dim decExam As Decimal

        If rtbClassScore8.Text <> String.Empty Or rtbExamScore8.Text <> String.Empty Then
            decScore = EmptyStringToZero(rtbClassScore8.Text)
            rtbTotalScore8.Text = decScore + EmptyStringToZero(rtbExamScore8.Text)
            Remark8.Text = GetRemark(decScore + EmptyStringToZero(rtbExamScore8.Text))
        End If
    End Sub

End Class
