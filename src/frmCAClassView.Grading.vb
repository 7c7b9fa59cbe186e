' Handles the grading side of the CA class view form: choosing a class, choosing a student, and
' turning entered scores into a total and a grade remark. Selecting a class in cboSelectClass
' clears the scores, refills the nine subject combos, preselects the subjects that belong to that
' class and lists its students. Selecting a student copies their details into the labels and then
' calls EditCA. Pressing Enter in an exam score box adds the class and exam scores and looks the
' sum up in the grade bands, which are held in the shared grade, lower and upper fields and
' reloaded from the grade table on every lookup. Option Compare Text makes the = and <> string
' comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals the ninth score row and sets its remark. The other CalculateScores methods called
    ''' from the KeyDown handlers are presumably the same for their own rows.
    ''' </summary>
    Private Sub CalculateScores9()

        ' The row is only calculated once at least one of the two boxes holds text. An empty box
        ' then counts as zero, so a class score of 25 with an empty exam box gives a total of 25.
        If rtbClassScore9.Text <> String.Empty Or rtbExamScore9.Text <> String.Empty Then

            Dim Classscore As Decimal = EmptyStringToZero(rtbClassScore9.Text)

            ' For example, a class score of 25 and an exam score of 48 give 73, and GetRemark then
            ' returns the comment of whichever band contains 73. Text that is not a number makes
            ' EmptyStringToZero throw before either box is written.
            rtbTotalScore9.Text = Classscore + EmptyStringToZero(rtbExamScore9.Text)
            Remark9.Text = GetRemark(Classscore + EmptyStringToZero(rtbExamScore9.Text))

        End If

    End Sub

    ''' <summary>
    ''' Maps a score to the comment of the first grade band whose inclusive range contains it. Any
    ''' exception inside, including one from loading the bands, yields an empty string.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String

        Try

            Dim Comment As String

            ' Reloads all the band fields from the database on every call, so edits to the grade
            ' table show up on the next Enter press, at the cost of one query per lookup.
            GetGradeSystem(lblClass.Text)
            ' Bands are tested in slot order, 1 to 20, and both ends are inclusive, so a score on
            ' a shared boundary takes the lower-numbered slot. With slot 1 as 70 to 100 and slot 2
            ' as 60 to 69, a score of 75 gives grade1, 65 gives grade2, and 69.5 matches neither
            ' and falls through to the final branch.
            If Score >= lower1 And Score <= upper1 Then
                Comment = grade1
                Return Comment
            ElseIf Score >= lower2 And Score <= upper2 Then
                Comment = grade2
                Return Comment
            ElseIf Score >= lower3 And Score <= upper3 Then
                Comment = grade3
                Return Comment
            ElseIf Score >= lower4 And Score <= upper4 Then
                Comment = grade4
                Return Comment
            ElseIf Score >= lower5 And Score <= upper5 Then
                Comment = grade5
                Return Comment
            ElseIf Score >= lower6 And Score <= upper6 Then
                Comment = grade6
                Return Comment
            ElseIf Score >= lower7 And Score <= upper7 Then
                Comment = grade7
                Return Comment
            ElseIf Score >= lower8 And Score <= upper8 Then
                Comment = grade8
                Return Comment
            ElseIf Score >= lower9 And Score <= upper9 Then
                Comment = grade9
                Return Comment
            ElseIf Score >= lower10 And Score <= upper10 Then
                Comment = grade10
                Return Comment
            ElseIf Score >= lower11 And Score <= upper11 Then
                Comment = grade11
                Return Comment
            ElseIf Score >= lower12 And Score <= upper12 Then
                Comment = grade12
                Return Comment
            ElseIf Score >= lower13 And Score <= upper13 Then
                Comment = grade13
                Return Comment
            ElseIf Score >= lower14 And Score <= upper14 Then
                Comment = grade14
                Return Comment
            ElseIf Score >= lower15 And Score <= upper15 Then
                Comment = grade15
                Return Comment
            ElseIf Score >= lower16 And Score <= upper16 Then
                Comment = grade16
                Return Comment
            ElseIf Score >= lower17 And Score <= upper17 Then
                Comment = grade17
                Return Comment
            ElseIf Score >= lower18 And Score <= upper18 Then
                Comment = grade18
                Return Comment
            ElseIf Score >= lower19 And Score <= upper19 Then
                Comment = grade19
                Return Comment
            ElseIf Score >= lower20 And Score <= upper20 Then
                Comment = grade20
                Return Comment
            Else
                Return Comment
            End If
        Catch ex As Exception
            ' Reached when loading the bands or comparing the score throws, so the remark box is
            ' left blank rather than the error reaching the caller.
            Return String.Empty
        End Try


    End Function

    ''' <summary>
    ''' Copies up to twenty rows of the grade table into the numbered grade, lower and upper fields
    ''' that GetRemark compares against. The row position decides the slot. If fewer than twenty
    ''' rows come back, the higher slots keep whatever values they held before the call.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)

        Dim selstr As String
        Dim reader As SqlDataReader
        Dim index As Integer = 1
        Try
            ' The query has no ORDER BY, so slot 1 gets whichever row the server returns first,
            ' and that order decides which band wins on overlap in GetRemark.
            selstr = "SELECT * FROM grade"

            reader = General.CreateReader(selstr)

            ' index is 1-based and advances once per row. Rows after the twentieth are read but
            ' not stored.
            Do While reader.Read

                ' Each field is assigned straight from the reader through an implicit conversion.
                ' A NULL in Comment, lower_range or upper_range therefore throws and is handled by
                ' the Catch block.
                If index = 1 Then
                    grade1 = reader("Comment")
                    lower1 = reader("lower_range")
                    upper1 = reader("upper_range")
                End If
                If index = 2 Then
                    grade2 = reader("Comment")
                    lower2 = reader("lower_range")
                    upper2 = reader("upper_range")
                End If
                If index = 3 Then
                    grade3 = reader("Comment")
                    lower3 = reader("lower_range")
                    upper3 = reader("upper_range")
                End If
                If index = 4 Then
                    grade4 = reader("Comment")
                    lower4 = reader("lower_range")
                    upper4 = reader("upper_range")
                End If
                If index = 5 Then
                    grade5 = reader("Comment")
                    lower5 = reader("lower_range")
                    upper5 = reader("upper_range")
                End If
                If index = 6 Then
                    grade6 = reader("Comment")
                    lower6 = reader("lower_range")
                    upper6 = reader("upper_range")
                End If
                If index = 7 Then
                    grade7 = reader("Comment")
                    lower7 = reader("lower_range")
                    upper7 = reader("upper_range")
                End If
                If index = 8 Then
                    grade8 = reader("Comment")
                    lower8 = reader("lower_range")
                    upper8 = reader("upper_range")
                End If
                If index = 9 Then
                    grade9 = reader("Comment")
                    lower9 = reader("lower_range")
                    upper9 = reader("upper_range")
                End If
                If index = 10 Then
                    grade10 = reader("Comment")
                    lower10 = reader("lower_range")
                    upper10 = reader("upper_range")
                End If
                If index = 11 Then
                    grade11 = reader("Comment")
                    lower11 = reader("lower_range")
                    upper11 = reader("upper_range")
                End If
                If index = 12 Then
                    grade12 = reader("Comment")
                    lower12 = reader("lower_range")
                    upper12 = reader("upper_range")
                End If
                If index = 13 Then
                    grade13 = reader("Comment")
                    lower13 = reader("lower_range")
                    upper13 = reader("upper_range")
                End If
                If index = 14 Then
                    grade14 = reader("Comment")
                    lower14 = reader("lower_range")
                    upper14 = reader("upper_range")
                End If
                If index = 15 Then
                    grade15 = reader("Comment")
                    lower15 = reader("lower_range")
                    upper15 = reader("upper_range")
                End If
                If index = 16 Then
                    grade16 = reader("Comment")
                    lower16 = reader("lower_range")
                    upper16 = reader("upper_range")
                End If

                If index = 17 Then
                    grade17 = reader("Comment")
                    lower17 = reader("lower_range")
                    upper17 = reader("upper_range")
                End If
                If index = 18 Then
                    grade18 = reader("Comment")
                    lower18 = reader("lower_range")
                    upper18 = reader("upper_range")
                End If
                If index = 19 Then
                    grade19 = reader("Comment")
                    lower19 = reader("lower_range")
                    upper19 = reader("upper_range")
                End If
                If index = 20 Then
                    grade20 = reader("Comment")
                    lower20 = reader("lower_range")
                    upper20 = reader("upper_range")
                End If
                index = index + 1
            Loop
            ' Resets the cursor only on the success path. The Catch block leaves the cursor as it
            ' is.
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' The reader is closed on failure too, so the connection behind it is not held open
            ' after an error.
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            ' Failures are written to the error log and also sent through General.SendEmail, but
            ' they are not rethrown. GetRemark then goes on comparing against whatever the band
            ' fields already held.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorstr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errorstr)
        End Try

    End Sub

    ''' <summary>
    ''' Converts score box text to a number, with an empty string giving 0. The value is returned
    ''' through an Object, so a string such as "12.5" is converted to Double by late binding. Text
    ''' that cannot be parsed throws an invalid-cast exception to the caller.
    ''' </summary>
    Public Function EmptyStringToZero(ByVal arg1 As String) As Double
        Dim retvalue As Object = 0
        If arg1 <> String.Empty Then
            retvalue = arg1
        End If

        Return retvalue
    End Function


    ''' <summary>
    ''' Refills all nine subject combos with every row of the Subject table. GetSubjectClass depends
    ''' on these lists, because it selects entries in them by ID, so it must run after this method.
    ''' </summary>
    Private Sub GetElectiveSubject()

        cboSubject1.Items.Clear()
        cboSubject2.Items.Clear()
        cboSubject3.Items.Clear()
        cboSubject4.Items.Clear()

        ' BeginUpdate stops each combo from repainting until the matching EndUpdate after the
        ' loop, which keeps a long subject list from flickering as it is added.
        cboSubject1.BeginUpdate()
        cboSubject2.BeginUpdate()
        cboSubject3.BeginUpdate()
        cboSubject4.BeginUpdate()

        cboSubject5.Items.Clear()
        cboSubject6.Items.Clear()
        cboSubject7.Items.Clear()
        cboSubject8.Items.Clear()
        cboSubject9.Items.Clear()

        cboSubject5.BeginUpdate()
        cboSubject6.BeginUpdate()
        cboSubject7.BeginUpdate()
        cboSubject8.BeginUpdate()
        cboSubject9.BeginUpdate()

        Dim selstr As String = "SELECT SubjectID,subjectName FROM Subject"
        Dim reader As SqlDataReader = General.CreateReader(selstr)

        While reader.Read

            ' Combos 1 to 4 receive the name and ID through the DBGetText and DBGetInteger
            ' helpers. Combos 5 to 9 receive the raw name with the ID converted to a string.
            cboSubject1.Items.Add(New ListItemData(General.DBGetText(reader.Item("subjectName")), General.DBGetInteger(reader.Item("SubjectID"))))
            cboSubject2.Items.Add(New ListItemData(General.DBGetText(reader.Item("subjectName")), General.DBGetInteger(reader.Item("SubjectID"))))
            cboSubject3.Items.Add(New ListItemData(General.DBGetText(reader.Item("subjectName")), General.DBGetInteger(reader.Item("SubjectID"))))
            cboSubject4.Items.Add(New ListItemData(General.DBGetText(reader.Item("subjectName")), General.DBGetInteger(reader.Item("SubjectID"))))


            ''--------five to nine electives

            cboSubject5.Items.Add(New ListItemData(reader("subjectName"), reader("subjectid").ToString))
            cboSubject6.Items.Add(New ListItemData(reader("subjectName"), reader("subjectid").ToString))
            cboSubject7.Items.Add(New ListItemData(reader("subjectName"), reader("subjectid").ToString))
            cboSubject8.Items.Add(New ListItemData(reader("subjectName"), reader("subjectid").ToString))
            cboSubject9.Items.Add(New ListItemData(reader("subjectName"), reader("subjectid").ToString))

        End While
        ' The reader is closed before EndUpdate. Any exception from the query or the loop is not
        ' caught here and would leave the combos in update mode.
        reader.Close()
        reader = Nothing
        cboSubject1.EndUpdate()
        cboSubject2.EndUpdate()
        cboSubject3.EndUpdate()
        cboSubject4.EndUpdate()
        cboSubject5.EndUpdate()
        cboSubject6.EndUpdate()
        cboSubject7.EndUpdate()
        cboSubject8.EndUpdate()
        cboSubject9.EndUpdate()



        ' Resets the academic year to its first entry. This requires cboAcademicYear to already
        ' hold at least one item, otherwise setting the index throws.
        cboAcademicYear.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the students of the class chosen in SelectCAOptions. Each ListView item's text is the
    ''' student ID, and its first subitem is "First Last". The selection handler reads both of them
    ''' back.
    ''' </summary>
    Private Sub GetStudentInClass()
        lsbStudent.Items.Clear()
        Dim studentstr As String
        Dim reader As SqlDataReader

        Dim lststudent As ListViewItem
        Dim index As Int16
        Try
            ' Rows come back sorted by first name in descending order. Clicking a column header
            ' afterwards re-sorts them in the ListView itself.
            studentstr = "SELECT student_id,firstname,lastname FROM student WHERE class=" & General.DBCombo(SelectCAOptions.cboClass) & " ORDER BY FirstName Desc"

            reader = General.CreateReader(studentstr)

            Do While reader.Read
                lststudent = lsbStudent.Items.Add(reader("student_id").ToString)
                lststudent.SubItems.Add(reader("FirstName").ToString & " " & reader("LastName").ToString)
                index = index + 1
            Loop
            reader.Close()
            reader = Nothing

        Catch ex As Exception
            ' Errors here are logged and the reader closed, but unlike GetGradeSystem nothing is
            ' emailed.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorstr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sorts the student list by the clicked column and marks that header with "&gt; " for
    ''' ascending or "&lt; " for descending. The previous header's two-character marker is stripped
    ''' first.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick

        Dim clickedCol As ColumnHeader = Me.lsbStudent.Columns(e.Column)

        Dim sortDirection As System.Windows.Forms.SortOrder

        ' The first click on any column always sorts ascending.
        If m_SortingColumn Is Nothing Then
            sortDirection = SortOrder.Ascending

        Else
            If clickedCol.Equals(m_SortingColumn) Then

                ' A second click on the same column flips the direction by reading the marker. ">
                ' Name" becomes "< Name" and sorts descending, and a third click sees no "> " and
                ' goes back to ascending.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sortDirection = SortOrder.Descending

                Else
                    sortDirection = SortOrder.Ascending

                End If

            Else

                sortDirection = SortOrder.Ascending
            End If

            ' Substring(2) assumes the old header still carries a two-character marker. This holds
            ' as long as only this handler changes the header text.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)

        End If

        m_SortingColumn = clickedCol

        If sortDirection = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text

        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text

        End If

        ' A new sorter is installed on every click, and Sort applies it immediately.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sortDirection)

        Me.lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Fills both class combos with the same visible classes, excluding two fixed class IDs and any
    ''' class not flagged ISSHOW = 'Yes'.
    ''' </summary>
    Private Sub GetClass()

        Dim selstr As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim reader As SqlDataReader = General.CreateReader(selstr)


        While reader.Read

            cboStudentClass.Items.Add(New ListItemData(reader("classname"), reader("classID")))
            cboSelectClass.Items.Add(New ListItemData(reader("classname"), reader("classID")))
        End While
        reader.Close()
        reader = Nothing

        ' Copies the class name shown in SelectCAOptions into cboSelectClass's text, so the form
        ' opens on the class chosen there.
        cboSelectClass.SelectedText = SelectCAOptions.cboClass.Text

    End Sub

    ''' <summary>
    ''' Rebuilds everything that depends on the class. The scores are cleared first so that no old
    ''' totals stay next to a new class's students.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        ClearScores()

        ' The subject lists must be filled before GetSubjectClass runs, because it picks its
        ' selections by looking IDs up in those lists.
        GetElectiveSubject()
        GetSubjectClass()
        ' The class ID from cboSelectClass, not its display name, is passed to the overload that
        ' takes a parameter.
        GetStudentInClass(General.DBCombo(cboSelectClass))

        ' The entry panel is only enabled if a student name is already showing from an earlier
        ' selection.
        If lblStudentName.Text <> String.Empty Then
            TableLayoutPanel4.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Same listing as the parameterless version, but the class comes from the argument rather than
    ''' from SelectCAOptions. Callers pass the value of cboSelectClass obtained through DBCombo.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim studentstr As String
        Dim reader As SqlDataReader

        Dim lststudent As ListViewItem
        Dim index As Int16
        Try
            ' The argument goes into the WHERE clause through General.DBNum, and the rows are
            ' again ordered by first name in descending order.
            studentstr = "SELECT student_id,firstname,lastname FROM student WHERE class=" & General.DBNum(classname) & " ORDER BY FirstName Desc"

            reader = General.CreateReader(studentstr)


            Do While reader.Read
                lststudent = lsbStudent.Items.Add(reader("student_id").ToString)
                lststudent.SubItems.Add(reader("FirstName").ToString + " " + reader("LastName").ToString)
                index = index + 1
            Loop
            reader.Close()
            reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorstr As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Preselects, in order, the subjects whose stage list includes the selected class. The nth row
    ''' returned selects its subject in cboSubject(n+1).
    ''' </summary>
    Private Sub GetSubjectClass()


        Dim selstr As String
        Dim reader As SqlDataReader
        Dim index As Short
        Try

            ' The combo text is blanked first so that a class with fewer subjects does not leave
            ' the previous class's names showing in the higher combos.
            cboSubject1.Text = ""
            cboSubject2.Text = ""
            cboSubject3.Text = ""
            cboSubject4.Text = ""
            cboSubject5.Text = ""
            cboSubject6.Text = ""
            cboSubject7.Text = ""
            cboSubject8.Text = ""
            cboSubject9.Text = ""
            ' Stage is matched as a comma-separated list, so only a whole entry equal to the class
            ' value counts. A class value of 1 does not match a stage holding only 12.
            selstr = "SELECT subjectID FROM SUBJECT WHERE ',' + stage + ',' like '%," & General.DBCombo(cboSelectClass) & ",%'"

            reader = General.CreateReader(selstr)

            Do While reader.Read
                ' index starts at 0 by default and advances once per row. Only the first nine rows
                ' have a combo, and the rest are ignored.
                If index = 0 Then
                    ' IndexOf returns -1 when the ID is not among the combo's items, and setting
                    ' SelectedIndex to -1 leaves that combo with nothing selected.
                    cboSubject1.SelectedIndex = cboSubject1.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 1 Then
                    cboSubject2.SelectedIndex = cboSubject2.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 2 Then
                    cboSubject3.SelectedIndex = cboSubject3.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 3 Then
                    cboSubject4.SelectedIndex = cboSubject4.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 4 Then
                    cboSubject5.SelectedIndex = cboSubject5.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 5 Then
                    cboSubject6.SelectedIndex = cboSubject6.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 6 Then
                    cboSubject7.SelectedIndex = cboSubject7.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 7 Then
                    cboSubject8.SelectedIndex = cboSubject8.Items.IndexOf(CInt(reader("subjectID")))
                End If
                If index = 8 Then
                    cboSubject9.SelectedIndex = cboSubject9.Items.IndexOf(CInt(reader("subjectID")))
                End If

                index += 1
            Loop
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim errorstr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' As in GetGradeSystem, the error is logged and emailed but not rethrown, so some
            ' combos may already be set when the method stops.
            General.SendEmail(errorstr)
        End Try

    End Sub
    Private Sub lsbStudent_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles lsbStudent.ItemMouseHover

    End Sub

    ''' <summary>
    ''' Loads the clicked student into the entry area and then calls EditCA. EditCA runs after
    ''' ClearScores and after the class labels are set, so it starts from empty boxes.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged

        ' If several rows are selected, each one overwrites the labels in turn, so the last
        ' selected row wins.
        For Each myitem As ListViewItem In lsbStudent.SelectedItems
            lblStudentID.Text = myitem.Text
            lblStudentName.Text = myitem.SubItems(1).Text
            lblClass.Text = cboSelectClass.Text
            cboStudentClass.SelectedIndex = cboStudentClass.Items.IndexOf(General.DBCombo(cboSelectClass))
        Next
        ' The panel is enabled whenever a class is chosen, even before a student is.
        If cboSelectClass.Text <> String.Empty Then
            TableLayoutPanel4.Enabled = True
        End If
        ClearScores()

        ' This comparison is case-insensitive because of Option Compare Text. Both branches set
        ' lblClass from SelectCAOptions, which overrides the value set in the loop above, but only
        ' this branch also sets lblClassID.
        If General.CurrentTerm = "FIRST TERM" And cboTerm.Text = "THIRD TERM" Then
            lblClass.Text = SelectCAOptions.cboClass.Text
            lblClassID.Text = General.DBCombo(SelectCAOptions.cboClass)
            cboStudentClass.SelectedIndex = cboStudentClass.Items.IndexOf(CInt(General.DBCombo(cboSelectClass)))
        Else
            lblClass.Text = SelectCAOptions.cboClass.Text

            cboStudentClass.SelectedIndex = cboStudentClass.Items.IndexOf(CInt(General.DBCombo(cboSelectClass)))
        End If


        EditCA()

    End Sub

    ''' <summary>
    ''' Enter in an exam score box recalculates that row's total and remark. The other keys pass
    ''' through unchanged, so editing never triggers a database lookup.
    ''' </summary>
    Private Sub rtbExamScore1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore1.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores1()

        End If

    End Sub

    Private Sub rtbExamScore2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore2.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores2()

        End If

    End Sub

    Private Sub rtbExamScore3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore3.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores3()

        End If

    End Sub

    Private Sub rtbExamScore4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore4.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores4()

        End If

    End Sub

    Private Sub rtbExamScore5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore5.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores5()

        End If

    End Sub

    Private Sub rtbExamScore6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore6.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores6()

        End If

    End Sub

    Private Sub rtbExamScore7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore7.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores7()

        End If
    End Sub

    Private Sub rtbExamScore8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore8.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores8()

        End If
    End Sub

    ''' <summary>
    ''' The ninth row goes to CalculateScores9, which reloads the grade bands from the database
    ''' before choosing a remark.
    ''' </summary>
    Private Sub rtbExamScore9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbExamScore9.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalculateScores9()

        End If
    End Sub

End Class
