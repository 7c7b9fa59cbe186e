Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Score entry form for the class, subject, term and year chosen on SelectCAOptions (or
''' frmFindCA). When Tag is "ReadOnly" it reads CAPastStudents and the past-student views instead
''' of Continuousassessment and the current views, and Load disables Save.
''' </summary>
Public Class frmCAPartialView
    ''' <summary>
    ''' Logger for the Try/Catch handlers that record failures; those handlers also send the same
    ''' message and stack trace through SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' The dialog that opened this view: SelectCAOptions, or frmFindCA, which sets itself here for
    ''' Find. The class and subject read through this name are the ones picked there (late bound,
    ''' so those controls are Public on both dialogs).
    ''' </summary>
    Friend SelectCAOptions As Object = My.Forms.SelectCAOptions

    'GETTING CONTINUOUS ASSESSMENT PERCENTAGES
    Dim Percentage1 As Decimal
    ''' <summary>
    ''' Exam weight in percent, read by GetCAPercentage2 for the selected cboPercentageType entry.
    ''' Percentage1 above is the class-score weight, read by GetCAPercentage1. Both stay 0 until an
    ''' option is selected, and until then every computed share comes out as 0.
    ''' </summary>
    Dim Percentage2 As Decimal
    ''' <summary>
    ''' Serial number written to column 0. It is reset to 1 before each rebuild, and EditCA and
    ''' GetNewOrTranferedStudents both advance it, so appended students continue the numbering. For
    ''' example, 25 stored records give 1 to 25, and the first appended student gets 26.
    ''' </summary>
    Private RowCounter As Short = 1
    Private Counter As Integer
    ''' <summary>
    ''' Shared record count. GetStudentInClass overwrites it with the class size, and
    ''' GetStudentCount sets it to the number of assessment records. UpdatePositions and
    ''' UpdateClassPositions loop over it, so GetStudentCount must run just before them.
    ''' </summary>
    Dim IntCounter As Integer
    ''' <summary>
    ''' Ranking buffer, one row per assessment record. Its columns are 0 student id, 1 term, 2
    ''' academic year, 3 class, 4 position and 5 subject. GetStudentCount sizes it, ArrangePositions
    ''' fills it and UpdatePositions writes it out.
    ''' </summary>
    Dim PositionArray(0, 0) As Object
    ''' <summary>
    ''' Set when a grid editor opens and cleared after a successful save. FormClosing uses it to
    ''' decide whether to warn about unsaved data.
    ''' </summary>
    Dim ScoreEdited As Boolean = False

    ''' <summary>
    ''' Remark text for up to 20 grade bands. GetGradeSystem fills them from the Comment column in
    ''' the order the rows are read, and GetRemark tests them in the same numbered order.
    ''' </summary>
    Dim grade1 As String
    Dim grade2 As String
    Dim grade3 As String
    Dim grade4 As String
    Dim grade5 As String
    Dim grade6 As String
    Dim grade7 As String
    Dim grade8 As String
    Dim grade9 As String
    Dim grade10 As String
    Dim grade11 As String
    Dim grade12 As String
    Dim grade13 As String
    Dim grade14 As String
    Dim grade15 As String
    Dim grade16 As String
    Dim grade17 As String
    Dim grade18 As String
    Dim grade19 As String
    Dim grade20 As String

    ''' <summary>
    ''' Inclusive lower bounds of the grade bands, paired by number with gradeN and upperN.
    ''' </summary>
    Dim lower1 As Decimal
    Dim lower2 As Decimal
    Dim lower3 As Decimal
    Dim lower4 As Decimal
    Dim lower5 As Decimal
    Dim lower6 As Decimal
    Dim lower7 As Decimal
    Dim lower8 As Decimal
    Dim lower9 As Decimal
    Dim lower10 As Decimal
    Dim lower11 As Decimal
    Dim lower12 As Decimal
    Dim lower13 As Decimal
    Dim lower14 As Decimal
    Dim lower15 As Decimal
    Dim lower16 As Decimal
    Dim lower17 As Decimal
    Dim lower18 As Decimal
    Dim lower19 As Decimal
    Dim lower20 As Decimal

    ''' <summary>
    ''' Inclusive upper bounds of the grade bands: a score falls in band N when lowerN &lt;= score
    ''' &lt;= upperN. A band that GetGradeSystem never filled stays at 0 to 0 with a Nothing remark,
    ''' so a score of 0 can match it if no earlier band covers 0.
    ''' </summary>
    Dim upper1 As Decimal
    Dim upper2 As Decimal
    Dim upper3 As Decimal
    Dim upper4 As Decimal
    Dim upper5 As Decimal
    Dim upper6 As Decimal
    Dim upper7 As Decimal
    Dim upper8 As Decimal
    Dim upper9 As Decimal
    Dim upper10 As Decimal
    Dim upper11 As Decimal
    Dim upper12 As Decimal
    Dim upper13 As Decimal
    Dim upper14 As Decimal
    Dim upper15 As Decimal
    Dim upper16 As Decimal
    Dim upper17 As Decimal
    Dim upper18 As Decimal
    Dim upper19 As Decimal
    Dim upper20 As Decimal
    ''' <summary>
    ''' Count of assessment rows read by ArrangePositions, including rows with no total.
    ''' UpdatePositions writes it into the fullname column of each ranked record.
    ''' </summary>
    Dim noonroll As Short 'for getting positions

    Private Sub frmCAPartialView_FormClosing(ByVal sender As Object, _
   ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The prompt appears only after a grid editor has been opened since the last successful
        ' save. Answering No cancels the close, and Yes lets it go ahead.
        If ScoreEdited = True Then
            If MsgBox("You have unsaved data, do you still want to close this form", _
            MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                e.Cancel = True
            Else
                e.Cancel = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' The order of steps matters: combos are filled before they are selected, the percentage
    ''' option is chosen before rows are computed, and the grid is rebuilt last.
    ''' </summary>
    Private Sub frmCAPartialView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec

        Me.BackColor = General.Theme
        Dim StudentPresent As Short

        ' Setting SelectedIndex to 0 inside GetAcademicYear raises
        ' cboAcademicYear_SelectedIndexChanged, which already builds the grid with whatever term
        ' is showing. Rows.Clear further down discards that first pass before the real rebuild.
        GetAcademicYear()
        ' Has to fill cboPercentageType before the SelectedIndex = 0 below. That assignment raises
        ' cboPercentageType_SelectedIndexChanged, which loads Percentage1 and Percentage2.
        GetCAPercentage()
        ' From the find screen, the term and year are the ones picked there.
        If Me.Tag = "Find" Then
            ' Setting Text here can change the selected item, which raises the year and term
            ' change handlers and rebuilds the grid with these values.
            cboAcademicYear.Text = frmFindCA.cboAcademicYear.Text
            cboTerm.Text = frmFindCA.cboTerm.Text
        End If

        ' GetRemark later passes this label to GetGradeSystem.
        lblClass.Text = SelectCAOptions.cboClass.Text
        lblTeacher.Text = General.LoggedInUserName
        lblNumRoll.Text = ""
        lblSubject.Text = SelectCAOptions.txtSubject.Text
        ' The first option's weights are the ones EditCA uses for column 7 below.
        ' GetPercentageUsed only switches to the option stored with the records after those rows
        ' have been computed.
        cboPercentageType.SelectedIndex = 0

        'Before anything, clear the data grid view
        dgvCA.Rows.Clear()
        'get the number of students
        StudentPresent = GetStudentInClass()

        'if there are students in the class then enable the datagrid
        If StudentPresent <> 0 Then
            dgvCA.Enabled = True
            ' With no blank entry row, the grid holds exactly the students loaded by the methods
            ' below.
            dgvCA.AllowUserToAddRows = False
        Else
            dgvCA.Enabled = False
        End If

        If Me.Tag = "ReadOnly" Then
            ' Read-only views cannot save, because SaveFormData writes to ContinuousAssessment
            ' whatever the Tag is.
            btnSave.Enabled = False
        Else
            btnSave.Enabled = True
        End If

        ' lblClassID is set for non-SHS classes and for SHS in FIRST TERM. In other SHS terms it
        ' keeps its current text. GetNewOrTranferedCount, the ReadOnly branch of
        ' GetNewOrTranferedStudents and the class-position calls in btnSave_Click all read that
        ' label.
        If SHS Then
            If General.CurrentTerm = "FIRST TERM" Then
                lblClass.Text = SelectCAOptions.cboClass.Text
                lblClassID.Text = DBCombo(SelectCAOptions.cboClass)
            Else
                lblClass.Text = SelectCAOptions.cboClass.Text
            End If

        Else
            lblCurrentClass.Text = SelectCAOptions.cboClass.Text
            lblClassID.Text = DBCombo(SelectCAOptions.cboClass)

        End If


        ' Reset so that EditCA numbers from 1 and GetNewOrTranferedStudents carries on from where
        ' EditCA stopped.
        RowCounter = 1
        ' When records already exist, the stored scores are shown first and then students still
        ' missing a record are added. Otherwise the plain roster is listed with empty score cells.
        If GetCADetailsCount() = True Then
            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()
        Else
            GetCADetails()

        End If



    End Sub

    ''' <summary>
    ''' Fills cboClass with ListItemData entries, each holding the class name and its ClassID.
    ''' </summary>
    Private Sub GetClass()

        Dim Str As String
        Dim MyReader As SqlDataReader

        ' Leaves out two fixed ClassIDs and classes not marked ISSHOW. The loop then also drops
        ' the names OLD STUDENT and OLD STUDENTS, whatever their case.
        Str = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        MyReader = General.CreateReader(Str)
        While MyReader.Read
            If UCase(General.DBGetText(MyReader("classname"))) <> "OLD STUDENT" Then
                If UCase(General.DBGetText(MyReader("classname"))) <> "OLD STUDENTS" Then
                    cboClass.Items.Add(New ListItemData(MyReader("classname"), MyReader("classID")))
                End If
            End If
        End While
        MyReader.Close()
        MyReader = Nothing
    End Sub
    Private Sub GetClassID()
        ' Any failure jumps to L0, which reports through GeneralError and then closes the reader
        ' if it was opened.
        On Error GoTo L0

        Dim Str As String
        Dim MyReader As SqlDataReader

        Str = "SELECT classID FROM Class WHERE ClassName=" & DBText(lblClass.Text)
        MyReader = General.CreateReader(Str)
        ' If several classes share the name, the last row read wins. If none matches, lblClassID
        ' keeps its previous text.
        While MyReader.Read
            lblClassID.Text = DBGetDecimal(MyReader("classID"))
        End While
        MyReader.Close()
        MyReader = Nothing
        Exit Sub
L0:
        GeneralError("EnterCA.GetClassID", Err.GetException)
        On Error Resume Next
        If MyReader IsNot Nothing Then
            MyReader.Close()
            MyReader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Counts the rows in Student for the class chosen on the dialog. It does not look at subject,
    ''' term or year.
    ''' </summary>
    Private Function GetStudentInClass() As Integer
        ' THE FUNCTION RETURNS THE NUMBER OF STUDENTS IN THAT CLASS

        Dim sSQL As String
        Dim MyReader As SqlDataReader
        Dim numStudents As Integer

        Try
            sSQL = "SELECT COUNT(*) AS counter from Student WHERE Class=" & DBCombo(SelectCAOptions.cboClass)
            MyReader = General.CreateReader(sSQL)
            While MyReader.Read
                ' Also writes IntCounter as a side effect, so any call to this method replaces the
                ' record count that GetStudentCount left there.
                IntCounter = DBGetInteger(MyReader("counter"))
            End While
            MyReader.Close()
            MyReader = Nothing
            numStudents = IntCounter

            Return numStudents
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
            ' A failure returns 0, which makes Load disable the grid.
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Lists the distinct academic years newest first, so index 0 is the one that sorts highest.
    ''' </summary>
    Private Sub GetAcademicYear()

        ' get the academic year from the database

        Dim sSQL As String
        Dim MyReader As SqlDataReader

        'clear the combobox
        cboAcademicYear.Items.Clear()

        sSQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        MyReader = CreateReader(sSQL)
        While MyReader.Read
            cboAcademicYear.Items.Add(MyReader("academicyear").ToString)
        End While
        MyReader.Close()
        MyReader = Nothing
        ' This runs outside any error handler, so an empty Year table makes this assignment throw.
        cboAcademicYear.SelectedIndex = 0 'MAKE IT POINT TO CURRENT ACADEMIC YEAR
    End Sub
    ''' <summary>
    ''' Counts the students taking the subject in lblClassID's class who have no assessment row for
    ''' the selected term and year. It gives the number of rows GetNewOrTranferedStudents would
    ''' append.
    ''' </summary>
    Private Function GetNewOrTranferedCount() As Integer
        ' THE FUNCTION RETURNS THE NUMBER OF NEW STUDENTS IN THAT CLASS
        Dim NewStr As String
        Dim Old As String
        Dim sSQL As String
        Dim myReader As SqlDataReader
        Dim Count As Integer

        NewStr = "SELECT Student_ID from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)
        Old = "SELECT Student_ID from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)
        Try
            If Me.Tag = "ReadOnly" Then
                ' The NOT IN subquery filters on subject, term and year but not on class, so a
                ' record for the same subject in another class also counts as existing.
                sSQL = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & Old & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"
            Else
                sSQL = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & NewStr & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"

            End If
            myReader = General.CreateReader(sSQL)
            While myReader.Read
                Count = Count + 1
            End While
            myReader.Close()
            myReader = Nothing
            Return Count

        Catch ex As Exception
            ' Failures return 0 without logging.
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Reports only whether any row matches subject, term, year and class. On a failure it returns
    ''' False, which sends the caller down the plain-roster path.
    ''' </summary>
    Private Function GetCADetailsCount() As Boolean
        'FUNCTION TO CHECK IF RECORDS ALREADY EXISTS FOR THAT CLASS OR NOT
        'True -- record exists
        'False -- record doesn't exist
        Dim sSQL As String
        Dim MyReader As SqlDataReader
        Dim FilePresence As Boolean
        Try

            If Me.Tag = "ReadOnly" Then ' getting the table for readonly display
                sSQL = "SELECT * from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            Else   'non-readonly
                sSQL = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If

            MyReader = General.CreateReader(sSQL)
            FilePresence = MyReader.HasRows
            MyReader.Close()
            MyReader = Nothing
            Return FilePresence
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Counts the stored records for the selection, and sizes PositionArray for ArrangePositions
    ''' from that count.
    ''' </summary>
    Private Function GetStudentCount() As Integer
        'This function returns the number of records for this class taking the subject, term and academic year into account to ensure that only valid records are obtained

        Dim sSQL As String
        Dim MyReader As SqlDataReader
        Dim CAStudentEntry As Integer
        Try

            If Me.Tag = "ReadOnly" Then ' getting the table for readonly display
                sSQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            Else   'non-readonly
                sSQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)

            End If

            MyReader = General.CreateReader(sSQL)
            While MyReader.Read
                ' The count arrives as text and is converted implicitly when assigned to the
                ' Integer IntCounter.
                IntCounter = MyReader("counter").ToString
            End While
            MyReader.Close()
            MyReader = Nothing

            ' Bounds are inclusive, so 30 records give rows 0 to 30 and columns 0 to 5.
            ' ArrangePositions fills at most rows 0 to 29.
            ReDim PositionArray(IntCounter, 5)

            CAStudentEntry = IntCounter

            Return CAStudentEntry
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
            Return 0
        End Try


    End Function
    ''' <summary>
    ''' Decides between INSERT and UPDATE for one student in SaveFormData by checking whether a
    ''' matching record exists. The Form argument does not enter the query, because the class is
    ''' read from the dialog instead.
    ''' </summary>
    Private Function GetCAScore(ByVal Term As String, ByVal Subject As String, ByVal AcademicYear As String, ByVal Form As String, ByVal StudentID As String) As Boolean

        Dim sSQL As String
        Dim MyReader As SqlDataReader
        Dim HasRows As Boolean = False
        Try
            If Me.Tag = "ReadOnly" Then
                ' In read-only mode the Subject argument is used. The other branch reads the
                ' subject from the dialog instead, and SaveFormData passes the same value either
                ' way.
                sSQL = "SELECT * from CAPastStudents where subject=" & DBText(Subject) & " AND Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            Else
                sSQL = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)

            End If
            MyReader = General.CreateReader(sSQL)
            HasRows = MyReader.HasRows
            MyReader.Close()
            MyReader = Nothing
            Return HasRows
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Lists the students taking the subject in the chosen class, ordered by last name. Only
    ''' serial, id and name are filled, and the score cells are left empty.
    ''' </summary>
    Private Sub GetCADetails()
        Dim Str As String
        Dim MyReader As SqlDataReader
        ' This local shadows the Counter field, and numbering here starts at 1 without using
        ' RowCounter.
        Dim Counter As Short


        Counter = 1
        'Populate the rows with ID and Name
        If Me.Tag = "ReadOnly" Then ' new students added for readonly display
            Str = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
        Else
            Str = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
        End If
        MyReader = General.CreateReader(Str)
        While MyReader.Read
            Dim dRow As New DataGridViewRow
            dRow.CreateCells(dgvCA)
            With dRow
                ' Column 0 holds the serial, column 2 the student id that SaveFormData reads as
                ' colStudentID, and column 3 the full name.
                .Cells(0).Value = Counter
                .Cells(2).Value = DBGetText(MyReader("Student_Id"))
                .Cells(3).Value = DBGetText(MyReader("firstname")) + " " + DBGetText(MyReader("middlenames")) + " " + DBGetText(MyReader("lastname"))
            End With
            dgvCA.Rows.Add(dRow)
            Counter = Counter + 1
        End While
        Me.Cursor = Cursors.Default
        MyReader.Close()
        MyReader = Nothing
        ' Shows the class size from the Student table rather than the number of grid rows, and
        ' also resets IntCounter.
        lblNumRoll.Text = GetStudentInClass()
    End Sub
    ''' <summary>
    ''' Appends students taking the subject who have no record for the selected term and year, after
    ''' the rows EditCA added. It uses the same filter as GetNewOrTranferedCount.
    ''' </summary>
    Private Sub GetNewOrTranferedStudents()

        Dim Str As String
        Dim MyReader As SqlDataReader
        Dim Count As Integer
        Dim NewStr As String
        Dim Old As String
        NewStr = "SELECT Student_ID from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)
        Old = "SELECT Student_ID from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)
        Try
            If Me.Tag = "ReadOnly" Then ' new students added for readonly display
                ' The read-only query takes the class from lblClassID, while the editable one
                ' takes it from the dialog combo.
                Str = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & Old & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"
            Else
                Str = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & NewStr & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"
            End If


            MyReader = CreateReader(Str)
            While MyReader.Read
                Dim dRow As New DataGridViewRow
                dRow.CreateCells(dgvCA)
                With dRow
                    ' Continues the serial from EditCA through the shared RowCounter.
                    .Cells(0).Value = RowCounter
                    .Cells(2).Value = DBGetText(MyReader("Student_Id"))
                    .Cells(3).Value = DBGetText(MyReader("firstname")) + " " + DBGetText(MyReader("middlenames")) + " " + DBGetText(MyReader("lastname"))

                End With
                dgvCA.Rows.Add(dRow)
                RowCounter += 1

            End While
            Me.Cursor = Cursors.Default
            MyReader.Close()
            MyReader = Nothing

        Catch ex As Exception
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)

        End Try

    End Sub
    ''' <summary>
    ''' Loads stored records for the selection, ordered by last name, and turns each one into a grid
    ''' row with sub-scores, computed shares, the overall total and the remark.
    ''' </summary>
    Private Sub EditCA()

        Dim Str As String
        Dim MyReader As SqlDataReader
        Dim ClassScorePercent As String
        Dim ExamScorePercent As String
        Dim ClassScore As Decimal

        Try
            If Me.Tag = "ReadOnly" Then
                'vwPastStudentCA fetches only old students from the CAPastStudents table
                Str = "SELECT * from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & _
                DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
            Else
                Str = "SELECT * from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"

            End If
            MyReader = General.CreateReader(Str)
            While MyReader.Read

                'populate row details
                If General.DBGetText(MyReader("classTest_subtotal")) IsNot Nothing _
                    Or General.DBGetText(MyReader("cae_subtotal")) IsNot Nothing _
                    Or General.DBGetText(MyReader("pro_home_subtotal")) IsNot Nothing Then

                    ' This check only decides what goes into column 9. ClassScorePercent and
                    ' ClassScore are set here, but the cells below read the stored columns
                    ' directly.
                    If (General.DBGetText(MyReader("classTest_subtotal")) IsNot String.Empty _
                    Or General.DBGetText(MyReader("cae_subtotal")) IsNot String.Empty _
                    Or General.DBGetText(MyReader("pro_home_subtotal")) IsNot String.Empty) Then
                        ClassScorePercent = General.DBGetText(MyReader("TotalClassScorepercentage"))
                        ExamScorePercent = General.DBGetText(MyReader("Endoftermscorepercentage"))
                        ClassScore = General.DBGetDecimal(MyReader("OverAllTotalPercentage"))
                    Else
                        ClassScorePercent = ""
                        ExamScorePercent = ""
                        ClassScore = 0

                    End If
                Else
                    ClassScorePercent = ""
                    ExamScorePercent = ""
                    ClassScore = 0

                End If

                Dim dRow As New DataGridViewRow
                dRow.CreateCells(dgvCA)
                With dRow
                    .Cells(0).Value = RowCounter
                    .Cells(2).Value = DBGetText(MyReader("Student_Id"))
                    .Cells(3).Value = DBGetText(MyReader("firstname")) + " " + DBGetText(MyReader("middlenames")) + " " + DBGetText(MyReader("lastname"))

                    ' The three stored sub-totals map to columns 5 (class test), 4 (homework,
                    ' matching CellValidating's column 4 message) and 6 (project). SaveFormData
                    ' writes them back the same way, so the round trip keeps each value in its
                    ' column.
                    .Cells(5).Value = IIf(MyReader("classTest_subtotal") IsNot DBNull.Value, DBGetDecimal(MyReader("classTest_subtotal")), "")
                    .Cells(4).Value = IIf(MyReader("cae_subtotal") IsNot DBNull.Value, DBGetDecimal(MyReader("cae_subtotal")), "")
                    .Cells(6).Value = IIf(MyReader("pro_home_subtotal") IsNot DBNull.Value, DBGetDecimal(MyReader("pro_home_subtotal")), "")

                    ' For a Decimal, Nothing is 0, so a missing sub-total adds nothing to the sum
                    ' below.
                    Dim classTest1, caeSubTot1, proHomeSubTot1 As Decimal
                    If MyReader("classTest_subtotal") IsNot DBNull.Value Then
                        classTest1 = DBGetDecimal(MyReader("classTest_subtotal"))
                    Else
                        classTest1 = Nothing
                    End If
                    If MyReader("cae_subtotal") IsNot DBNull.Value Then
                        caeSubTot1 = DBGetDecimal(MyReader("cae_subtotal"))
                    Else
                        caeSubTot1 = Nothing
                    End If
                    If MyReader("pro_home_subtotal") IsNot DBNull.Value Then
                        proHomeSubTot1 = DBGetDecimal(MyReader("pro_home_subtotal"))
                    Else
                        proHomeSubTot1 = Nothing
                    End If

                    ' The class-score share is the mean of the three sub-scores scaled by
                    ' Percentage1. For example, 80 + 70 + 60 = 210 with Percentage1 = 30 gives 210
                    ' × 30 / 300 = 21, the same result CellEnter and SaveFormData compute.
                    .Cells(7).Value = ((caeSubTot1 + classTest1 + proHomeSubTot1) * Percentage1) / 300
                    .Cells(8).Value = IIf(MyReader("Endoftermscore") IsNot DBNull.Value, DBGetDecimal(MyReader("Endoftermscore")), "")
                    .Cells(9).Value = ExamScorePercent
                    ' The overall total comes straight from the stored record and is not
                    ' recomputed.
                    .Cells(10).Value = DBGetDecimal(MyReader("OverAllTotalPercentage"))
                    .Cells(11).Value = DBGetText(MyReader("remark"))

                End With
                dgvCA.Rows.Add(dRow)
                RowCounter += 1
            End While


            Me.Cursor = Cursors.Default
            MyReader.Close()
            MyReader = Nothing
            lblNumRoll.Text = GetStudentInClass()
        Catch ex As Exception
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)

        End Try

    End Sub

    ''' <summary>
    ''' Reselects the percentage option saved with the records. The Program column holds the
    ''' percentage_id that SaveFormData stored through DBCombo(cboPercentageType).
    ''' </summary>
    Private Sub GetPercentageUsed()
        Dim sSQL As String
        Dim MyReader As SqlDataReader
        Dim Percent As Integer
        Try
            If Me.Tag = "ReadOnly" Then
                sSQL = "SELECT TOP(1) Program As Percentage from CAPastStudents where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            Else
                sSQL = "SELECT TOP(1) Program As Percentage from ContinuousAssessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If
            MyReader = General.CreateReader(sSQL)
            While MyReader.Read
                Percent = DBGetInteger(MyReader("Percentage"))
            End While
            Me.Cursor = Cursors.Default
            MyReader.Close()
            MyReader = Nothing
            ' Whether IndexOf finds an entry depends on how ListItemData compares with an Integer.
            ' If nothing matches, the result is -1 and the selection is cleared. Any change of
            ' selection reloads Percentage1 and Percentage2.
            cboPercentageType.SelectedIndex = cboPercentageType.Items.IndexOf(DBGetInteger(Percent))
        Catch ex As Exception

            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)

        End Try

    End Sub

    ''' <summary>
    ''' KeyPress filter for a TextBox sender. It lets through digits, backspace (8) and one period
    ''' (46), and rejects a second period and any other key.
    ''' </summary>
    Protected Sub ValidateNumbers(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then  ' if character is a number or backspace or decimal point then allow it
            If Asc(e.KeyChar) = 46 Then  ' If Character is a period 
                If CType(sender, TextBox).Text.Contains(".") Then  'If period was already pressed, don't let the next keypress through
                    e.Handled = True
                Else
                    e.Handled = False ' and so on
                End If
            Else  'Number pressed
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Writes each ranked position and the noonroll count back to the table chosen by Tag. It
    ''' matches rows on subject, term, year, class and student id.
    ''' </summary>
    Private Sub UpdatePositions()
        Dim Str As String
        ' IntCounter comes from GetStudentCount. If ArrangePositions skipped rows with no total,
        ' the last entries in this range are still empty.
        Dim Count As Integer = IntCounter - 1
        Try
            For a = 0 To Count
                If Me.Tag = "ReadOnly" Then
                    'PositionArray columns: 0 student id, 1 term, 2 academic year, 3 class, 4 position, 5 subject
                    Str = "UPDATE CAPastStudents SET Positions =" & DBNum(PositionArray(a, 4)) & ", fullname = " & noonroll & " WHERE subject = " & DBText(PositionArray(a, 5)) & " AND Term=" & DBText(PositionArray(a, 1)) & " AND AcademicYear=" & DBText(PositionArray(a, 2)) & " AND Class=" & DBNum(PositionArray(a, 3)) & " AND Student_ID=" & DBText(PositionArray(a, 0))
                    ExecuteSQLReturn(Str)
                Else
                    Str = "UPDATE continuousassessment SET Positions =" & DBNum(PositionArray(a, 4)) & ", fullname = " & noonroll & " WHERE subject = " & DBText(PositionArray(a, 5)) & " AND Term=" & DBText(PositionArray(a, 1)) & " AND AcademicYear=" & DBText(PositionArray(a, 2)) & " AND Class=" & DBNum(PositionArray(a, 3)) & " AND Student_ID=" & DBText(PositionArray(a, 0))
                    ExecuteSQLReturn(Str)
                End If

            Next a

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
        End Try
    End Sub
    ''' <summary>
    ''' Another way to size PositionArray, from the row count of the tlpCA layout panel. For
    ''' example, RowCount 31 gives IntCounter 30 and array rows 0 to 29.
    ''' </summary>
    Private Sub ArrayCount()

        IntCounter = tlpCA.RowCount - 1

        ReDim PositionArray(IntCounter - 1, 5)
    End Sub
    ''' <summary>
    ''' Ranks stored records by overall total in descending order, using competition ranking. For
    ''' example, totals 90, 85, 85 and 80 get positions 1, 2, 2 and 4.
    ''' </summary>
    Private Sub ArrangePositions()

        Dim RowNumber As Integer = 1
        Dim Position As Integer = 1
        Dim sSQL As String
        Dim term, academicyear, Stclass, StID As String
        Dim currentScore As Decimal = 0D
        Dim previousScore As Decimal = 0D
        Dim MyReader As SqlDataReader
        Dim count As Integer
        Try
            ' noonroll is 0 when the query text is built, so that literal is what goes into the
            ' SELECT list.
            noonroll = 0
            If Me.Tag = "ReadOnly" Then ' reading from CAPastStudents Table
                sSQL = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage , fullname = " & noonroll & "FROM CAPastStudents where subject=" & DBNum(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                sSQL = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage , fullname = " & noonroll & "FROM Continuousassessment where subject=" & DBNum(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If

            MyReader = General.CreateReader(sSQL)

            While MyReader.Read
                ' Records with no total are not ranked and do not move RowNumber or count, but
                ' noonroll still counts them.
                If MyReader("OverAllTotalPercentage") IsNot DBNull.Value Then
                    currentScore = MyReader.Item("OverAllTotalPercentage")
                    term = DBGetText(MyReader.Item("Term"))
                    academicyear = DBGetText(MyReader.Item("AcademicYear"))
                    Stclass = DBGetText(MyReader.Item("Class"))
                    StID = DBGetText(MyReader.Item("Student_ID"))

                    ' previousScore starts at 0, so a first total of 0 takes this branch with
                    ' Position still 1, which gives the same result as the other branch.
                    If currentScore = previousScore Then  'same score as the previous student, same position
                        PositionArray(count, 0) = StID
                        PositionArray(count, 1) = term
                        PositionArray(count, 2) = academicyear
                        PositionArray(count, 3) = Stclass
                        PositionArray(count, 4) = Position
                        PositionArray(count, 5) = SelectCAOptions.txtSubjectID.Text
                    Else
                        PositionArray(count, 0) = StID
                        PositionArray(count, 1) = term
                        PositionArray(count, 2) = academicyear
                        PositionArray(count, 3) = Stclass
                        ' A new total takes its 1-based row number, so the ranks after a tie skip
                        ' ahead. In the example, the 80 gets 4, not 3.
                        PositionArray(count, 4) = RowNumber
                        PositionArray(count, 5) = SelectCAOptions.txtSubjectID.Text

                        previousScore = currentScore
                        Position = RowNumber
                    End If
                    RowNumber += 1
                    count += 1
                End If
                noonroll += 1
            End While
            MyReader.Close()
            MyReader = Nothing

        Catch ex As Exception
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the band in the Grade table that contains the score. If several bands match, the
    ''' last row read wins. No match returns Nothing, and a failure returns an empty string.
    ''' </summary>
    Private Function GetGrade(ByVal Score As Decimal) As String

        Dim Str As String
        Dim MyReader As SqlDataReader
        Dim Grade As String

        Try
            Str = "SELECT grade FROM Grade WHERE Lower_Range <=" & DBNum(Score) & " AND Upper_Range >=" & DBNum(Score)
            MyReader = CreateReader(Str)
            While MyReader.Read
                Grade = DBGetText(MyReader("grade"))
            End While
            MyReader.Close()
            MyReader = Nothing
            Return Grade
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Writes every grid row that has a student id as one ContinuousAssessment record, inserting or
    ''' updating it. The shares are recomputed from the raw score cells, so the displayed columns 7,
    ''' 9 and 10 are ignored and only colRemark is copied.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        Dim Str As String
        Dim EducationLevel As String = txtEducationLevel.Text
        Dim ClassTestSubTot As String = Nothing
        Dim CAESubTot As String = Nothing
        Dim ProHomeSubTot As String = Nothing
        Dim CurrentTotalClassScore As String
        Dim CurrentTotalClassScorePercent As String
        Dim Percent2 As String
        Dim Exam As String
        Dim Gender As String
        Dim House As String
        Dim programme As String
        Dim Index As String
        Dim EndOfTermScore As String
        Dim entry As Integer
        Dim ProTot As String = Nothing
        Dim CAETot As String = Nothing
        Dim ProHomeSubTot1 As String = Nothing
        Dim ProTot1 As String = Nothing
        Dim CAETot1 As String = Nothing
        Dim ClassTestTot1 As String = Nothing
        Dim ProTot2 As String = Nothing
        Dim CAETot2 As String = Nothing
        Dim ClassTestTot2 As String = Nothing
        Dim ProTot3 As String = Nothing
        Dim CAETot3 As String = Nothing
        Try


            Me.Cursor = Cursors.WaitCursor

            ' loop through each row of the Data Grid View
            entry = dgvCA.RowCount - 1
            ' AllowUserToAddRows is off, so this range covers exactly the student rows. A roster
            ' row with empty scores is still saved, with its score fields left empty.
            For aa = 0 To entry
                'check whether row is empty or not, if not empty, insert data else do nothing
                If dgvCA.Rows(aa).Cells("colStudentID").Value IsNot Nothing Then

                    Index = dgvCA.Rows(aa).Cells("colStudentID").Value
                    ' If the student has several detail rows, the last house and programme read
                    ' win.
                    Str = "SELECT housename,program_name from vwStudentDetails WHERE student_id=" & DBText(Index)
                    House = Nothing
                    programme = Nothing
                    Dim MyReader As SqlDataReader = CreateReader(Str)
                    While MyReader.Read
                        House = DBGetText(MyReader("housename"))
                        programme = DBGetText(MyReader("program_name"))
                    End While
                    MyReader.Close()
                    MyReader = Nothing

                    'get the end of term score
                    If dgvCA.Rows(aa).Cells("colProject").Value IsNot Nothing _
                   Or dgvCA.Rows(aa).Cells("colClassTest").Value IsNot Nothing _
                   Or dgvCA.Rows(aa).Cells("colHomeWork").Value IsNot Nothing _
                    Or dgvCA.Rows(aa).Cells("colExam").Value IsNot Nothing Then
                        ' The exam share is Percentage2 × exam / 100, formatted with two decimals
                        ' in the invariant culture. For example, exam 80 with Percentage2 = 70
                        ' gives "56.00". An empty exam cell next to filled class scores gives
                        ' "0.00".
                        EndOfTermScore = Val((Convert.ToDouble(Percentage2) * EmptyStringToZero(dgvCA.Rows(aa).Cells("colExam").Value)) / 100).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                    Else
                        EndOfTermScore = Nothing
                    End If
                    If dgvCA.Rows(aa).Cells("colProject").Value IsNot Nothing _
                        Or dgvCA.Rows(aa).Cells("colClassTest").Value IsNot Nothing _
                        Or dgvCA.Rows(aa).Cells("colHomeWork").Value IsNot Nothing Then


                        ' Blank cells count as 0 through EmptyStringToZero, and the Double sum is
                        ' stored as text.
                        CurrentTotalClassScore = EmptyStringToZero(dgvCA.Rows(aa).Cells("colProject").Value) + _
                                                 EmptyStringToZero(dgvCA.Rows(aa).Cells("colClassTest").Value) + _
                                                 EmptyStringToZero(dgvCA.Rows(aa).Cells("colHomeWork").Value)
                        ' Dividing by 300 averages the three sub-scores and then applies
                        ' Percentage1. For example, 210 with Percentage1 = 30 gives 21.
                        CurrentTotalClassScorePercent = (Convert.ToDouble(Percentage1) * CurrentTotalClassScore) / 300

                        If dgvCA.Rows(aa).Cells("colHomeWork").Value IsNot Nothing Then
                            If dgvCA.Rows(aa).Cells("colHomeWork").Value.ToString IsNot String.Empty Then
                                'new tot
                                CAESubTot = Nothing
                                ClassTestSubTot = CAESubTot
                                CAETot = CAESubTot
                                ProTot = CAESubTot
                                ' The homework value ends up in ProHomeSubTot, which the SQL below
                                ' writes to cae_SubTotal. Of the temporaries set in this block,
                                ' only ProHomeSubTot is written.
                                ProHomeSubTot = dgvCA.Rows(aa).Cells("colHomeWork").Value

                            Else
                                'new sub tot
                                CAESubTot = Nothing
                                ClassTestSubTot = Nothing
                                ProTot = Nothing
                                CAETot = Nothing
                                ProHomeSubTot = Nothing

                            End If

                        Else
                            CAESubTot = Nothing
                            ClassTestSubTot = Nothing
                            ProTot = Nothing
                            CAETot = Nothing
                            ProHomeSubTot = Nothing

                        End If

                        If dgvCA.Rows(aa).Cells("colProject").Value IsNot Nothing Then
                            If dgvCA.Rows(aa).Cells("colProject").Value.ToString IsNot String.Empty Then
                                'new tot
                                ProHomeSubTot1 = Nothing
                                ProTot1 = ProHomeSubTot1
                                CAETot1 = ProHomeSubTot1
                                ClassTestTot1 = ProHomeSubTot1
                                ' The project value ends up in ProTot3, which is written to
                                ' Pro_Home_SubTotal.
                                ProTot3 = dgvCA.Rows(aa).Cells("colProject").Value
                            Else
                                'new sub tot
                                ProHomeSubTot1 = Nothing
                                ProTot1 = Nothing
                                CAETot1 = Nothing
                                ClassTestTot1 = Nothing
                                ProTot3 = Nothing
                            End If


                        Else
                            ProHomeSubTot1 = Nothing
                            ProTot1 = Nothing
                            CAETot1 = Nothing
                            ClassTestTot1 = Nothing

                            ProTot3 = Nothing


                        End If
                        If dgvCA.Rows(aa).Cells("colClassTest").Value IsNot Nothing Then
                            If dgvCA.Rows(aa).Cells("colClassTest").Value.ToString IsNot String.Empty Then
                                'new tot

                                ProTot2 = Nothing
                                CAETot2 = ProTot2
                                ClassTestTot2 = ProTot2
                                ' The class-test value ends up in CAETot3, which is written to
                                ' ClassTest_SubTotal.
                                CAETot3 = dgvCA.Rows(aa).Cells("colClassTest").Value
                            Else
                                'new sub tot
                                ProTot2 = Nothing
                                CAETot2 = Nothing
                                ClassTestTot2 = Nothing
                                CAETot3 = Nothing
                            End If


                        Else
                            ProTot2 = Nothing
                            CAETot2 = Nothing
                            ClassTestTot2 = Nothing
                            CAETot3 = Nothing


                        End If
                        If ProHomeSubTot IsNot Nothing Or CAETot3 IsNot Nothing Or ProTot3 IsNot Nothing Then
                            ' Index, which held the student id above, is reused here for
                            ' TotalClassScore, the raw sum of the three sub-scores.
                            Index = EmptyStringToZero(CAETot3) + EmptyStringToZero(ProTot3) + EmptyStringToZero(ProHomeSubTot)
                        Else
                            Index = Nothing

                        End If


                    Else
                        CurrentTotalClassScorePercent = Nothing
                        Index = Nothing
                        CAESubTot = Nothing
                        ClassTestSubTot = Nothing
                        CAETot = Nothing
                        ProTot = Nothing
                        ProHomeSubTot1 = Nothing
                        ProTot1 = Nothing
                        CAETot1 = Nothing
                        ClassTestTot1 = Nothing
                        ProTot2 = Nothing
                        CAETot2 = Nothing
                        ClassTestTot2 = Nothing
                        CAETot3 = Nothing
                        ProTot3 = Nothing
                        ProHomeSubTot = Nothing

                    End If



                    If CurrentTotalClassScorePercent IsNot Nothing Or EndOfTermScore IsNot Nothing Then
                        ' The overall total adds the class-score share and the exam share. For
                        ' example, 21 + 56.00 gives 77.
                        Percent2 = EmptyStringToZero(CurrentTotalClassScorePercent) + EmptyStringToZero(EndOfTermScore)
                    Else
                        Percent2 = Nothing
                    End If

                    'INSERT HERE
                    'NOTE THAT TO IMPROVE PERFORMANCE , FIRST CHECK IF RECORD IS ALREADY THERE BEFORE EXECUTING INSERT OR UPDATE STATEMENT

                    If GetCAScore(cboTerm.Text, SelectCAOptions.txtSubjectID.Text, cboAcademicYear.Text, SelectCAOptions.cboClass.Text, CStr(dgvCA.Rows(aa).Cells("colStudentID").Value)) = False Then
                        ' New record. The percentage option's id goes into Program, which is what
                        ' GetPercentageUsed reads back.
                        Str = "INSERT INTO ContinuousAssessment(cae_SubTotal,ClassTest_SubTotal,Pro_Home_SubTotal,TotalClassScore,TotalclassscorePercentage," & _
                            "EndofTermScore,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear,EnteredBy,Class,Program,subjecttype,house,programme,student_id) VALUES (" & _
                            DBText(ProHomeSubTot) & "," & _
                            DBText(CAETot3) & "," & _
                            DBText(ProTot3) & "," & _
                            DBText(Index) & "," & _
                            DBText(CurrentTotalClassScorePercent) & "," & _
                            DBText(dgvCA.Rows(aa).Cells("colExam").Value) & "," & _
                            DBText(EndOfTermScore) & "," & _
                            DBText(Percent2) & "," & _
                            DBText(dgvCA.Rows(aa).Cells("colRemark").Value) & "," & _
                            DBText(SelectCAOptions.txtSubjectID.Text) & "," & _
                            DBText(cboTerm.Text) & "," & _
                            DBText(cboAcademicYear.Text) & "," & _
                            DBText(General.LoggedInUserName) & "," & _
                            DBCombo(SelectCAOptions.cboClass) & "," & _
                            DBCombo(cboPercentageType) & "," & _
                            DBText(SelectCAOptions.lblsubjecttype.Text) & "," & _
                            DBText(House) & "," & _
                            DBText(programme) & "," & _
                            DBText(dgvCA.Rows(aa).Cells("colStudentID").Value) & _
                            ")"
                        ExecuteSQLReturn(Str)


                    Else 'record exists so execute update statement
                        ' Existing record, matched on term, subject, year, class and student id.
                        ' Unlike the INSERT, OverAllTotalPercentage goes through DBNum here.
                        Str = "UPDATE continuousassessment SET cae_SubTotal = " & DBText(ProHomeSubTot) & ",ClassTest_SubTotal = " & _
                              DBText(CAETot3) & ",Pro_Home_SubTotal = " & _
                              DBText(ProTot3) & ",TotalClassScore =" & DBText(Index) & _
                              ",TotalclassscorePercentage = " & DBText(CurrentTotalClassScorePercent) & _
                              ",EndofTermScorePercentage = " & DBText(EndOfTermScore) & _
                              ",EndofTermScore =" & DBText(dgvCA.Rows(aa).Cells("colExam").Value) & _
                              ",OverAllTotalPercentage = " & DBNum(Percent2) & _
                              ",Remark = " & DBText(dgvCA.Rows(aa).Cells("colRemark").Value) & _
                              ",subjecttype = " & DBText(SelectCAOptions.lblsubjecttype.Text) & _
                              ",Class = " & DBCombo(SelectCAOptions.cboClass) & _
                              ",AcademicYear = " & DBText(cboAcademicYear.Text) & _
                              ",Program = " & DBCombo(cboPercentageType) & _
                              ",EnteredBy = " & DBText(General.LoggedInUserName) & _
                              ",House = " & DBText(House) & _
                              ",Programme = " & DBText(programme) & _
                            ",Term = " & DBText(cboTerm.Text) & _
                            " WHERE Term = " & DBText(cboTerm.Text) & _
                            " AND subject = " & DBText(SelectCAOptions.txtSubjectID.Text) & _
                            " AND AcademicYear=" & DBText(cboAcademicYear.Text) & _
                            " AND Class=" & DBCombo(SelectCAOptions.cboClass) & _
                            " AND Student_ID=" & DBText(dgvCA.Rows(aa).Cells("colStudentID").Value)
                        ExecuteSQL(Str)
                    End If

                    ' Cleared so that one row's sub-scores cannot carry into the next row, whose
                    ' branches may leave them unset.
                    CAETot3 = Nothing
                    ProTot3 = Nothing
                    ProHomeSubTot = Nothing
                    EndOfTermScore = Nothing
                    CurrentTotalClassScorePercent = Nothing
                    CAESubTot = Nothing
                    ClassTestSubTot = Nothing
                    CAETot = Nothing
                    ProTot = Nothing
                    ProHomeSubTot1 = Nothing
                    ProTot1 = Nothing
                    CAETot1 = Nothing
                    ClassTestTot1 = Nothing
                    ProTot2 = Nothing
                    CAETot2 = Nothing
                    ClassTestTot2 = Nothing

                End If
            Next aa

            ' Reached only after every row was written. The True return lets the callers go on to
            ' ranking.
            MsgBox("Scores Saved", MsgBoxStyle.OkOnly, "ElneTec")
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
            ' A failure stops the caller before positions are recalculated.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Recomputes a row's shares, overall total and remark when focus enters column 7 (class-score
    ''' share) or column 9 (exam share). Editing a score does not refresh these until one of those
    ''' columns is entered.
    ''' </summary>
    Private Sub dgvCA_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _
        dgvCA.CellEnter
        Dim ProjectScore As Decimal
        Dim ClassTestScore As Decimal
        Dim HomeWorkScore As Decimal
        Dim CurrentTotal As Decimal
        Dim Total As Decimal
        Dim Total2 As Decimal

        If dgvCA.CurrentCell.ColumnIndex = 7 Then
            If dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colProject").Value IsNot Nothing _
            Or dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colClassTest").Value IsNot Nothing _
            Or dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colHomeWork").Value IsNot Nothing Then

                ProjectScore = EmptyStringToZero(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colProject").Value)
                ClassTestScore = EmptyStringToZero(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colClassTest").Value)
                HomeWorkScore = EmptyStringToZero(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colHomeWork").Value)
                CurrentTotal = ProjectScore + ClassTestScore + HomeWorkScore
                ' (Percentage1 × sum / 100) / 3 equals the sum × Percentage1 / 300 used in EditCA
                ' and SaveFormData. For example, 210 with Percentage1 = 30 gives 21.
                dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colTotalIA").Value = ((Percentage1 * CurrentTotal) / 100) / 3
                Total = ((Percentage1 * CurrentTotal) / 100) / 3
                ' "0.##" drops trailing zeros, so 21 + 56 shows as "77" and 20.666 shows as
                ' "20.67". That text is then converted to a Decimal for GetRemark.
                dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colOverTotal").Value = String.Format("{0:0.##}", Total + EmptyStringToZero(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colTotalExamPercentage").Value))
                dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colRemark").Value = GetRemark(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colOverTotal").Value)
            End If
        End If

        If dgvCA.CurrentCell.ColumnIndex = 9 Then
            If dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colExam").Value IsNot Nothing Then
                Dim Exam As Decimal = EmptyStringToZero(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colExam").Value)
                ' Exam share as in SaveFormData. For example, exam 80 with Percentage2 = 70 gives
                ' 56.
                dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colTotalExamPercentage").Value = (Percentage2 * Exam) / 100
                Total2 = (Percentage2 * Exam) / 100
                dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colOverTotal").Value = String.Format("{0:0.##}", EmptyStringToZero(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colTotalIA").Value) + Total2)
                dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colRemark").Value = GetRemark(dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colOverTotal").Value)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Maps a score to the remark of the first band, in numbered order, whose inclusive range
    ''' contains it. A score that no band covers returns Nothing.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String

        Dim Str As String
        Dim Remark As String

        Try
            ' The band table is reread on every call, so changes to the Grade table show up on the
            ' next remark.
            GetGradeSystem(lblClass.Text)

            If Score >= lower1 And Score <= upper1 Then
                Remark = grade1
                Return Remark
            End If
            If Score >= lower2 And Score <= upper2 Then
                Remark = grade2
                Return Remark
            End If
            If Score >= lower3 And Score <= upper3 Then
                Remark = grade3
                Return Remark
            End If
            If Score >= lower4 And Score <= upper4 Then
                Remark = grade4
                Return Remark
            End If
            If Score >= lower5 And Score <= upper5 Then
                Remark = grade5
                Return Remark
            End If
            If Score >= lower6 And Score <= upper6 Then
                Remark = grade6
                Return Remark
            End If

            If Score >= lower7 And Score <= upper7 Then
                Remark = grade7
                Return Remark
            End If
            If Score >= lower8 And Score <= upper8 Then
                Remark = grade8
                Return Remark
            End If

            If Score >= lower9 And Score <= upper9 Then
                Remark = grade9
                Return Remark
            End If

            If Score >= lower10 And Score <= upper10 Then
                Remark = grade10
                Return Remark
            End If
            If Score >= lower11 And Score <= upper11 Then
                Remark = grade11
                Return Remark
            End If

            If Score >= lower12 And Score <= upper12 Then
                Remark = grade12
                Return Remark
            End If
            If Score >= lower13 And Score <= upper13 Then
                Remark = grade13
                Return Remark
            End If

            If Score >= lower14 And Score <= upper14 Then
                Remark = grade14
                Return Remark
            End If
            If Score >= lower15 And Score <= upper15 Then
                Remark = grade15
                Return Remark
            End If

            If Score >= lower16 And Score <= upper16 Then
                Remark = grade16
                Return Remark
            End If
            If Score >= lower17 And Score <= upper17 Then
                Remark = grade17
                Return Remark
            End If
            If Score >= lower18 And Score <= upper18 Then
                Remark = grade18
                Return Remark
            End If
            If Score >= lower19 And Score <= upper19 Then
                Remark = grade19
                Return Remark
            End If
            If Score >= lower20 And Score <= upper20 Then
                Remark = grade20
                Return Remark
            End If

            Return Remark
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Loads the first 20 rows of the Grade table, in the order the server returns them, into bands
    ''' 1 to 20. Rows after the twentieth are ignored. With fewer rows, the higher bands keep their
    ''' earlier values.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)
        Dim MyReader As SqlDataReader
        Dim ctr As Integer = 1
        ' Takes at most the first three characters of the class name.
        Dim charstart As String = Strings.Left(studentclass, 3)
        ' For example, a class name "Form 1A" becomes "For %". That pattern does not enter the
        ' query below, which reads the whole Grade table.
        studentclass = charstart + " %"

        Try
            Dim Gart As String = "SELECT * FROM grade"
            MyReader = General.CreateReader(Gart)
            While MyReader.Read
                If ctr = 1 Then
                    grade1 = MyReader("Comment")
                    lower1 = MyReader("lower_range")
                    upper1 = MyReader("upper_range")
                End If

                If ctr = 2 Then
                    grade2 = MyReader("Comment")
                    lower2 = MyReader("lower_range")
                    upper2 = MyReader("upper_range")
                End If

                If ctr = 3 Then
                    grade3 = MyReader("Comment")
                    lower3 = MyReader("lower_range")
                    upper3 = MyReader("upper_range")
                End If
                If ctr = 4 Then
                    grade4 = MyReader("Comment")
                    lower4 = MyReader("lower_range")
                    upper4 = MyReader("upper_range")
                End If
                If ctr = 5 Then
                    grade5 = MyReader("Comment")
                    lower5 = MyReader("lower_range")
                    upper5 = MyReader("upper_range")
                End If
                If ctr = 6 Then
                    grade6 = MyReader("Comment")
                    lower6 = MyReader("lower_range")
                    upper6 = MyReader("upper_range")
                End If
                If ctr = 7 Then
                    grade7 = MyReader("Comment")
                    lower7 = MyReader("lower_range")
                    upper7 = MyReader("upper_range")
                End If

                If ctr = 8 Then
                    grade8 = MyReader("Comment")
                    lower8 = MyReader("lower_range")
                    upper8 = MyReader("upper_range")
                End If

                If ctr = 9 Then
                    grade9 = MyReader("Comment")
                    lower9 = MyReader("lower_range")
                    upper9 = MyReader("upper_range")
                End If

                If ctr = 10 Then
                    grade10 = MyReader("Comment")
                    lower10 = MyReader("lower_range")
                    upper10 = MyReader("upper_range")
                End If

                If ctr = 11 Then
                    grade11 = MyReader("Comment")
                    lower11 = MyReader("lower_range")
                    upper11 = MyReader("upper_range")
                End If
                If ctr = 12 Then
                    grade12 = MyReader("Comment")
                    lower12 = MyReader("lower_range")
                    upper12 = MyReader("upper_range")
                End If
                If ctr = 13 Then
                    grade13 = MyReader("Comment")
                    lower13 = MyReader("lower_range")
                    upper13 = MyReader("upper_range")
                End If
                If ctr = 14 Then
                    grade14 = MyReader("Comment")
                    lower14 = MyReader("lower_range")
                    upper14 = MyReader("upper_range")
                End If
                If ctr = 15 Then
                    grade15 = MyReader("Comment")
                    lower15 = MyReader("lower_range")
                    upper15 = MyReader("upper_range")
                End If
                If ctr = 16 Then
                    grade16 = MyReader("Comment")
                    lower16 = MyReader("lower_range")
                    upper16 = MyReader("upper_range")
                End If
                If ctr = 17 Then
                    grade17 = MyReader("Comment")
                    lower17 = MyReader("lower_range")
                    upper17 = MyReader("upper_range")
                End If
                If ctr = 18 Then
                    grade18 = MyReader("Comment")
                    lower18 = MyReader("lower_range")
                    upper18 = MyReader("upper_range")
                End If
                If ctr = 19 Then
                    grade19 = MyReader("Comment")
                    lower19 = MyReader("lower_range")
                    upper19 = MyReader("upper_range")
                End If
                If ctr = 20 Then
                    grade20 = MyReader("Comment")
                    lower20 = MyReader("lower_range")
                    upper20 = MyReader("upper_range")
                End If

                ' ctr numbers the rows from 1, so the Nth row read fills band N.
                ctr += 1
            End While
            Me.Cursor = Cursors.Default
            MyReader.Close()
            MyReader = Nothing


        Catch ex As Exception
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
        End Try
    End Sub

    ''' <summary>
    ''' get the percentages for doing continuous assessment evaluation
    ''' </summary>

    Private Sub GetCAPercentage()
        ' Each entry shows the two percentages joined by " and " and carries percentage_id as its
        ' value. A failure is reported through GeneralError and the reader is closed.
        On Error GoTo L0

        Dim Str As String
        Dim MyReader As SqlDataReader

        Str = "SELECT * FROM percentage"
        MyReader = General.CreateReader(Str)
        While MyReader.Read
            cboPercentageType.Items.Add(New ListItemData(General.DBGetText(MyReader("percentage1")) + " and " + General.DBGetText(MyReader("percentage2")), General.DBGetInteger(MyReader("percentage_id"))))
        End While
        MyReader.Close()
        MyReader = Nothing
        Exit Sub
L0:
        General.GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        On Error Resume Next
        If MyReader IsNot Nothing Then
            MyReader.Close()
            MyReader = Nothing
        End If
    End Sub
    'Treats an empty string as zero so that it can be added
    Public Function EmptyStringToZero(ByVal arg1 As String) As Double
        ' The argument converts to Double on return, so "12.5" gives 12.5. Under VB string
        ' comparison Nothing equals String.Empty, so Nothing also gives 0.
        Dim Sum As Object
        Sum = 0
        If arg1 <> String.Empty Then Sum = arg1
        Return Sum
    End Function

    Private Sub GetCAPercentage1()
        ' Reads the class-score weight for the selected option. If no row is found, Percentage1
        ' keeps its previous value.
        On Error GoTo L0
        Dim Str As String
        Dim MyReader As SqlDataReader

        Str = "SELECT Percentage1 FROM percentage WHERE Percentage_ID=" & DBCombo(cboPercentageType)
        MyReader = General.CreateReader(Str)
        While MyReader.Read
            Percentage1 = General.DBGetDecimal(MyReader("percentage1"))
        End While
        MyReader.Close()
        MyReader = Nothing
        Exit Sub
L0:
        General.GeneralError("EnterCA.GetCAPercentage1", Err.GetException)
        On Error Resume Next
        If MyReader IsNot Nothing Then
            MyReader.Close()
            MyReader = Nothing
        End If
    End Sub
    Private Sub GetCAPercentage2()
        ' Reads the exam weight for the selected option. If no row is found, Percentage2 keeps its
        ' previous value.
        On Error GoTo L0

        Dim Str As String
        Dim MyReader As SqlDataReader


        Str = "SELECT Percentage2 FROM percentage WHERE Percentage_ID=" & DBCombo(cboPercentageType)
        MyReader = General.CreateReader(Str)
        While MyReader.Read
            Percentage2 = General.DBGetDecimal(MyReader("percentage2"))
        End While
        MyReader.Close()
        MyReader = Nothing
        Exit Sub
L0:
        General.GeneralError("EnterCA.GetCAPercentage2", Err.GetException)
        On Error Resume Next
        If MyReader IsNot Nothing Then
            MyReader.Close()
            MyReader = Nothing
        End If
    End Sub

    Private Sub dgvCA_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgvCA.CellLeave

    End Sub


    ''' <summary>
    ''' Checks the editable score columns: 4 homework, 5 class test, 6 project and 8 exam. An empty
    ''' value passes, while a non-numeric value or one above 100 cancels the edit with a message.
    ''' </summary>
    Private Sub dgvCA_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCA.CellValidating

        ' Rows without a student id are not checked.
        If dgvCA.Rows(dgvCA.CurrentRow.Index).Cells("colStudentID").Value IsNot Nothing Then
            If dgvCA.CurrentCell.ColumnIndex = 4 Then
                ' Don't try to validate the 'new row' until finished
                ' editing since there is not any point in validating its initial value.
                If dgvCA.Rows(e.RowIndex).IsNewRow Then
                    Return
                End If
                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")

                    Else
                        ' Only the upper limit is enforced, so a negative number such as -5 is
                        ' accepted.
                        If Val(e.FormattedValue.ToString()) > 100 Then
                            e.Cancel = True
                            MsgBox("Home Work score cannot be greater 100. You entered " + e.FormattedValue.ToString, MsgBoxStyle.OkOnly, "ElneTec")

                        End If

                    End If


                End If
            End If
            If dgvCA.CurrentCell.ColumnIndex = 5 Then

                ' Don't try to validate the 'new row' until finished
                ' editing since there is not any point in validating its initial value.
                If dgvCA.Rows(e.RowIndex).IsNewRow Then

                    Return
                End If
                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")

                    Else
                        If Val(e.FormattedValue.ToString()) > 100 Then
                            e.Cancel = True
                            MsgBox("Class Test Score cannot be greater 100. You entered " + e.FormattedValue.ToString, MsgBoxStyle.OkOnly, "ElneTec")

                        End If

                    End If

                End If
            End If
            If dgvCA.CurrentCell.ColumnIndex = 6 Then
                ' Don't try to validate the 'new row' until finished
                ' editing since there is not any point in validating its initial value.
                If dgvCA.Rows(e.RowIndex).IsNewRow Then

                    Return
                End If
                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")

                    Else
                        If Val(e.FormattedValue.ToString()) > 100 Then
                            e.Cancel = True
                            MsgBox("Project Score cannot be greater 100. You entered " + e.FormattedValue.ToString, MsgBoxStyle.OkOnly, "ElneTec")

                        End If

                    End If

                End If
            End If
            If dgvCA.CurrentCell.ColumnIndex = 8 Then

                ' Don't try to validate the 'new row' until finished
                ' editing since there is not any point in validating its initial value.
                If dgvCA.Rows(e.RowIndex).IsNewRow Then
                    Return
                End If
                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")

                    Else
                        If Val(e.FormattedValue.ToString()) > 100 Then
                            e.Cancel = True
                            MsgBox("Class Score cannot be greater 100. You entered " + e.FormattedValue.ToString, MsgBoxStyle.OkOnly, "ElneTec")

                        End If

                    End If

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs the same save and ranking sequence as btnSave_Click, but without ValidateFormData or
    ''' the class-position steps.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SaveFormData() = False Then Exit Sub
        ScoreEdited = False

        'GET THE NO ON ROLL ARRAY
        GetStudentCount()

        'GET POSITIONS AND ARRAY, TAKING NO ON ROLL
        'SAVE NO ON ROLL TOO
        ArrangePositions()

        'ONCE YOU PROCESS THE DATA GRID VIEW, SAVE, IMMEDIATELY AFTER SAVING, 
        'UPDATE POSITIONS
        UpdatePositions() 'BY CALLING THIS METHOD

    End Sub

    Private Sub dgvCA_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvCA.EditingControlShowing
        ' Opening an editor counts as an edit, even if the value is left unchanged.
        ScoreEdited = True
    End Sub

    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged

        ' Rebuilds the grid for the new term in the same way as Load, resetting RowCounter first
        ' so the numbering starts at 1.
        dgvCA.Rows.Clear()
        RowCounter = 1
        ' Recreates the delete-icon column before the rows are added.
        GetIcons()
        If GetCADetailsCount() = True Then
            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()

        Else
            GetCADetails()

        End If

    End Sub
    ''' <summary>
    ''' Adds a frozen delete-icon column whose new-row image comes from DefaultImageCell. It is
    ''' shown only to administrators, and only when records exist for the selection.
    ''' </summary>
    Private Sub GetIcons()
        Try
            ''''''''''''''''''''''''''''Delete Button'''''''''''''''''''''''''''''''''''''''''''
            Dim ColumnImgUsers1 As New System.Windows.Forms.DataGridViewImageColumn
            ColumnImgUsers1.ImageLayout = DataGridViewImageCellLayout.Normal
            ColumnImgUsers1.Image = My.Resources.delete_on
            'bcoz the default value is not in DataGridView it is in the DataGridViewButtonCell control
            ColumnImgUsers1.CellTemplate = New DefaultImageCell
            ColumnImgUsers1.Name = "colDeleteIcon"
            ' Removed first so that repeated term changes do not stack duplicate columns.
            If dgvCA.Columns.Contains("colDeleteIcon") Then dgvCA.Columns.Remove("colDeleteIcon")
            dgvCA.Columns.Add(ColumnImgUsers1)
            ColumnImgUsers1.Width = 26
            ColumnImgUsers1.Frozen = True


            If General.LoggedInGroupID <> enGroupID.Group_Administrator Then
                'if you are not admin, make the delete button invisible 
                ColumnImgUsers1.Visible = False
            End If


            ' This block sets the final visibility and replaces the one set just above.
            If GetCADetailsCount() = False Then
                ColumnImgUsers1.Visible = False
            Else
                ColumnImgUsers1.Visible = (General.LoggedInGroupID = enGroupID.Group_Administrator)
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
        End Try


    End Sub
    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        ' Rebuilds the grid for the new year, in the same way as the term handler but without
        ' recreating the icon column.
        dgvCA.Rows.Clear()
        RowCounter = 1
        If GetCADetailsCount() = True Then
            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()

        Else
            GetCADetails()

        End If
    End Sub
    ''' <summary>
    ''' Requires a term, a year and a percentage option before saving, and focuses the first one
    ''' missing.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        If cboTerm.SelectedIndex = -1 Then
            MsgBox("Please select Term", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Return False
        ElseIf cboAcademicYear.SelectedIndex = -1 Then
            MsgBox("Please select Academic Year", MsgBoxStyle.Exclamation, "ElneTec")
            cboAcademicYear.Focus()
            Return False
        ElseIf cboPercentageType.SelectedIndex = -1 Then
            MsgBox("Please select Percentage to use.", MsgBoxStyle.Exclamation, "ElneTec")
            cboPercentageType.Focus()
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Asks for a printer, then sets up MyPrintDocument and a DataGridViewPrinter over dgvCA with
    ''' the form's title. Returns False if the dialog is cancelled.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean

        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If Not (MyPrintDialog.ShowDialog() = DialogResult.OK) Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Continuous Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 on each side is 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)

        '   Define the MyDataGridViewPrinter
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvCA, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True

    End Function

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click

        ' The preview uses the document and printer just configured, and the dialog is disposed
        ' once it closes.
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If

    End Sub

    ''' <summary>
    ''' Set by SetupThePrinting and used by PrintPage, so a page cannot be printed before setup
    ''' succeeds.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' DrawDataGridView reports whether rows remain. Setting HasMorePages raises PrintPage
        ' again for the next page.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Saves, then recounts records so IntCounter and PositionArray match what was written, ranks
    ''' them, and writes the positions. The class-level steps that follow use lblClassID, the
    ''' selected term and year, and the IntCounter left by GetStudentCount.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        ScoreEdited = False
        GetStudentCount()
        ArrangePositions()
        UpdatePositions()
        'FIRST UPDATE THE POSITIONS IN GENERAL SUBJECT FORM -- CAUSE CLASS AVERAGE IN THERE
        ArrayCount1(lblClassID.Text)
        GetPosition(lblClassID.Text, cboTerm.Text, cboAcademicYear.Text)

        ' AFTER, UPDATE CURRENT SUBJECT POSITION, MANY METHODS IN HERE EXIST
        UpdateClassPositions()

    End Sub

    Private Sub cboPercentageType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPercentageType.SelectedIndexChanged
        ' Both weights are reloaded and shown in the column headers, for example "30% of Class
        ' Score" and "70% of Exam Score".
        GetCAPercentage1()
        GetCAPercentage2()
        dgvCA.Columns("colTotalIA").HeaderText = Percentage1 & "% of Class Score"
        dgvCA.Columns("colTotalExamPercentage").HeaderText = Percentage2 & "% of Exam Score"
    End Sub

    ''' <summary>
    ''' Writes class positions to continuousassessment for IntCounter rows. The term, year, class
    ''' and position come from ClassPositionArray, while the student id comes from PositionArray at
    ''' the same index.
    ''' </summary>
    Private Sub UpdateClassPositions()
        Dim Str As String
        Dim Count As Integer
        Count = IntCounter - 1
        Try
            For s = 0 To Count
                Str = "UPDATE continuousassessment SET ClassPosition =" & DBNum(ClassPositionArray(s, 4)) & " WHERE Term=" & DBText(ClassPositionArray(s, 1)) & " AND AcademicYear=" & DBText(ClassPositionArray(s, 2)) & " AND Class=" & DBNum(ClassPositionArray(s, 3)) & " AND Student_ID=" & DBText(PositionArray(s, 0))
                ExecuteSQLReturn(Str)
            Next s
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mess As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(mess)
        End Try
    End Sub
    ''' <summary>
    ''' Image cell whose new-row value is the delete icon, so rows added to the grid show that icon
    ''' in colDeleteIcon.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.delete_on
            End Get
        End Property
    End Class


End Class
