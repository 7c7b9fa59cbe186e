' Builds an editable grid in tlpCA of continuous assessment scores for one subject, class, term
' and academic year, taking the subject and class from SelectCAOptions and the term and year from
' global values. Load and Refresh both clear the grid and add a seven-label header. If saved
' records exist they are shown with EditCA, and GetNewOrTranferedStudents then adds students who
' still have none; otherwise GetCADetails shows every enrolled student with blank cells. Each
' student row is seven controls in a fixed order, and SaveFormData finds a row's cells by their
' offsets and by names suffixed with the row number. Saving writes the scores in one transaction,
' then GetStudentCount, ArrangePositions and UpdatePositions rank the saved totals and write the
' positions back through PositionArray. A Tag of "ReadOnly" switches every query to past-student
' tables and views and disables editing, and Option Compare Text makes that test and the
' control-name comparisons case-insensitive.
Option Compare Text

Public Class frmCASummaryView

    ''' <summary>
    ''' Used by every Catch block in the form, always paired with SendEmail of the same message and
    ''' stack trace.
    ''' </summary>
    Private el As New ErrorLogger
    ''' <summary>
    ''' Filled by GetCAPercentage from the percentage table; when that table has several rows, the
    ''' last row read wins.
    ''' </summary>
    Dim Percentage1 As Decimal
    Dim Percentage2 As Decimal
    ''' <summary>
    ''' Row-number suffix for control names, shared between calls. EditCA starts numbering from its
    ''' current value and GetNewOrTranferedStudents carries on from where EditCA stopped, then sets
    ''' it back to 0. GetCADetails and ArrangePositions each declare a local Counter that hides this
    ''' field.
    ''' </summary>
    Dim Counter As Integer
    ''' <summary>
    ''' Number of assessment records for the current selection, set by GetStudentCount from
    ''' COUNT(*). UpdatePositions writes rows 0 to IntCounter - 1 of PositionArray.
    ''' </summary>
    Dim IntCounter As Integer
    ''' <summary>
    ''' One row per ranked student, with columns 0 student ID, 1 term, 2 academic year, 3 class, 4
    ''' position and 5 subject ID. It is resized by GetStudentCount before ArrangePositions fills
    ''' it.
    ''' </summary>
    Dim PositionArray(0, 0) As Object

    Private Sub frmCASummaryView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = theme
        ' Clearing first puts the header labels at control indexes 0 to 6. The data-row offsets
        ' used by SaveFormData depend on that.
        Me.tlpCA.Controls.Clear()
        ' A read-only view still builds the same grid, but the whole table panel and the Save
        ' button are disabled, so no scores can be edited or saved.
        If Me.Tag = "ReadOnly" Then
            tsbSave.Enabled = False
            Me.tlpCA.Enabled = False
        Else
            Me.tlpCA.Enabled = True
            tsbSave.Enabled = True
        End If
        ' CreateHeader must run before any query, because it fills lblTerm and lblAcademicYear,
        ' which every later query uses as filters.
        CreateHeader()
        'EDIT
        If GetCADetailsCount() = True Then
            EditCA()
            GetNewOrTranferedStudents()
        Else
            'INSERT
            GetCADetails()
        End If

    End Sub
    ''' <summary>
    ''' Returns whether at least one assessment record exists for the selected subject, term, year
    ''' and class. Load and Refresh use the answer to choose between the edit path and the insert
    ''' path.
    ''' </summary>
    Private Function GetCADetailsCount() As Boolean

        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim CARead As Boolean
        Try
            ' Every query in this form follows this pattern: the past-student table or view when
            ' Tag is "ReadOnly", the current one otherwise, with the same filters.
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                    " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass)

            Else
                strSQL = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                    " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If

            Reader = CreateReader(strSQL)
            ' Only the presence of rows matters, so the reader is closed without reading.
            CARead = Reader.HasRows
            Reader.Close()
            Reader = Nothing
            Return CARead
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            ' Any failure reports false, so the form falls back to listing every enrolled student
            ' with blank cells.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Counts the assessment records for the selection into IntCounter and sizes PositionArray to
    ''' match. It must run after SaveFormData, so that newly inserted rows are counted, and before
    ''' ArrangePositions, which fills the array.
    ''' </summary>
    Private Function GetStudentCount() As Boolean

        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader

        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                    " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass)

            Else
                strSQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                    " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If

            Reader = CreateReader(strSQL)

            ' COUNT(*) returns a single row, so the loop runs once; the text value is converted to
            ' Integer on assignment.
            While Reader.Read
                IntCounter = Reader.Item("counter").ToString
            End While
            Reader.Close()
            Reader = Nothing
            ' ReDim with an upper bound of IntCounter gives IntCounter + 1 rows. For example, 4
            ' records give rows 0 to 4 with six columns each, and UpdatePositions uses rows 0 to
            ' 3.
            ReDim Me.PositionArray(IntCounter, 5)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Checks whether the given student already has an assessment record for the selected subject,
    ''' term, year and class. SaveFormData uses the answer to choose between INSERT and UPDATE for
    ''' that student's class test score.
    ''' </summary>
    Private Function GetCAScore(ByVal StudentID As String) As Boolean
        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim CARead As Boolean = False
        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                    " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) & " AND Student_ID=" & DBText(StudentID) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                Reader = CreateReader(strSQL)
            Else
                strSQL = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                    " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) & " AND Student_ID=" & DBText(StudentID) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                Reader = CreateReader(strSQL)
            End If
            ' False is also returned on any exception, so a failed check makes SaveFormData try an
            ' INSERT.
            CARead = Reader.HasRows
            Reader.Close()
            Reader = Nothing

            Return CARead
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Insert path: adds one blank row of seven controls for every student enrolled in the selected
    ''' subject and class, sorted by last name. No scores are read here.
    ''' </summary>
    Private Sub GetCADetails()

        Dim Label As Label
        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim StudentName As String
        Dim StudentID As String
        Dim RichTextboxtemp As RichTextBox
        Dim RichTextboxtemp2 As RichTextBox
        Dim RichTextboxtemp3 As RichTextBox
        Dim IDLabel As Label
        Dim labeltotal As Label
        Dim labelposition As Label
        ' This local Counter hides the form field, so names here always start at suffix 0,
        ' whatever the field holds.
        Dim Counter As Integer

        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) &
                    " ORDER BY lastname asc"

            Else
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) &
                    " ORDER BY lastname asc"

            End If


            Reader = CreateReader(strSQL)
            While Reader.Read

                StudentName = Reader.Item("firstname").ToString & " " & Reader.Item("middlenames").ToString & " " & Reader.Item("lastname").ToString

                ' Overwritten on every row, so after the loop it holds the last student's
                ' education level.
                txtEducationLevel.Text = Reader.Item("educationlevel").ToString
                IDLabel = New Label
                IDLabel.Text = Reader.Item("Student_ID").ToString
                Label = New Label
                RichTextboxtemp = New RichTextBox
                RichTextboxtemp2 = New RichTextBox
                RichTextboxtemp3 = New RichTextBox
                labeltotal = New Label
                labelposition = New Label
                ' Only the class test and end-of-term boxes get the range check on losing focus
                ' and the key filter. The remarks box takes any text.
                AddHandler RichTextboxtemp.LostFocus, AddressOf ValidateTestScores
                AddHandler RichTextboxtemp2.LostFocus, AddressOf ValidateTestScores
                AddHandler RichTextboxtemp.KeyPress, AddressOf ValidateNumbers
                AddHandler RichTextboxtemp2.KeyPress, AddressOf ValidateNumbers
                RichTextboxtemp.Size = New System.Drawing.Size(60, 20)
                RichTextboxtemp2.Size = New System.Drawing.Size(60, 20)
                RichTextboxtemp3.Size = New System.Drawing.Size(200, 20)
                ' Copied on every row, so the roll number stays blank when no student is returned.
                lblNoOnRoll.Text = SelectCAOptions.txtRoll.Text

                Label.Text = StudentName
                ' The name label's Name holds the subject ID, which is the same for every row.
                Label.Name = Reader.Item("subject").ToString
                ' Suffixes must run 0, 1, 2 and on in control order. SaveFormData rebuilds these
                ' names from a row counter and only acts on a box whose name matches.
                RichTextboxtemp.Name = "ClassTest" & Counter
                RichTextboxtemp2.Name = "EndOfTerm" & Counter
                RichTextboxtemp3.Name = "Remarks" & Counter
                IDLabel.Name = "StudentID" & Counter
                Label.AutoSize = True
                RichTextboxtemp.Multiline = False
                RichTextboxtemp2.Multiline = False
                RichTextboxtemp3.Multiline = False
                ' The add order is name, class test, end of term, total, position, remarks, ID.
                ' SaveFormData reaches the ID label as class test + 5, and the class test and
                ' end-of-term boxes as remarks − 4 and − 3. The total and position labels stay
                ' empty on this path.
                Me.tlpCA.Controls.Add(Label)
                Me.tlpCA.Controls.Add(RichTextboxtemp)
                Me.tlpCA.Controls.Add(RichTextboxtemp2)
                Me.tlpCA.Controls.Add(labeltotal)
                Me.tlpCA.Controls.Add(labelposition)
                Me.tlpCA.Controls.Add(RichTextboxtemp3)
                Me.tlpCA.Controls.Add(IDLabel)
                Counter = Counter + 1
            End While

            Me.Cursor = Cursors.Default
            Reader.Close()
            Reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try


    End Sub
    ''' <summary>
    ''' Adds blank rows for students enrolled in the subject and class who have no assessment record
    ''' for this term and year. The rows are appended after those built by EditCA.
    ''' </summary>
    Private Sub GetNewOrTranferedStudents()

        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim StudentName As String
        Dim StudentID As String
        Dim RichTextboxtemp As RichTextBox
        Dim RichTextboxtemp2 As RichTextBox
        Dim RichTextboxtemp3 As RichTextBox
        Dim Label As Label
        Dim IDLabel As Label
        Dim labeltotal As Label
        Dim labelposition As Label
        ' Both exclusion lists filter by subject, term and year, with no class.
        Dim strStudents As String = "SELECT Student_ID from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text)
        Dim strStudentsCont As String = "SELECT Student_ID from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text)


        Try
            ' The NOT IN subquery drops every student who already has a record, so nobody appears
            ' twice in the grid.
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) &
                    " AND Student_ID Not IN (" & strStudentsCont & ")"
            Else

                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) &
                        " AND Student_ID Not IN (" & strStudents & ")"
            End If


            Reader = CreateReader(strSQL)
            While Reader.Read

                StudentName = Reader.Item("firstname").ToString & " " & Reader.Item("middlenames").ToString & " " & Reader.Item("lastname").ToString
                txtEducationLevel.Text = Reader.Item("educationlevel").ToString
                IDLabel = New Label
                Label = New Label
                RichTextboxtemp = New RichTextBox
                RichTextboxtemp2 = New RichTextBox
                RichTextboxtemp3 = New RichTextBox
                labeltotal = New Label
                labelposition = New Label
                AddHandler RichTextboxtemp.LostFocus, AddressOf ValidateTestScores
                AddHandler RichTextboxtemp2.LostFocus, AddressOf ValidateTestScores
                AddHandler RichTextboxtemp.KeyPress, AddressOf ValidateNumbers
                AddHandler RichTextboxtemp2.KeyPress, AddressOf ValidateNumbers
                RichTextboxtemp.Size = New System.Drawing.Size(60, 20)
                RichTextboxtemp2.Size = New System.Drawing.Size(60, 20)
                RichTextboxtemp3.Size = New System.Drawing.Size(200, 20)
                IDLabel.Text = Reader.Item("Student_ID").ToString
                lblNoOnRoll.Text = SelectCAOptions.txtRoll.Text

                Label.Text = StudentName
                Label.Name = Reader.Item("subject").ToString
                ' The suffix is the form-level Counter left by EditCA, not a local one, and counts
                ' on from there one row per student.
                RichTextboxtemp.Name = "ClassTest" & Counter
                RichTextboxtemp2.Name = "EndOfTerm" & Counter
                RichTextboxtemp3.Name = "Remarks" & Counter
                IDLabel.Name = "StudentID" & Counter

                Label.AutoSize = True
                RichTextboxtemp.Multiline = False
                RichTextboxtemp2.Multiline = False
                RichTextboxtemp3.Multiline = False
                Me.tlpCA.Controls.Add(Label)
                Me.tlpCA.Controls.Add(RichTextboxtemp)
                Me.tlpCA.Controls.Add(RichTextboxtemp2)
                Me.tlpCA.Controls.Add(labeltotal)
                Me.tlpCA.Controls.Add(labelposition)
                Me.tlpCA.Controls.Add(RichTextboxtemp3)
                Me.tlpCA.Controls.Add(IDLabel)
                Counter = Counter + 1
            End While

            Me.Cursor = Cursors.Default
            Reader.Close()
            Reader = Nothing
            ' Resetting the field lets the next Refresh start its EditCA numbering at 0 again.
            Counter = 0
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try


    End Sub
    ''' <summary>
    ''' Edit path: adds one row per saved assessment record for the selection, sorted by last name.
    ''' The rows are filled with the stored class test, end-of-term, total, position and remark
    ''' values.
    ''' </summary>
    Private Sub EditCA()
        Try

            Dim strSQL As String
            Dim Reader As SqlClient.SqlDataReader
            Dim Label As Label
            Dim RichTextboxtemp, RichTextboxtemp2, RichTextboxtemp3 As RichTextBox
            Dim Studentname As String
            Dim EndofTermLabel As Label
            Dim RemarkLabel As Label
            Dim StudentID As String
            Dim labeltotal As Label
            Dim labelposition As Label
            Dim IDLabel As Label
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from vwPastStudentCA where subject=" & DBNum(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Me.lblTerm.Text) &
                    " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) &
                    " ORDER BY lastname asc"
            Else
                strSQL = "SELECT * from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Me.lblTerm.Text) &
                    " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) &
                    " ORDER BY lastname asc"
            End If

            Reader = CreateReader(strSQL)
            While Reader.Read


                Studentname = Reader.Item("firstname").ToString & " " & Reader.Item("middlenames").ToString & " " & Reader.Item("lastname").ToString


                RemarkLabel = New Label
                Label = New Label
                RichTextboxtemp = New RichTextBox
                RichTextboxtemp2 = New RichTextBox
                RichTextboxtemp3 = New RichTextBox
                EndofTermLabel = New Label
                IDLabel = New Label
                AddHandler RichTextboxtemp.LostFocus, AddressOf ValidateTestScores
                AddHandler RichTextboxtemp2.LostFocus, AddressOf ValidateTestScores
                AddHandler RichTextboxtemp.KeyPress, AddressOf ValidateNumbers
                AddHandler RichTextboxtemp2.KeyPress, AddressOf ValidateNumbers

                RichTextboxtemp.Size = New System.Drawing.Size(60, 20)
                RichTextboxtemp2.Size = New System.Drawing.Size(60, 20)
                RichTextboxtemp3.Size = New System.Drawing.Size(200, 20)

                IDLabel.Text = Reader.Item("Student_ID").ToString
                Label.Text = Studentname
                Label.Name = Reader.Item("subject").ToString
                Label.AutoSize = True


                ' Numbering starts from the form-level Counter, which is 0 on first load and after
                ' each pass of GetNewOrTranferedStudents.
                RichTextboxtemp.Name = "ClassTest" & Counter
                RichTextboxtemp2.Name = "EndOfTerm" & Counter
                RichTextboxtemp3.Name = "Remarks" & Counter
                IDLabel.Name = "StudentID" & Counter

                RichTextboxtemp2.Multiline = False
                RichTextboxtemp3.Multiline = False

                ' The controls are added in the same seven-cell order as the other row builders.
                ' Here EndofTermLabel fills the total column and RemarkLabel fills the position
                ' column.
                Me.tlpCA.Controls.Add(Label)
                Label.Text = Studentname
                Me.tlpCA.Controls.Add(RichTextboxtemp)
                ' A null or -1 score is shown as an empty box. SaveFormData stores a blank box as
                ' -1, so a blank cell survives a save-and-reload cycle.
                RichTextboxtemp.Text = If(Reader.Item("totalclassscorepercentage") IsNot DBNull.Value AndAlso Reader.Item("totalclassscorepercentage") <> -1, CDec(Reader.Item("totalclassscorepercentage")).ToString, "")
                Me.tlpCA.Controls.Add(RichTextboxtemp2)
                RichTextboxtemp2.Text = If(Reader.Item("endoftermscorepercentage") IsNot DBNull.Value AndAlso Reader.Item("endoftermscorepercentage") <> -1, CDec(Reader.Item("endoftermscorepercentage")).ToString, "")
                Me.tlpCA.Controls.Add(EndofTermLabel)
                ' The total is shown as a label, so it can only be changed by saving new scores.
                EndofTermLabel.Text = If(Reader.Item("overalltotalpercentage") IsNot DBNull.Value AndAlso Reader.Item("overalltotalpercentage") <> -1, CDec(Reader.Item("overalltotalpercentage")).ToString, "")
                Me.tlpCA.Controls.Add(RemarkLabel)
                ' Shows the rank last written by UpdatePositions.
                RemarkLabel.Text = Reader.Item("Positions").ToString
                Me.tlpCA.Controls.Add(RichTextboxtemp3)
                RichTextboxtemp3.Text = Reader.Item("remark").ToString
                Me.tlpCA.Controls.Add(IDLabel)
                IDLabel.Text = Reader.Item("Student_ID").ToString
                Counter = Counter + 1
            End While

            Me.Cursor = Cursors.Default
            Reader.Close()
            Reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        Finally

        End Try


    End Sub
    ''' <summary>
    ''' Fills the header labels with the current selection, then adds the seven column headings to
    ''' the table panel.
    ''' </summary>
    Private Sub CreateHeader()
        ' lblTerm and lblAcademicYear are more than display values: every query in the form reads
        ' them as filters.
        Me.lblAcademicYear.Text = CurrentAcademicYear
        Me.lblClass.Text = SelectCAOptions.cboClass.Text

        Me.lblInstructor.Text = LoggedInUserName
        Me.lblTerm.Text = CurrentTerm
        Me.lblNoOnRoll.Text = ""
        Me.lblSubject.Text = SelectCAOptions.txtSubject.Text

        Dim lblStudentName As New Label
        Dim lblStudentID As New Label
        Dim lblTest As New Label
        Dim lblEndofTermTest As New Label
        Dim lblRemarks As New Label
        Dim lblTotal As New Label
        Dim lblPosition As New Label
        lblStudentName.Text = "Name"
        ' The 30% and 70% in these headings match the limits checked by ValidateTestScores.
        lblTest.Text = "Class Test" & vbNewLine & " 30%"
        lblEndofTermTest.Text = "End of Term" & vbNewLine & " Exam 70%"
        lblTotal.Text = "Total"
        lblPosition.Text = "Position"
        lblRemarks.Text = "Remarks"
        lblStudentID.Text = "Student ID"
        ' None of the seven headings is a RichTextBox, so SaveFormData's box count ignores them.
        ' They still take indexes 0 to 6 of the Controls collection.
        Me.tlpCA.Controls.Add(lblStudentName)
        Me.tlpCA.Controls.Add(lblTest)
        Me.tlpCA.Controls.Add(lblEndofTermTest)
        Me.tlpCA.Controls.Add(lblTotal)
        Me.tlpCA.Controls.Add(lblPosition)
        Me.tlpCA.Controls.Add(lblRemarks)
        Me.tlpCA.Controls.Add(lblStudentID)
        lblTest.Anchor = AnchorStyles.None
        lblEndofTermTest.Anchor = AnchorStyles.None
        lblRemarks.Anchor = AnchorStyles.None
        lblEndofTermTest.Anchor = AnchorStyles.None
        lblPosition.Anchor = AnchorStyles.None
        lblStudentID.Anchor = AnchorStyles.None
        lblTotal.Anchor = AnchorStyles.None
        lblStudentName.Anchor = AnchorStyles.None
    End Sub

    ''' <summary>
    ''' KeyPress filter for the score boxes. It lets through digits, backspace (8) and a single
    ''' decimal point (46), and blocks every other key.
    ''' </summary>
    Protected Sub ValidateNumbers(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                Dim tb As TextBoxBase = CType(sender, TextBoxBase)
                ' A second point is refused, so the text cannot hold two decimal points.
                If (tb.Text.Contains(".")) Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else

                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Saves the grid, then recomputes every student's position from the saved totals and writes
    ''' the positions back.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Dim blnAns As Boolean

        ' Saving must come first, because ArrangePositions ranks the totals stored in the table,
        ' not the values on screen. A failed save stops here, so no positions are written.
        blnAns = SaveFormData()

        If blnAns = False Then
            Exit Sub
        End If

        ' Sizes PositionArray from the saved record count before ArrangePositions fills it.
        GetStudentCount()
        ArrangePositions()
        UpdatePositions()

    End Sub
    ''' <summary>
    ''' Writes column 4 of each PositionArray row back to the Positions field of the matching
    ''' record. The record is matched on the student, term, year, class and subject values stored in
    ''' the same row.
    ''' </summary>
    Private Sub UpdatePositions()

        Dim strSQL As String
        ' With zero records this is -1, so the loop body never runs.
        Dim TotalArrayCount As Integer = IntCounter - 1
        Try

            For i As Integer = 0 To TotalArrayCount
                If Me.Tag = "ReadOnly" Then
                    ' Class is passed through DBNum here, while the read queries pass it through
                    ' DBCombo.
                    strSQL = "UPDATE CAPastStudents SET Positions =" & DBNum(PositionArray(i, 4)) & " WHERE subject = " & DBText(PositionArray(i, 5)) & " AND Term=" & DBText(PositionArray(i, 1)) & " AND AcademicYear=" & DBText(PositionArray(i, 2)) &
                    " AND Class=" & DBNum(PositionArray(i, 3)) & " AND Student_ID=" & DBText(PositionArray(i, 0))
                    ExecuteSQLReturn(strSQL)

                Else
                    strSQL = "UPDATE continuousassessment SET Positions =" & DBNum(PositionArray(i, 4)) & " WHERE subject = " & DBText(PositionArray(i, 5)) & " AND Term=" & DBText(PositionArray(i, 1)) & " AND AcademicYear=" & DBText(PositionArray(i, 2)) &
                    " AND Class=" & DBNum(PositionArray(i, 3)) & " AND Student_ID=" & DBText(PositionArray(i, 0))
                    ExecuteSQLReturn(strSQL)
                End If

            Next
        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"

            SendEmail(strError)

        End Try

    End Sub
    ''' <summary>
    ''' Sets IntCounter to the grid's row count minus the header row, and resizes PositionArray to
    ''' exactly that many rows.
    ''' </summary>
    Private Sub ArrayCount()
        IntCounter = tlpCA.RowCount - 1
        ReDim Me.PositionArray(0 To IntCounter - 1, 0 To 5)
    End Sub
    ''' <summary>
    ''' Reads the saved records sorted by overall total, highest first, and fills PositionArray with
    ''' each student's keys and rank. Equal totals share a rank and the next rank skips ahead. For
    ''' example, totals 80, 75, 75, 60 get positions 1, 2, 2, 4.
    ''' </summary>
    Private Sub ArrangePositions()

        Dim StudentSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim Term, schYear, Class1, studID As String
        Dim total As Decimal
        ' Holds the total of the previous row; it starts at 0.
        Dim newTotal As Decimal = 0.0
        Dim rowPosition As Integer = 1
        ' This local hides the form field and holds the position shared by the current run of
        ' equal totals.
        Dim Counter As Integer = 1
        Dim Positions As Decimal = 0.0
        Dim counter1 As Integer

        Try
            If Me.Tag = "ReadOnly" Then
                StudentSQL = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"

            Else
                StudentSQL = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" &
                    DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                    " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            Reader = CreateReader(StudentSQL)
            ' The descending sort is what makes rowPosition a rank; without it the positions would
            ' follow the order the rows were read.
            While Reader.Read
                total = Reader.Item("OverAllTotalPercentage")

                Term = Reader.Item("Term").ToString
                schYear = Reader.Item("AcademicYear").ToString
                Class1 = Reader.Item("Class").ToString
                studID = Reader.Item("Student_ID").ToString

                ' A tie with the previous total reuses that run's position. In the example, the
                ' second 75 gets Counter = 2 rather than rowPosition = 3.
                If total = newTotal Then

                    PositionArray(counter1, 0) = studID
                    PositionArray(counter1, 1) = Term
                    PositionArray(counter1, 2) = schYear
                    PositionArray(counter1, 3) = Class1
                    PositionArray(counter1, 4) = Counter
                    PositionArray(counter1, 5) = SelectCAOptions.txtSubjectID.Text
                Else

                    PositionArray(counter1, 0) = studID
                    PositionArray(counter1, 1) = Term
                    PositionArray(counter1, 2) = schYear
                    PositionArray(counter1, 3) = Class1
                    PositionArray(counter1, 4) = rowPosition
                    PositionArray(counter1, 5) = SelectCAOptions.txtSubjectID.Text
                    ' A new total starts a new run, whose position is this row's 1-based place in
                    ' the sort.
                    newTotal = total
                    Counter = rowPosition
                End If
                ' The place advances on every row, ties included, which is why 60 follows the two
                ' 75s as 4.
                rowPosition = rowPosition + 1
                counter1 = counter1 + 1
            End While
            Reader.Close()
            Reader = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"

            SendEmail(strError)

        End Try
    End Sub

    ''' <summary>
    ''' Loads the two percentage values into Percentage1 and Percentage2. Errors go to L0, where
    ''' they are reported and the reader is closed.
    ''' </summary>
    Private Sub GetCAPercentage(ByVal level)

        On Error GoTo L0

        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader

        strSQL = "SELECT percentage1,percentage2 FROM percentage"

        Reader = CreateReader(strSQL)

        ' Each row read overwrites both fields.
        While Reader.Read
            Percentage1 = Reader.Item("percentage1")
            Percentage2 = Reader.Item("percentage2")
        End While
        Reader.Close()
        Reader = Nothing


' The error trap reports through GeneralError and then closes the reader if it is still open,
' ignoring any further errors.
L0:
        'Error trap
        Call GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        On Error Resume Next

        If Not (Reader Is Nothing) Then
            Reader.Close()
            Reader = Nothing
        End If

        Exit Sub

    End Sub
    ''' <summary>
    ''' Saves every row of the grid inside one transaction and returns True on commit. If anything
    ''' fails, it rolls back and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        Dim strSQL As String
        Dim EducationLevel As String = txtEducationLevel.Text
        Dim OverallTotal As Decimal
        Dim Remark As String
        Dim RichtextBoxName1 As String
        Dim RichtextBoxName2 As String
        Dim RichtextBoxName4 As String
        Dim RichtextBoxName5 As String
        Dim GetRichTextBoxName3 As Decimal
        Dim GetRichTextBoxName1 As Decimal
        Dim GetRichTextBoxName2 As Decimal

        Dim GetRichTextBoxName4 As Decimal
        Dim GetRichTextBoxName5 As Decimal
        Dim GetRemark As Decimal
        Dim GetOverallTotal As Decimal
        Dim TotalClassScore As Decimal
        Dim EndOfTermScore As Decimal
        Dim rtbCounter As Integer
        Dim tlpCount As Integer
        Dim tlpCountcolumn As Integer
        Dim tlprowcol As Integer
        Dim getTotalClassScore As Decimal
        Dim getStudid As Integer
        Try

            Me.Cursor = Cursors.WaitCursor
            TransactionBegin()


            ' rtbCounter is the current row's suffix, and tlpCount is the box's place (1 to 3)
            ' within that row.
            rtbCounter = 0
            tlpCount = 1
            ' Walks all controls, headers included. For example, row 0 puts its name at 7, class
            ' test at 8, end of term at 9, total at 10, position at 11, remarks at 12 and ID at
            ' 13.
            For tlprowcol = 0 To Me.tlpCA.Controls.Count - 1
                ' Only the class test, end-of-term and remarks boxes count; labels are skipped,
                ' but they still take up indexes.
                If Me.tlpCA.Controls(tlprowcol).GetType Is GetType(RichTextBox) Then
                    RichtextBoxName1 = "ClassTest" & rtbCounter
                    RichtextBoxName2 = "EndOfTerm" & rtbCounter
                    RichtextBoxName4 = "Remarks" & rtbCounter
                    RichtextBoxName5 = "StudentID" & rtbCounter
                    If Me.tlpCA.Controls(tlprowcol).Name <> RichtextBoxName4 Then
                        ' A blank class test or end-of-term box is stored as -1, which EditCA
                        ' shows as blank again.
                        If Me.tlpCA.Controls(tlprowcol).Text <> String.Empty Then
                            getTotalClassScore = Me.tlpCA.Controls(tlprowcol).Text
                        Else
                            getTotalClassScore = -1
                        End If
                    Else

                        Remark = Me.tlpCA.Controls(tlprowcol).Text
                    End If
                    ' At the class test box, the student ID label sits 5 places ahead (8 + 5 = 13
                    ' in the example).
                    If Me.tlpCA.Controls(tlprowcol).Name = RichtextBoxName1 Then
                        ' A new record is inserted holding only the class test score. Because this
                        ' runs before the same row's remarks box is reached, the UPDATE below
                        ' finds that record.
                        If GetCAScore(Me.tlpCA.Controls(tlprowcol + 5).Text) = False Then
                            strSQL = "INSERT INTO ContinuousAssessment(Totalclassscorepercentage,subject,Term,AcademicYear,Class,student_id)OUTPUT INSERTED.ID VALUES (" & DBNum(getTotalClassScore) & "," & DBText(SelectCAOptions.txtSubjectID.Text) & "," & DBText(Me.lblTerm.Text) & "," & DBText(Me.lblAcademicYear.Text) & "," & DBCombo(SelectCAOptions.cboClass) & "," & DBText(Me.tlpCA.Controls(tlprowcol + 5).Text) & ")"
                            getStudid = ExecuteSQLReturn(strSQL)
                        Else
                            strSQL = "UPDATE continuousassessment SET Totalclassscorepercentage =" & DBNum(getTotalClassScore) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Me.lblTerm.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                            " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(Me.tlpCA.Controls(tlprowcol + 5).Text)
                            ExecuteSQLReturn(strSQL)
                        End If
                        getTotalClassScore = 0

                    End If

                    ' At the remarks box the other cells are found relative to it: class test at
                    ' −4 (12 − 4 = 8), end of term at −3 (9) and ID at +1 (13).
                    If Me.tlpCA.Controls(tlprowcol).Name = RichtextBoxName4 Then
                        Dim TotalExamScore As Decimal
                        Dim OverallScore As Decimal

                        If Me.tlpCA.Controls(tlprowcol - 4).Text <> String.Empty Then 'Class Test
                            TotalClassScore = Me.tlpCA.Controls(tlprowcol - 4).Text
                        Else
                            TotalClassScore = -1
                        End If
                        If Me.tlpCA.Controls(tlprowcol - 3).Text <> String.Empty Then 'End of Term
                            TotalExamScore = Me.tlpCA.Controls(tlprowcol - 3).Text
                        Else
                            TotalExamScore = -1
                        End If
                        Remark = Me.tlpCA.Controls(tlprowcol).Text
                        ' Blank parts are stored as -1 but count as 0 in the sum: 25 with a blank
                        ' exam gives 25, and both blank gives 0.
                        OverallTotal = Math.Max(TotalClassScore, 0) + Math.Max(TotalExamScore, 0)
                        ' The end-of-term score, remark and total are written in one update. A
                        ' blank end-of-term score is saved as -1.
                        strSQL = "UPDATE continuousassessment SET remark = " & DBText(Remark) & ",subject = " & DBText(SelectCAOptions.txtSubjectID.Text) &
                            ",Class = " & DBCombo(SelectCAOptions.cboClass) & ",AcademicYear = " & DBText(Me.lblAcademicYear.Text) & ",Term = " & DBText(Me.lblTerm.Text) &
                            ",endoftermscorepercentage = " & TotalExamScore & ",OverAllTotalPercentage = " & DBNum(OverallTotal) & " WHERE Term = " & DBText(Me.lblTerm.Text) &
                            " AND subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND AcademicYear=" & DBText(Me.lblAcademicYear.Text) &
                            " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(Me.tlpCA.Controls(tlprowcol + 1).Text)
                        ExecuteSQLReturn(strSQL)
                        TotalClassScore = 0.0
                        TotalExamScore = 0.0
                    End If

                    ' The remarks box is the third box of a row, so reaching it moves rtbCounter
                    ' to the next row's suffix. tlpCount resets and the increment below makes it 1
                    ' again.
                    If tlpCount = 3 Then
                        rtbCounter = rtbCounter + 1
                        tlpCount = 0
                        EndOfTermScore = 0.0
                        TotalClassScore = 0.0
                        GetRichTextBoxName2 = 0.0
                        GetRichTextBoxName1 = 0.0
                        GetRichTextBoxName3 = 0.0
                        GetRichTextBoxName4 = 0.0
                        GetOverallTotal = 0.0
                        GetRemark = 0.0
                    End If

                    tlpCount = tlpCount + 1
                End If


            Next
            ' The changes are only committed once every row has been written.
            TransactionCommit()

            Me.Cursor = Cursors.Default
            SaveFormData = True


        Catch ex As Exception


            ' Any failure undoes all rows written in this pass, not just the failing one.
            TransactionRollback()

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"

            SendEmail(strError)


            SaveFormData = False

        End Try

    End Function

    ''' <summary>
    ''' LostFocus check on the class test and end-of-term boxes. A class test above 30 or an
    ''' end-of-term score above 70 is reported, cleared and given focus again.
    ''' </summary>
    Protected Sub ValidateTestScores(ByVal sender As Object, ByVal e As EventArgs)
        Dim rtbclass As RichTextBox
        Dim rtbEndOfTerm As RichTextBox
        rtbclass = CType(sender, RichTextBox)

        ' The box is identified by its name's prefix, which the row builders set as "ClassTest" or
        ' "EndOfTerm" followed by the row number.
        If InStr(rtbclass.Name, "ClassTest") > 0 Then
            If rtbclass.Text <> "" Then
                If InStr(rtbclass.Name, "ClassTest") > 0 Then
                    ' For example, 31 fails and 30 or 29.5 passes. Blank text is skipped before
                    ' converting.
                    If CDbl(rtbclass.Text) > 30 Then
                        MsgBox("Class Score cannot be greater 30. You entered " & rtbclass.Text, , "ElneTec")
                        rtbclass.Text = ""
                        rtbclass.Focus()
                        Exit Sub
                    End If

                End If

            End If

        End If
        ' The end-of-term limit is 70, matching the "Exam 70%" header.
        If InStr(rtbclass.Name, "EndOfTerm") > 0 Then
            If rtbclass.Text <> "" Then
                If InStr(rtbclass.Name, "EndOfTerm") > 0 Then
                    If CDbl(rtbclass.Text) > 70 Then
                        MsgBox("Class Score cannot be greater 70. You entered " & rtbclass.Text, , "ElneTec")
                        rtbclass.Text = ""
                        rtbclass.Focus()
                    End If
                End If


            End If

        End If
    End Sub


    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click

    End Sub
    ''' <summary>
    ''' Rebuilds the grid with the same sequence as Load, leaving the ReadOnly state set at load
    ''' time unchanged.
    ''' </summary>
    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        Me.tlpCA.Controls.Clear()
        CreateHeader()
        If GetCADetailsCount() = True Then
            EditCA()
            GetNewOrTranferedStudents()
        Else
            'INSERT
            GetCADetails()
        End If
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click

    End Sub
End Class
