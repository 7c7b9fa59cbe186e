' Provides a form for entering and viewing continuous-assessment scores for one subject, class,
' term and academic year, laid out as a grid with one row per student. On load or refresh it adds
' two header rows. If records already exist, it shows the saved scores and then appends blank rows
' for students who still have no record; otherwise it adds a blank row for every enrolled student.
' Each row is a name label, thirteen score and remark boxes named with a row-number suffix, and a
' Student_ID label; saving walks the boxes in grid order and finds each student by counting
' controls forward. After a save the records are ranked by overall percentage and each position is
' written back. A Tag of "ReadOnly" switches lookups and position updates to the past-student
' tables and views, and Option Compare Text makes that tag test ignore case.
Option Compare Text

Imports System.Data.SqlClient

Public Class EnterCA
    ''' <summary>
    ''' Used by the Try/Catch handlers to log the message and stack trace; each of those handlers
    ''' also passes the same text to SendEmail.
    ''' </summary>
    Private el As New ErrorLogger
    ''' <summary>
    ''' Weight, in percent, applied to a row's summed class score. GetCAPercentage reads it from the
    ''' percentage table at the start of each save; if that table has no row it keeps its previous
    ''' value, which is 0 before the first read.
    ''' </summary>
    Private Percentage1 As Decimal
    ''' <summary>
    ''' Weight, in percent, applied to the end-of-term score; it is filled the same way as
    ''' Percentage1.
    ''' </summary>
    Private Percentage2 As Decimal
    ''' <summary>
    ''' Name suffix for the rows built by EditCA and GetNewOrTranferedStudents. EditCA leaves it at
    ''' the number of rows it built, so the rows added next continue that numbering.
    ''' GetNewOrTranferedStudents sets it back to 0 after its reader finishes. The loop in
    ''' SaveFormData declares its own Counter, which hides this field inside that loop.
    ''' </summary>
    Private Counter As Integer
    ''' <summary>
    ''' Number of PositionArray entries that UpdatePositions writes. GetStudentCount sets it from a
    ''' database count and ArrayCount sets it from the grid's row count.
    ''' </summary>
    Private IntCounter As Integer
    ''' <summary>
    ''' Each row is one ranked record: column 0 Student_ID, 1 Term, 2 AcademicYear, 3 Class, 4
    ''' position, 5 subject ID. It holds a single cell until ReDim sizes it before ArrangePositions
    ''' fills it.
    ''' </summary>
    Private PositionArray(,) As Object = New Object(0, 0) {}

    ''' <summary>
    ''' Runs when the form opens. tsbRefresh_Click repeats the grid-building steps but skips the
    ''' icon, colour and read-only setup.
    ''' </summary>
    Private Sub EnterCA_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' The grid is emptied because every builder below only appends controls, and the cell each
        ' control lands in depends on how many came before it.
        tlpCA.Controls.Clear()

        ' In read-only mode both the save button and the whole grid are disabled, so no box can
        ' take focus or input; otherwise both are enabled.
        If Me.Tag = "ReadOnly" Then
            tsbSave.Enabled = False
            tlpCA.Enabled = False
        Else
            tlpCA.Enabled = True
            tsbSave.Enabled = True
        End If


        ' CreateHeader must run before the lookups because it fills lblTerm and lblAcademicYear,
        ' which the CA queries use as their term and year filters.
        CreateHeader()
        ' When saved records exist, they are shown first with their scores, and then enrolled
        ' students without a record are appended as blank rows whose names continue from the
        ' loaded ones. With no record at all, every enrolled student gets a blank row.
        If GetCADetailsCount() = True Then
            EditCA()

            GetNewOrTranferedStudents()
        Else
            GetCADetails()
        End If

    End Sub

    ''' <summary>
    ''' Returns True when at least one record exists for the selected subject, term, academic year
    ''' and class. Any failure is logged and returns False, so the caller falls back to building
    ''' blank rows.
    ''' </summary>
    Private Function GetCADetailsCount() As Boolean
        Dim strSQL As String
        Dim dRd1 As SqlDataReader
        Dim bRet As Boolean
        Try
            If Me.Tag = "ReadOnly" Then
                ' Read-only mode looks in CAPastStudents; otherwise it looks in
                ' Continuousassessment, the table SaveFormData writes to.
                strSQL = "SELECT * from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                dRd1 = CreateReader(strSQL)
            Else
                strSQL = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                dRd1 = CreateReader(strSQL)
            End If
            ' HasRows answers without reading any row, and nothing else from the result is used.
            bRet = dRd1.HasRows()
            dRd1.Close()
            dRd1 = Nothing
            Return bRet
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when this student already has a record for the selected subject, term, year and
    ''' class. SaveFormData calls it at each row's first assignment box to choose between INSERT and
    ''' UPDATE. A failed query returns False, which sends that row down the INSERT branch.
    ''' </summary>
    Private Function GetCAScore(ByVal StudentID As String) As Boolean
        Dim strSQL As String
        Dim dRd1 As SqlDataReader
        Dim bRet As Boolean = False
        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                dRd1 = CreateReader(strSQL)
            Else
                strSQL = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                dRd1 = CreateReader(strSQL)
            End If
            bRet = dRd1.HasRows()
            dRd1.Close()
            dRd1 = Nothing
            Return bRet
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one blank, editable row for each student enrolled in the subject and class, ordered
    ''' by last name, from VW_StudentSubject (vwOldStudentSubject when read-only). This filter has
    ''' no term or year. The local rowNumber starts at 0 and becomes each box's name suffix,
    ''' numbering the rows 0, 1, 2 and so on.
    ''' </summary>
    Private Sub GetCADetails()
        Dim strGetStudent_CA As String
        Dim dRdCA As SqlDataReader
        Dim strFullName As String
        Dim rowNumber As Integer
        Try
            If Me.Tag = "ReadOnly" Then
                strGetStudent_CA = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
                dRdCA = CreateReader(strGetStudent_CA)
            Else
                strGetStudent_CA = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
                dRdCA = CreateReader(strGetStudent_CA)
            End If

            ' Each pass creates one row's fifteen controls.
            While dRdCA.Read
                Dim lblClass As New Label
                Dim lblStudent As New Label

                Dim richClassAssig1 As New RichTextBox
                Dim richClassAssig2 As New RichTextBox
                Dim richClassAssig3 As New RichTextBox
                Dim richClassAssig4 As New RichTextBox
                ' ValidateTestScores picks the allowed maximum from the box's Name, so the names
                ' assigned below must keep these prefixes. The remarks box gets neither handler
                ' and accepts any text.
                AddHandler richClassAssig1.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig2.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig3.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig4.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig1.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig2.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig3.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig4.KeyPress, AddressOf ValidateNumbers

                Dim richClassTest1 As New RichTextBox
                Dim richClassTest2 As New RichTextBox
                Dim richClassTest3 As New RichTextBox
                AddHandler richClassTest1.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest2.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest3.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest1.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassTest2.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassTest3.KeyPress, AddressOf ValidateNumbers

                Dim richHomeWork1 As New RichTextBox
                Dim richHomeWork2 As New RichTextBox
                Dim richHomeWork3 As New RichTextBox
                Dim richHomeWork4 As New RichTextBox
                AddHandler richHomeWork1.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork2.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork3.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork4.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork1.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork2.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork3.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork4.KeyPress, AddressOf ValidateNumbers

                Dim richEndOfTerm As New RichTextBox
                AddHandler richEndOfTerm.LostFocus, AddressOf ValidateTestScores
                AddHandler richEndOfTerm.KeyPress, AddressOf ValidateNumbers

                Dim richRemarks As New RichTextBox

                ' Score boxes are 40 wide, the end-of-term box 100 and the remarks box 200; the
                ' other two row builders use the same sizes.
                richClassAssig1.Size = New Size(40, 20)
                richClassAssig2.Size = New Size(40, 20)
                richClassAssig3.Size = New Size(40, 20)
                richClassAssig4.Size = New Size(40, 20)

                richClassTest1.Size = New Size(40, 20)
                richClassTest2.Size = New Size(40, 20)
                richClassTest3.Size = New Size(40, 20)

                richHomeWork1.Size = New Size(40, 20)
                richHomeWork2.Size = New Size(40, 20)
                richHomeWork3.Size = New Size(40, 20)
                richHomeWork4.Size = New Size(40, 20)
                richEndOfTerm.Size = New Size(100, 20)
                richRemarks.Size = New Size(200, 20)

                ' The parts are joined with single spaces, so an empty middle name leaves two
                ' spaces between the first and last names.
                strFullName = dRdCA("firstname").ToString + " " + dRdCA("middlenames").ToString + " " + dRdCA("lastname").ToString

                ' Overwritten on every row, so after the loop it holds the last student's
                ' education level; SaveFormData later passes this text to GetCAPercentage.
                txtEducationLevel.Text = dRdCA("educationlevel").ToString

                lblStudent.Text = dRdCA("Student_ID").ToString
                lblClass.Text = strFullName
                ' The name label's Name is the subject value and is shared by every row.
                ' SaveFormData looks only at RichTextBoxes, so the shared name does not affect its
                ' matching.
                lblClass.Name = dRdCA("subject").ToString
                lblNoOnRoll.Text = SelectCAOptions.txtRoll.Text
                lblClass.AutoSize = True
                ' The box kind is followed by the row number. For example, ClassAssignment1 on row
                ' 3 is named ClassAssignment13. This suffix is how SaveFormData tells which row a
                ' box belongs to.
                richClassAssig1.Name = "ClassAssignment1" & rowNumber
                richClassAssig2.Name = "ClassAssignment2" & rowNumber
                richClassAssig3.Name = "ClassAssignment3" & rowNumber
                richClassAssig4.Name = "ClassAssignment4" & rowNumber

                richClassTest1.Name = "ClassTest1" & rowNumber
                richClassTest2.Name = "ClassTest2" & rowNumber
                richClassTest3.Name = "ClassTest3" & rowNumber

                richHomeWork1.Name = "HomeWork1" & rowNumber
                richHomeWork2.Name = "HomeWork2" & rowNumber
                richHomeWork3.Name = "HomeWork3" & rowNumber
                richHomeWork4.Name = "HomeWork4" & rowNumber

                richEndOfTerm.Name = "EndOfTerm" & rowNumber
                richRemarks.Name = "Remarks" & rowNumber

                richClassAssig1.Multiline = False
                richClassAssig2.Multiline = False
                richClassAssig3.Multiline = False
                richClassAssig4.Multiline = False

                richClassTest1.Multiline = False
                richClassTest2.Multiline = False
                richClassTest3.Multiline = False

                richHomeWork1.Multiline = False
                richHomeWork2.Multiline = False
                richHomeWork3.Multiline = False
                richHomeWork4.Multiline = False

                richEndOfTerm.Multiline = False
                richRemarks.Multiline = False

                ' The add order fixes each row's cells: name label, four assignment boxes, three
                ' test boxes, four homework boxes, end-of-term, remarks, then the Student_ID
                ' label. SaveFormData finds the ID label by counting forward from each box, so all
                ' three row builders must keep this order.
                tlpCA.Controls.Add(lblClass)
                tlpCA.Controls.Add(richClassAssig1)
                tlpCA.Controls.Add(richClassAssig2)
                tlpCA.Controls.Add(richClassAssig3)
                tlpCA.Controls.Add(richClassAssig4)

                tlpCA.Controls.Add(richClassTest1)
                tlpCA.Controls.Add(richClassTest2)
                tlpCA.Controls.Add(richClassTest3)

                tlpCA.Controls.Add(richHomeWork1)
                tlpCA.Controls.Add(richHomeWork2)
                tlpCA.Controls.Add(richHomeWork3)
                tlpCA.Controls.Add(richHomeWork4)

                tlpCA.Controls.Add(richEndOfTerm)
                tlpCA.Controls.Add(richRemarks)

                tlpCA.Controls.Add(lblStudent)

                rowNumber += 1
            End While
            Me.Cursor = Cursors.Default

            dRdCA.Close()
            dRdCA = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

    ''' <summary>
    ''' Adds students taking the subject in this class who have no record in the CA view. The
    ''' subquery filters on subject, term, year and class. There is no ORDER BY, so these rows
    ''' follow the view's order after the loaded ones.
    ''' </summary>
    Private Sub GetNewOrTranferedStudents()

        Dim strGetStudent_CA As String
        Dim dRdCA As SqlDataReader = Nothing
        Dim strFullName As String
        ' Each subquery lists the students who already have a record in the current or the
        ' past-student CA view, and the outer query excludes them. The read-only test below
        ' decides which subquery is used.
        Dim studIDSQL As String = "SELECT Student_ID from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
        Dim studIDSQL1 As String = "SELECT Student_ID from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)

        Try
            If Me.Tag = "ReadOnly" Then
                ' Without an ORDER BY these rows are not sorted by last name.
                strGetStudent_CA = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & studIDSQL1 & ")"
                dRdCA = CreateReader(strGetStudent_CA)
            Else
                strGetStudent_CA = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & studIDSQL & ")"
                dRdCA = CreateReader(strGetStudent_CA)
            End If

            ' Rows are built as in GetCADetails but named with the Counter field, so they follow
            ' on from the rows EditCA added. For example, after five loaded rows the first new
            ' student's boxes end in 5.
            While dRdCA.Read
                Dim lblClass As New Label
                Dim lblStudent As New Label

                Dim richClassAssig1 As New RichTextBox
                Dim richClassAssig2 As New RichTextBox
                Dim richClassAssig3 As New RichTextBox
                Dim richClassAssig4 As New RichTextBox
                AddHandler richClassAssig1.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig2.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig3.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig4.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig1.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig2.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig3.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig4.KeyPress, AddressOf ValidateNumbers

                Dim richClassTest1 As New RichTextBox
                Dim richClassTest2 As New RichTextBox
                Dim richClassTest3 As New RichTextBox
                AddHandler richClassTest1.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest2.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest3.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest1.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassTest2.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassTest3.KeyPress, AddressOf ValidateNumbers

                Dim richHomeWork1 As New RichTextBox
                Dim richHomeWork2 As New RichTextBox
                Dim richHomeWork3 As New RichTextBox
                Dim richHomeWork4 As New RichTextBox
                AddHandler richHomeWork1.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork2.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork3.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork4.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork1.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork2.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork3.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork4.KeyPress, AddressOf ValidateNumbers

                Dim richEndOfTerm As New RichTextBox
                AddHandler richEndOfTerm.LostFocus, AddressOf ValidateTestScores
                AddHandler richEndOfTerm.KeyPress, AddressOf ValidateNumbers


                Dim richRemarks As New RichTextBox

                ' Runs for every added row. In read-only mode it disables saving and the grid;
                ' otherwise it only re-enables the grid.
                If Me.Tag = "ReadOnly" Then
                    tsbSave.Enabled = False
                    tlpCA.Enabled = False
                Else
                    tlpCA.Enabled = True
                End If

                richClassAssig1.Size = New Size(40, 20)
                richClassAssig2.Size = New Size(40, 20)
                richClassAssig3.Size = New Size(40, 20)
                richClassAssig4.Size = New Size(40, 20)

                richClassTest1.Size = New Size(40, 20)
                richClassTest2.Size = New Size(40, 20)
                richClassTest3.Size = New Size(40, 20)

                richHomeWork1.Size = New Size(40, 20)
                richHomeWork2.Size = New Size(40, 20)
                richHomeWork3.Size = New Size(40, 20)
                richHomeWork4.Size = New Size(40, 20)
                richEndOfTerm.Size = New Size(100, 20)
                richRemarks.Size = New Size(200, 20)

                strFullName = dRdCA("firstname").ToString + " " + dRdCA("middlenames").ToString + " " + dRdCA("lastname").ToString
                txtEducationLevel.Text = dRdCA("educationlevel").ToString
                lblStudent.Text = dRdCA("Student_ID").ToString
                lblClass.Text = strFullName
                lblClass.Name = dRdCA("subject").ToString
                ' Filled here from the roll box; CreateHeader clears it, and EditCA does not set
                ' it.
                lblNoOnRoll.Text = SelectCAOptions.txtRoll.Text
                lblClass.AutoSize = True
                richClassAssig1.Name = "ClassAssignment1" & Counter
                richClassAssig2.Name = "ClassAssignment2" & Counter
                richClassAssig3.Name = "ClassAssignment3" & Counter
                richClassAssig4.Name = "ClassAssignment4" & Counter

                richClassTest1.Name = "ClassTest1" & Counter
                richClassTest2.Name = "ClassTest2" & Counter
                richClassTest3.Name = "ClassTest3" & Counter

                richHomeWork1.Name = "HomeWork1" & Counter
                richHomeWork2.Name = "HomeWork2" & Counter
                richHomeWork3.Name = "HomeWork3" & Counter
                richHomeWork4.Name = "HomeWork4" & Counter

                richEndOfTerm.Name = "EndOfTerm" & Counter
                richRemarks.Name = "Remarks" & Counter

                richClassAssig1.Multiline = False
                richClassAssig2.Multiline = False
                richClassAssig3.Multiline = False
                richClassAssig4.Multiline = False

                richClassTest1.Multiline = False
                richClassTest2.Multiline = False
                richClassTest3.Multiline = False

                richHomeWork1.Multiline = False
                richHomeWork2.Multiline = False
                richHomeWork3.Multiline = False
                richHomeWork4.Multiline = False

                richEndOfTerm.Multiline = False
                richRemarks.Multiline = False

                tlpCA.Controls.Add(lblClass)

                tlpCA.Controls.Add(richClassAssig1)
                tlpCA.Controls.Add(richClassAssig2)
                tlpCA.Controls.Add(richClassAssig3)
                tlpCA.Controls.Add(richClassAssig4)

                tlpCA.Controls.Add(richClassTest1)
                tlpCA.Controls.Add(richClassTest2)
                tlpCA.Controls.Add(richClassTest3)

                tlpCA.Controls.Add(richHomeWork1)
                tlpCA.Controls.Add(richHomeWork2)
                tlpCA.Controls.Add(richHomeWork3)
                tlpCA.Controls.Add(richHomeWork4)

                tlpCA.Controls.Add(richEndOfTerm)
                tlpCA.Controls.Add(richRemarks)

                tlpCA.Controls.Add(lblStudent)

                Counter = Counter + 1
            End While
            Me.Cursor = Cursors.Default

            dRdCA.Close()
            dRdCA = Nothing
            ' Resetting after a completed read makes the next load number its rows from 0 again.
            Counter = 0
        Catch ex As Exception
            ' The reader is also closed here, because an exception inside the loop skips the Close
            ' call above.
            If dRdCA IsNot Nothing Then dRdCA.Close()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds rows for students who already have a record for this subject, term, year and class,
    ''' from vwStudentCA (vwPastStudentCA when read-only), ordered by last name, and fills each box
    ''' with the stored value. Names use the Counter field, which this method leaves at its row
    ''' count so GetNewOrTranferedStudents can continue from there.
    ''' </summary>
    Private Sub EditCA()
        Dim strGetStudent_CA As String
        Dim dRdCA As SqlDataReader = Nothing
        Dim strFullName As String
        Try
            If Me.Tag = "ReadOnly" Then
                strGetStudent_CA = "SELECT * from vwPastStudentCA where subject=" & DBNum(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
                dRdCA = CreateReader(strGetStudent_CA)
            Else
                strGetStudent_CA = "SELECT * from vwStudentCA where subject=" & DBNum(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
                dRdCA = CreateReader(strGetStudent_CA)
            End If


            While dRdCA.Read
                Dim lblClass As New Label
                Dim lblStudent As New Label

                Dim richClassAssig1 As New RichTextBox
                Dim richClassAssig2 As New RichTextBox
                Dim richClassAssig3 As New RichTextBox
                Dim richClassAssig4 As New RichTextBox
                AddHandler richClassAssig1.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig2.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig3.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig4.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassAssig1.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig2.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig3.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassAssig4.KeyPress, AddressOf ValidateNumbers

                Dim richClassTest1 As New RichTextBox
                Dim richClassTest2 As New RichTextBox
                Dim richClassTest3 As New RichTextBox
                AddHandler richClassTest1.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest2.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest3.LostFocus, AddressOf ValidateTestScores
                AddHandler richClassTest1.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassTest2.KeyPress, AddressOf ValidateNumbers
                AddHandler richClassTest3.KeyPress, AddressOf ValidateNumbers

                Dim richHomeWork1 As New RichTextBox
                Dim richHomeWork2 As New RichTextBox
                Dim richHomeWork3 As New RichTextBox
                Dim richHomeWork4 As New RichTextBox
                AddHandler richHomeWork1.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork2.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork3.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork4.LostFocus, AddressOf ValidateTestScores
                AddHandler richHomeWork1.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork2.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork3.KeyPress, AddressOf ValidateNumbers
                AddHandler richHomeWork4.KeyPress, AddressOf ValidateNumbers

                Dim richEndOfTerm As New RichTextBox
                AddHandler richEndOfTerm.LostFocus, AddressOf ValidateTestScores
                AddHandler richEndOfTerm.KeyPress, AddressOf ValidateNumbers

                Dim richRemarks As New RichTextBox

                ' In read-only mode every box is also made ReadOnly and saving is disabled, so
                ' stored scores can be seen but not changed.
                If Me.Tag = "ReadOnly" Then
                    tsbSave.Enabled = False
                    richClassAssig1.ReadOnly = True
                    richClassAssig2.ReadOnly = True
                    richClassAssig3.ReadOnly = True
                    richClassAssig4.ReadOnly = True

                    richClassTest1.ReadOnly = True
                    richClassTest2.ReadOnly = True
                    richClassTest3.ReadOnly = True

                    richHomeWork1.ReadOnly = True
                    richHomeWork2.ReadOnly = True
                    richHomeWork3.ReadOnly = True
                    richHomeWork4.ReadOnly = True
                    richEndOfTerm.ReadOnly = True

                    richEndOfTerm.ReadOnly = True
                    richRemarks.ReadOnly = True
                End If

                richClassAssig1.Size = New Size(40, 20)
                richClassAssig2.Size = New Size(40, 20)
                richClassAssig3.Size = New Size(40, 20)
                richClassAssig4.Size = New Size(40, 20)

                richClassTest1.Size = New Size(40, 20)
                richClassTest2.Size = New Size(40, 20)
                richClassTest3.Size = New Size(40, 20)

                richHomeWork1.Size = New Size(40, 20)
                richHomeWork2.Size = New Size(40, 20)
                richHomeWork3.Size = New Size(40, 20)
                richHomeWork4.Size = New Size(40, 20)
                richEndOfTerm.Size = New Size(100, 20)
                richRemarks.Size = New Size(200, 20)

                strFullName = dRdCA("firstname").ToString + " " + dRdCA("middlenames").ToString + " " + dRdCA("lastname").ToString

                lblStudent.Text = dRdCA("Student_ID").ToString
                lblClass.Text = strFullName
                lblClass.Name = dRdCA("subject").ToString
                lblClass.AutoSize = True
                richClassAssig1.Name = "ClassAssignment1" & Counter
                richClassAssig2.Name = "ClassAssignment2" & Counter
                richClassAssig3.Name = "ClassAssignment3" & Counter
                richClassAssig4.Name = "ClassAssignment4" & Counter

                richClassTest1.Name = "ClassTest1" & Counter
                richClassTest2.Name = "ClassTest2" & Counter
                richClassTest3.Name = "ClassTest3" & Counter

                richHomeWork1.Name = "HomeWork1" & Counter
                richHomeWork2.Name = "HomeWork2" & Counter
                richHomeWork3.Name = "HomeWork3" & Counter
                richHomeWork4.Name = "HomeWork4" & Counter

                richEndOfTerm.Name = "EndOfTerm" & Counter
                richRemarks.Name = "Remarks" & Counter

                richClassAssig1.Multiline = False
                richClassAssig2.Multiline = False
                richClassAssig3.Multiline = False
                richClassAssig4.Multiline = False

                richClassTest1.Multiline = False
                richClassTest2.Multiline = False
                richClassTest3.Multiline = False

                richHomeWork1.Multiline = False
                richHomeWork2.Multiline = False
                richHomeWork3.Multiline = False
                richHomeWork4.Multiline = False

                richEndOfTerm.Multiline = False
                richRemarks.Multiline = False

                tlpCA.Controls.Add(lblClass)
                tlpCA.Controls.Add(richClassAssig1)
                ' A score is shown only when the column is neither NULL nor -1; both of those give
                ' an empty box. AndAlso stops the -1 comparison from being made against DBNull.
                ' For example, a stored -1 and a NULL both display as blank.
                richClassAssig1.Text = If(dRdCA("cae1") IsNot DBNull.Value AndAlso dRdCA("cae1") <> -1, CDec(dRdCA("cae1")).ToString, "")
                tlpCA.Controls.Add(richClassAssig2)
                richClassAssig2.Text = If(dRdCA("cae2") IsNot DBNull.Value AndAlso dRdCA("cae2") <> -1, CDec(dRdCA("cae2")).ToString, "")
                tlpCA.Controls.Add(richClassAssig3)
                richClassAssig3.Text = If(dRdCA("cae3") IsNot DBNull.Value AndAlso dRdCA("cae3") <> -1, CDec(dRdCA("cae3")).ToString, "")
                tlpCA.Controls.Add(richClassAssig4)
                richClassAssig4.Text = If(dRdCA("cae4") IsNot DBNull.Value AndAlso dRdCA("cae4") <> -1, CDec(dRdCA("cae4")).ToString, "")

                tlpCA.Controls.Add(richClassTest1)
                richClassTest1.Text = If(dRdCA("classtest1") IsNot DBNull.Value AndAlso dRdCA("classtest1") <> -1, CDec(dRdCA("classtest1")).ToString, "")
                tlpCA.Controls.Add(richClassTest2)
                richClassTest2.Text = If(dRdCA("classtest2") IsNot DBNull.Value AndAlso dRdCA("classtest2") <> -1, CDec(dRdCA("classtest2")).ToString, "")
                tlpCA.Controls.Add(richClassTest3)
                richClassTest3.Text = If(dRdCA("classtest3") IsNot DBNull.Value AndAlso dRdCA("classtest3") <> -1, CDec(dRdCA("classtest3")).ToString, "")

                tlpCA.Controls.Add(richHomeWork1)
                richHomeWork1.Text = If(dRdCA("project_homework1") IsNot DBNull.Value AndAlso dRdCA("project_homework1") <> -1, CDec(dRdCA("project_homework1")).ToString, "")
                tlpCA.Controls.Add(richHomeWork2)
                richHomeWork2.Text = If(dRdCA("project_homework2") IsNot DBNull.Value AndAlso dRdCA("project_homework2") <> -1, CDec(dRdCA("project_homework2")).ToString, "")
                tlpCA.Controls.Add(richHomeWork3)
                richHomeWork3.Text = If(dRdCA("project_homework3") IsNot DBNull.Value AndAlso dRdCA("project_homework3") <> -1, CDec(dRdCA("project_homework3")).ToString, "")
                tlpCA.Controls.Add(richHomeWork4)
                richHomeWork4.Text = If(dRdCA("project_homework4") IsNot DBNull.Value AndAlso dRdCA("project_homework4") <> -1, CDec(dRdCA("project_homework4")).ToString, "")

                tlpCA.Controls.Add(richEndOfTerm)
                richEndOfTerm.Text = If(dRdCA("endoftermscore") IsNot DBNull.Value AndAlso dRdCA("endoftermscore") <> -1, CDec(dRdCA("endoftermscore")).ToString, "")

                tlpCA.Controls.Add(richRemarks)
                ' A NULL remark becomes an empty string through ToString.
                richRemarks.Text = dRdCA("remark").ToString

                ' The ID label goes last, right after the remarks box, keeping the fifteen-control
                ' row that SaveFormData counts on.
                tlpCA.Controls.Add(lblStudent)

                Counter = Counter + 1
            End While
            Me.Cursor = Cursors.Default

            dRdCA.Close()
            dRdCA = Nothing
        Catch ex As Exception
            If dRdCA IsNot Nothing Then dRdCA.Close()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the summary labels from the option form and the session values, then adds two header
    ''' rows of fifteen cells each, the same width as a student row. The first row's group titles
    ''' span 4, 3 and 4 columns to sit over the assignment, test and homework boxes. The second row
    ''' lists each box's maximum: 10s, 20 for the third test and 100 for the exam. These match the
    ''' limits ValidateTestScores enforces.
    ''' </summary>
    Private Sub CreateHeader()
        lblAcademicYear.Text = CurrentAcademicYear
        lblClass.Text = SelectCAOptions.cboClass.Text
        lblInstructor.Text = LoggedInUserName
        lblTerm.Text = CurrentTerm
        ' Cleared here; only the two builders that add blank rows fill it again from the roll box.
        lblNoOnRoll.Text = ""
        lblSubject.Text = SelectCAOptions.txtSubject.Text

        Dim lblName As New Label
        Dim lblIDNo As New Label
        Dim lblClassAssignent As New Label
        Dim lblClassTest As New Label
        Dim lblProject As New Label
        Dim lblEndOfTerm As New Label
        Dim lblRemarks As New Label

        Dim lblname1 As New Label
        Dim lblIDNo1 As New Label
        Dim lblClassAssignment1 As New Label
        Dim lblClassAssignment2 As New Label
        Dim lblClassAssignment3 As New Label
        Dim lblClassAssignment4 As New Label
        Dim lblClassTest1 As New Label
        Dim lblClassTest2 As New Label
        Dim lblClassTest3 As New Label
        Dim lblProject1 As New Label
        Dim lblProject2 As New Label
        Dim lblProject3 As New Label
        Dim lblProject4 As New Label
        Dim lblEndOfTerm1 As New Label
        Dim lblRemarks1 As New Label

        lblName.Text = "Name"
        lblIDNo.Text = "ID"
        lblClassAssignent.Text = "Class Assigment"
        lblClassTest.Text = "Class Test"
        lblProject.Text = "Project/Home Work"
        lblEndOfTerm.Text = "End of Term Exam"
        lblRemarks.Text = "Remarks"

        lblname1.Text = ""
        lblClassAssignment1.Text = "10"
        lblClassAssignment2.Text = "10"
        lblClassAssignment3.Text = "10"
        lblClassAssignment4.Text = "10"
        lblClassTest1.Text = "10"
        lblClassTest2.Text = "10"
        lblClassTest3.Text = "20"
        lblProject1.Text = "10"
        lblProject2.Text = "10"
        lblProject3.Text = "10"
        lblProject4.Text = "10"
        lblEndOfTerm1.Text = "100"
        lblRemarks1.Text = ""

        lblIDNo.Visible = True

        tlpCA.Controls.Add(lblName)
        ' The spans of 4, 3 and 4 place each group title over its boxes. Without them each title
        ' would take one cell, and the second header row and the student rows would fall out of
        ' line with the titles.
        tlpCA.SetColumnSpan(lblClassAssignent, 4)
        tlpCA.Controls.Add(lblClassAssignent)
        tlpCA.SetColumnSpan(lblClassTest, 3)
        tlpCA.Controls.Add(lblClassTest)
        tlpCA.SetColumnSpan(lblProject, 4)
        tlpCA.Controls.Add(lblProject)

        tlpCA.Controls.Add(lblEndOfTerm)
        tlpCA.Controls.Add(lblRemarks)

        tlpCA.Controls.Add(lblIDNo)
        tlpCA.Controls.Add(lblname1)

        tlpCA.Controls.Add(lblClassAssignment1)
        tlpCA.Controls.Add(lblClassAssignment2)
        tlpCA.Controls.Add(lblClassAssignment3)
        tlpCA.Controls.Add(lblClassAssignment4)
        tlpCA.Controls.Add(lblClassTest1)
        tlpCA.Controls.Add(lblClassTest2)
        tlpCA.Controls.Add(lblClassTest3)
        tlpCA.Controls.Add(lblProject1)
        tlpCA.Controls.Add(lblProject2)
        tlpCA.Controls.Add(lblProject3)
        tlpCA.Controls.Add(lblProject4)
        tlpCA.Controls.Add(lblEndOfTerm1)
        tlpCA.Controls.Add(lblRemarks1)

        tlpCA.Controls.Add(lblIDNo1)

        ' With Anchor set to None, these labels sit centred in their cells.
        lblClassAssignent.Anchor = AnchorStyles.None
        lblClassTest.Anchor = AnchorStyles.None
        lblProject.Anchor = AnchorStyles.None
        lblEndOfTerm.Anchor = AnchorStyles.None
        lblRemarks.Anchor = AnchorStyles.None
        lblEndOfTerm1.Anchor = AnchorStyles.None
    End Sub

    ''' <summary>
    ''' Saves every row, then recounts the saved records, ranks them and writes the positions back,
    ''' in that order. Ranking reads the overall percentages the save has just written, and
    ''' GetStudentCount must size PositionArray before ArrangePositions fills it. The confirmation
    ''' appears only when SaveFormData returns True; the other three steps are not checked.
    ''' </summary>
    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        If SaveFormData() = True Then
            GetStudentCount()
            ArrangePositions()
            UpdatePositions()

            MsgBox("Score saved", vbOKOnly, "ElneTec")
        End If

    End Sub

    ''' <summary>
    ''' Writes the position in column 4 of each PositionArray entry back to its record, one UPDATE
    ''' per entry, for entries 0 through IntCounter - 1. When IntCounter is 0 the upper bound is -1
    ''' and no update runs.
    ''' </summary>
    Private Sub UpdatePositions()
        Dim strSQL As String
        Dim lastIndex As Integer = IntCounter - 1
        Try

            ' Each entry updates the one record that matches the Student_ID, term, year, class and
            ' subject stored in it; records not in the array keep their old position.
            For i = 0 To lastIndex
                If Me.Tag = "ReadOnly" Then
                    strSQL = "UPDATE CAPastStudents SET Positions =" & DBNum(PositionArray(i, 4)) & " WHERE subject = " & DBText(PositionArray(i, 5)) & " AND Term=" & DBText(PositionArray(i, 1)) & " AND AcademicYear=" & DBText(PositionArray(i, 2)) & " AND Class=" & DBNum(PositionArray(i, 3)) & " AND Student_ID=" & DBText(PositionArray(i, 0))
                    ExecuteSQLReturn(strSQL)
                Else
                    strSQL = "UPDATE continuousassessment SET Positions =" & DBNum(PositionArray(i, 4)) & " WHERE subject = " & DBText(PositionArray(i, 5)) & " AND Term=" & DBText(PositionArray(i, 1)) & " AND AcademicYear=" & DBText(PositionArray(i, 2)) & " AND Class=" & DBNum(PositionArray(i, 3)) & " AND Student_ID=" & DBText(PositionArray(i, 0))
                    ExecuteSQLReturn(strSQL)
                End If

            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes PositionArray from the grid instead of the database. IntCounter becomes the grid's row
    ''' count minus one, and the array gets that many rows; for example, 6 grid rows give IntCounter
    ''' 5 and array rows 0 to 4. ArrangePositions writes one array row per record it reads, so this
    ''' size must cover the number of records.
    ''' </summary>
    Private Sub ArrayCount()
        IntCounter = Me.tlpCA.RowCount - 1
        ReDim PositionArray(IntCounter - 1, 5)
    End Sub

    ''' <summary>
    ''' Counts the records for the selected subject, term, year and class, stores the count in
    ''' IntCounter and resizes PositionArray. The Boolean result is not read by tsbSave_Click.
    ''' </summary>
    Private Function GetStudentCount() As Boolean
        Dim StrSql As String
        Dim DRD As SqlDataReader
        Try

            If Me.Tag = "ReadOnly" Then
                StrSql = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                DRD = CreateReader(StrSql)
            Else
                StrSql = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
                DRD = CreateReader(StrSql)
            End If


            Do While DRD.Read = True
                ' COUNT(*) yields a single row, and its text is converted to the Integer field by
                ' implicit conversion.
                IntCounter = DRD("counter").ToString
            Loop
            DRD.Close()
            DRD = Nothing

            ' ReDim without Preserve drops the earlier entries. A count of 3 gives rows 0 to 3, of
            ' which UpdatePositions uses 0 to 2.
            ReDim PositionArray(IntCounter, 5)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the saved records ordered by OverAllTotalPercentage, highest first, and fills one
    ''' PositionArray row per record. Equal percentages share a position, and the next different
    ''' value takes its own row number. For example, percentages 80, 75, 75 and 60 give positions 1,
    ''' 2, 2 and 4.
    ''' </summary>
    Private Sub ArrangePositions()

        Dim Student_ID, StrSQL1, term, academicyear, class1 As String
        Dim drd As SqlDataReader
        ' temp1 is the running row number starting at 1, temp2 is the position given to the
        ' current group of equal percentages, temp3 is the current percentage and temp4 the
        ' previous one.
        Dim temp1 As Integer = 1
        Dim temp2 As Integer = 1
        Dim temp3 As Decimal = 0.0
        Dim temp4 As Decimal = 0.0
        Dim Index As Integer
        Try
            If Me.Tag = "ReadOnly" Then
                StrSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
                drd = CreateReader(StrSQL1)
            Else
                StrSQL1 = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage FROM Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
                drd = CreateReader(StrSQL1)
            End If

            Do While drd.Read = True
                temp3 = CType(drd("OverAllTotalPercentage"), Decimal)
                term = drd("Term").ToString
                academicyear = drd("AcademicYear").ToString
                class1 = drd("Class").ToString
                Student_ID = drd("Student_ID").ToString

                ' A percentage equal to the previous one reuses the group's position. Because
                ' temp4 starts at 0 and temp2 at 1, a first record at 0% still lands here and gets
                ' position 1.
                If temp3 = temp4 Then
                    PositionArray(Index, 0) = Student_ID
                    PositionArray(Index, 1) = term
                    PositionArray(Index, 2) = academicyear
                    PositionArray(Index, 3) = class1
                    PositionArray(Index, 4) = temp2
                    PositionArray(Index, 5) = SelectCAOptions.txtSubjectID.Text
                Else
                    ' A new value starts a group: it takes its row number as its position, and
                    ' that number becomes temp2 for any ties that follow. In the 80, 75, 75, 60
                    ' example, the first 75 gets 2 and the second 75 reuses it.
                    PositionArray(Index, 0) = Student_ID
                    PositionArray(Index, 1) = term
                    PositionArray(Index, 2) = academicyear
                    PositionArray(Index, 3) = class1
                    PositionArray(Index, 4) = temp1
                    PositionArray(Index, 5) = SelectCAOptions.txtSubjectID.Text
                    temp4 = temp3
                    temp2 = temp1
                End If
                ' The row number also advances on tied rows, which is why the value after a tie
                ' skips positions (60 gets 4, not 3).
                temp1 = temp1 + 1
                Index = Index + 1
            Loop
            drd.Close()
            drd = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the two weights from the percentage table into Percentage1 and Percentage2. The level
    ''' argument takes no part in the query, and if the table has several rows the last one read
    ''' wins. Errors jump to L0, which reports them through GeneralError and closes the reader if it
    ''' was opened.
    ''' </summary>
    Private Sub GetCAPercentage(ByVal level As Object)
        On Error GoTo L0
        Dim StrSQL As String
        Dim DRD As SqlDataReader

        StrSQL = "SELECT percentage1,percentage2 FROM percentage"
        DRD = CreateReader(StrSQL)

        Do While DRD.Read = True
            Percentage1 = DRD("percentage1")
            Percentage2 = DRD("percentage2")

        Loop
        DRD.Close()
        DRD = Nothing
        Exit Sub
L0:
        GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        ' Inside the handler, Resume Next stops a failure while closing the reader from raising a
        ' further error.
        On Error Resume Next
        If DRD IsNot Nothing Then
            DRD.Close()
            DRD = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Walks the grid's RichTextBoxes in order and writes each score to its own column; at a row's
    ''' remarks box it writes that row's subtotals, weighted percentages and remark. The row comes
    ''' from the name suffix rowNumber, and the student from the Student_ID label a fixed number of
    ''' controls further on. Returns True when the walk completes. On an exception it logs and mails
    ''' the error and returns False, and rows already written stay written.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        Dim level As String = txtEducationLevel.Text
        ' The weights are read once before the loop, so every row is scored with the same
        ' Percentage1 and Percentage2.
        GetCAPercentage(level)
        Dim TotalClassPart As Decimal
        Dim totalclass, subtotal_proj_HW, subtotal_cae, subtotal_CT, EndOfTermPercentage As Decimal
        Dim EndOfTermScore As Decimal = 0.0
        Dim Montlytotalpercentage As Decimal
        Dim OverAllTotalPercentage As Decimal
        Dim insertedID As Integer
        Dim Remark As String
        Dim RemarkText As String
        Dim cae1, cae2, cae3, cae4, ct1, ct2, ct3, project_home_work_1, project_home_work_2, project_home_work_3, project_home_work_4, end_of_term_exam, remarks As String
        Try
            Me.Cursor = Cursors.WaitCursor

            ' rowNumber starts at 0 and i at 1 on every save, independent of the builders'
            ' counters.
            Dim rowNumber As Integer = 0
            Dim i As Integer = 1
            ' This Counter is a loop-local index into tlpCA.Controls. Labels fail the type test,
            ' so only the thirteen boxes of each row advance i.
            For Counter As Integer = 0 To tlpCA.Controls.Count - 1
                If tlpCA.Controls(Counter).GetType Is GetType(RichTextBox) Then
                    ' rowNumber must equal the suffix given to the boxes when the row was built. Rows
                    ' are matched 0, 1, 2 and so on in grid order, so the loaders must number rows
                    ' consecutively from 0 with no gaps or repeats.
                    cae1 = "ClassAssignment1" & rowNumber
                    cae2 = "ClassAssignment2" & rowNumber
                    cae3 = "ClassAssignment3" & rowNumber
                    cae4 = "ClassAssignment4" & rowNumber

                    ct1 = "ClassTest1" & rowNumber
                    ct2 = "ClassTest2" & rowNumber
                    ct3 = "ClassTest3" & rowNumber

                    project_home_work_1 = "HomeWork1" & rowNumber
                    project_home_work_2 = "HomeWork2" & rowNumber
                    project_home_work_3 = "HomeWork3" & rowNumber
                    project_home_work_4 = "HomeWork4" & rowNumber

                    end_of_term_exam = "EndOfTerm" & rowNumber
                    remarks = "Remarks" & rowNumber

                    ' Score boxes put their text in Remark, which carries the score used below.
                    ' The remarks box puts its text in RemarkText, which is written with the row
                    ' totals.
                    If tlpCA.Controls(Counter).Name <> remarks Then Remark = tlpCA.Controls(Counter).Text Else RemarkText = tlpCA.Controls(Counter).Text

                    ' Only the first assignment box chooses between INSERT and UPDATE; the other
                    ' twelve boxes of the row always UPDATE the record that exists or was inserted
                    ' here. Counter + 13 is the row's Student_ID label, since the remarks box sits
                    ' at offset 12 and the ID label right after it.
                    If tlpCA.Controls(Counter).Name = cae1 Then
                        If GetCAScore(tlpCA.Controls(Counter + 13).Text) = False Then
                            ' OUTPUT INSERTED.ID returns the new record's ID through
                            ' ExecuteSQLReturn, and the value is kept in insertedID.
                            strSQL = "INSERT INTO ContinuousAssessment(cae1,subject,Term,AcademicYear,Class,student_id)OUTPUT INSERTED.ID VALUES (" & DBText(Remark) & "," & DBText(SelectCAOptions.txtSubjectID.Text) & "," & DBText(lblTerm.Text) & "," & DBText(lblAcademicYear.Text) & "," & DBCombo(SelectCAOptions.cboClass) & "," & DBText(tlpCA.Controls(Counter + 13).Text) & ")"
                            insertedID = ExecuteSQLReturn(strSQL)
                        Else
                            strSQL = "UPDATE continuousassessment SET cae1 =" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 13).Text)
                            ExecuteSQLReturn(strSQL)
                        End If
                        ' Val turns an empty box into 0, so a blank score adds nothing. For
                        ' example, 8, blank, 7 and 10 give subtotal_cae = 25.
                        subtotal_cae = subtotal_cae + Val(Remark)
                    End If
                    ' Each later box finds the ID label one position closer: 12 after the second
                    ' assignment box, down to 2 after the end-of-term box.
                    If tlpCA.Controls(Counter).Name = cae2 Then
                        strSQL = "UPDATE continuousassessment SET cae2 =" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 12).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_cae = subtotal_cae + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = cae3 Then
                        strSQL = "UPDATE continuousassessment SET cae3=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 11).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_cae = subtotal_cae + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = cae4 Then
                        strSQL = "UPDATE continuousassessment SET cae4=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 10).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_cae = subtotal_cae + Val(Remark)
                    End If
                    ' Class tests add into subtotal_CT; with entry limits of 10, 10 and 20, this
                    ' subtotal is at most 40.
                    If tlpCA.Controls(Counter).Name = ct1 Then
                        strSQL = "UPDATE continuousassessment SET classtest1=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 9).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_CT = subtotal_CT + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = ct2 Then
                        strSQL = "UPDATE continuousassessment SET classtest2=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 8).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_CT = subtotal_CT + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = ct3 Then
                        strSQL = "UPDATE continuousassessment SET classtest3=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 7).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_CT = subtotal_CT + Val(Remark)
                    End If

                    ' Project and homework scores add into subtotal_proj_HW, at most 4 × 10 = 40
                    ' under the entry limits.
                    If tlpCA.Controls(Counter).Name = project_home_work_1 Then
                        strSQL = "UPDATE continuousassessment SET project_homework1=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 6).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_proj_HW = subtotal_proj_HW + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = project_home_work_2 Then
                        strSQL = "UPDATE continuousassessment SET project_homework2=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 5).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_proj_HW = subtotal_proj_HW + Val(Remark)
                    End If
                    If tlpCA.Controls(Counter).Name = project_home_work_3 Then
                        strSQL = "UPDATE continuousassessment SET project_homework3=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 4).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_proj_HW = subtotal_proj_HW + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = project_home_work_4 Then
                        strSQL = "UPDATE continuousassessment SET project_homework4=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 3).Text)
                        ExecuteSQLReturn(strSQL)
                        subtotal_proj_HW = subtotal_proj_HW + Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = end_of_term_exam Then
                        strSQL = "UPDATE continuousassessment SET endoftermscore=" & DBText(Remark) & " WHERE subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(lblTerm.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 2).Text)
                        ExecuteSQLReturn(strSQL)
                        ' The end-of-term score is kept apart from the subtotals because it gets
                        ' its own weight, Percentage2. It is not reset between rows; the next
                        ' row's end-of-term box overwrites it before that row's totals are
                        ' written.
                        EndOfTermScore = Val(Remark)
                    End If

                    If tlpCA.Controls(Counter).Name = remarks Then

                        ' Worked example: subtotals 30 + 35 + 25 give totalclass = 90 (at most 120
                        ' under the entry limits). With Percentage1 = 40, Montlytotalpercentage =
                        ' 90 × 40 / 100 = 36. An end-of-term score of 70 with Percentage2 = 60
                        ' gives 42, so OverAllTotalPercentage = 78, the value ArrangePositions
                        ' ranks by.
                        totalclass = subtotal_proj_HW + subtotal_CT + subtotal_cae
                        Montlytotalpercentage = (totalclass * Percentage1) / 100

                        EndOfTermPercentage = (EndOfTermScore * Percentage2) / 100

                        OverAllTotalPercentage = Montlytotalpercentage + EndOfTermPercentage

                        ' Counter + 1 is the Student_ID label right after the remarks box.
                        ' Subject, class, year and term are set to the same values the WHERE
                        ' clause matches on, so they do not change.
                        strSQL = "UPDATE continuousassessment SET cae_subtotal = " & DBNum(subtotal_cae) & ",classtest_subtotal = " & DBNum(subtotal_CT) & ",pro_home_subtotal = " & DBNum(subtotal_proj_HW) & ",Totalclassscore = " & DBNum(totalclass) & ",remark = " & DBText(RemarkText) & ",subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & ",Class = " & DBCombo(SelectCAOptions.cboClass) & ",AcademicYear = " & DBText(lblAcademicYear.Text) & ",Term = " & DBText(lblTerm.Text) & ",Totalclassscorepercentage = " & DBNum(Montlytotalpercentage) & ",endoftermscorepercentage = " & DBNum(EndOfTermPercentage) & ",OverAllTotalPercentage = " & DBNum(OverAllTotalPercentage) & " where Term = " & DBText(lblTerm.Text) & " AND subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & " AND AcademicYear=" & DBText(lblAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID=" & DBText(tlpCA.Controls(Counter + 1).Text)
                        ExecuteSQLReturn(strSQL)
                    End If

                    ' Remarks is the 13th and last box of a row, so i reaches 13 just after that
                    ' row's totals are written. The per-row sums reset here and rowNumber moves on to
                    ' the next row's names. EndOfTermScore is not reset; the next row's
                    ' end-of-term box overwrites it.
                    If i = 13 Then
                        rowNumber = rowNumber + 1
                        i = 0
                        subtotal_cae = 0
                        subtotal_CT = 0
                        subtotal_proj_HW = 0
                        totalclass = 0
                        Montlytotalpercentage = 0
                        EndOfTermPercentage = 0
                        OverAllTotalPercentage = 0
                        TotalClassPart = 0
                    End If
                    ' After the reset to 0 at a row's end, this increment starts the next row's
                    ' first box at 1.
                    i = i + 1
                End If
            Next
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks only the RichTextBoxes placed directly on the form, not those inside tlpCA. At the
    ''' first empty one it shows a message, moves focus there, paints it yellow and returns False.
    ''' Returns True when none is empty; any error goes to GeneralError and returns False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo L0
        For Counter As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(Counter).GetType Is GetType(RichTextBox) Then
                If Trim(Me.Controls.Item(Counter).Text) = "" Then
                    MsgBox("Please supply the name for House", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(Counter).Focus()
                    Me.Controls.Item(Counter).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next
        ' Returning here keeps the normal path from falling into the L0 handler below.
        Return True
L0:
        GeneralError("Houses.ValidateFormData", Err.GetException)
        Return False
    End Function


    ''' <summary>
    ''' KeyPress filter for the score boxes. Digits and Backspace (code 8) pass, a decimal point
    ''' (code 46) passes only when the box has none yet, and every other key is swallowed by setting
    ''' Handled. For example, typing 7.5 works, but a second point after 7.5 is dropped. Only typed
    ''' characters are filtered; text set from code is not checked.
    ''' </summary>
    Protected Sub ValidateNumbers(sender As Object, e As KeyPressEventArgs)
        If (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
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
    ''' When a score box loses focus, compares its value with the maximum for its kind, found from
    ''' substrings of its name. Assignment and homework boxes allow 10, the first two class tests
    ''' 10, the third class test 20 and the end-of-term box 100. An empty box is accepted. A value
    ''' over the limit shows a message, clears the box and puts focus back on it.
    ''' </summary>
    Protected Sub ValidateTestScores(sender As Object, e As EventArgs)
        Dim TextBox As RichTextBox = DirectCast(sender, RichTextBox)
        ' Every kind's block ends in Exit Sub, so only the first matching block checks a box.
        If InStr(TextBox.Name, "ClassAssignment") > 0 Then
            If TextBox.Text <> "" Then
                ' Val reads the leading number, so 10.5 is over 10 and is cleared, while 10 is
                ' accepted.
                If Val(TextBox.Text) > 10 Then
                    MsgBox("Class Assignment Score cannot be greater 10. You entered " & TextBox.Text, vbOKOnly, "ElneTec")
                    TextBox.Text = ""
                    TextBox.Focus()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        If InStr(TextBox.Name, "HomeWork") > 0 Then
            If TextBox.Text <> "" Then
                If Val(TextBox.Text) > 10 Then
                    MsgBox("Projec/HomeWork Score cannot be greater 10. You entered " & TextBox.Text, vbOKOnly, "ElneTec")
                    TextBox.Text = ""
                    TextBox.Focus()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

        If InStr(TextBox.Name, "ClassTest") > 0 Then
            If TextBox.Text <> "" Then
                ' These names are ClassTest1, ClassTest2 or ClassTest3 followed by the row number,
                ' with the test digit directly after ClassTest. So ClassTest31 (third test, row 1)
                ' contains neither ClassTest1 nor ClassTest2 and is checked against 20.
                If InStr(TextBox.Name, "ClassTest1") > 0 Or InStr(TextBox.Name, "ClassTest2") > 0 Then

                    If Val(TextBox.Text) > 10 Then

                        MsgBox("Class Score cannot be greater 10. You entered " & TextBox.Text, vbOKOnly, "ElneTec")
                        TextBox.Text = ""
                        TextBox.Focus()
                        Exit Sub

                    Else
                        Exit Sub
                    End If

                Else

                    ' Only the third class test reaches this branch. A 15 is accepted here but
                    ' would be cleared in the first or second test.
                    If Val(TextBox.Text) > 20 Then
                        MsgBox("The last Class Score cannot be greater 20. You entered " & TextBox.Text, vbOKOnly, "ElneTec")
                        TextBox.Text = ""
                        TextBox.Focus()
                        Exit Sub

                    Else
                        Exit Sub
                    End If
                End If
            Else
                Exit Sub
            End If
        End If

        ' End-of-term scores may go up to 100, the maximum shown in the second header row.
        If InStr(TextBox.Name, "EndOfTerm") > 0 Then
            If TextBox.Text <> "" Then
                If Val(TextBox.Text) > 100 Then
                    MsgBox("End of term Score cannot be greater 100. You entered " & TextBox.Text, vbOKOnly, "ElneTec")
                    TextBox.Text = ""
                    TextBox.Focus()
                End If
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes positions with PositionArray sized from the grid by ArrayCount. Nothing is
    ''' written to the database, because UpdatePositions is not called here.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        ArrayCount()
        ArrangePositions()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database in the same order as Load: clear, header, then saved
    ''' rows plus students without a record, or blank rows when nothing is saved. Unsaved entries in
    ''' the boxes are discarded, and the enabled state set by Load is kept.
    ''' </summary>
    Private Sub tsbRefresh_Click(sender As Object, e As EventArgs) Handles tsbRefresh.Click
        tlpCA.Controls.Clear()
        CreateHeader()
        If GetCADetailsCount() = True Then
            EditCA()
            GetNewOrTranferedStudents()

        Else
            GetCADetails()
        End If
    End Sub
End Class
