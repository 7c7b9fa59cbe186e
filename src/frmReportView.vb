Option Compare Text
Imports System.Drawing.Printing
Imports System.Data.SqlClient

''' <summary>
''' Shows one subject's class report for a chosen term and academic year in the dgvCA grid, and
''' prints it. Me.Tag picks the data source: "ReadOnly" reads the past-student tables and views, and
''' "Modify" reads the current ones using the SelectCAOptions selections. Any other Tag value reads
''' the current ones using frmFindCA's selections. Load fills the lists and the grade bands, and
''' each change of term or year refills the grid.
''' </summary>
Public Class frmReportView
    'Error logging 
    Private el As New ErrorLogger
    ''' <summary>
    ''' The dialog that opened this view: SelectCAOptions, or frmFindCA, which sets itself here for
    ''' Find. The class and subject read through this name are the ones picked there (late bound,
    ''' so those controls are Public on both dialogs).
    ''' </summary>
    Friend SelectCAOptions As Object = My.Forms.SelectCAOptions
    'Variables to store the different percentage weights used in continuous assessment 
    Private Percentage1 As Decimal
    Private Percentage2 As Decimal
    'Counter to increase counter used in a particular resultset from the DB 
    Private RowCounter As Short = 1
    'Variable Used for counting 
    Private Counter As Integer
    ''' <summary>
    ''' Holds the last count read by GetStudentInClass or GetStudentCount. ArrayCount sizes
    ''' PositionArray from it.
    ''' </summary>
    Private IntCounter As Integer

    ''' <summary>
    ''' SetupThePrinting creates this and MyPrintDocument_PrintPage reads it, so PrintPage depends
    ''' on SetupThePrinting having run. Both print handlers and both preview handlers call
    ''' SetupThePrinting first.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    'Variables to store the different grades and their upper and lower marks bounds 
    Private PositionArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' GetGradeSystem fills these twenty grade slots in the order the grade table returns its rows:
    ''' slot N takes the Nth row's grade text. Slots with no row keep Nothing.
    ''' </summary>
    Private grade1 As String
    Private grade2 As String
    Private grade3 As String
    Private grade4 As String
    Private grade5 As String
    Private grade6 As String
    Private grade7 As String
    Private grade8 As String
    Private grade9 As String
    Private grade10 As String
    Private grade11 As String
    Private grade12 As String
    Private grade13 As String
    Private grade14 As String
    Private grade15 As String
    Private grade16 As String
    Private grade17 As String
    Private grade18 As String
    Private grade19 As String
    Private grade20 As String

    ''' <summary>
    ''' Inclusive lower mark bound of each grade slot, which GetGrade compares against the rounded
    ''' score. Unfilled slots keep 0.
    ''' </summary>
    Private lower1 As Decimal
    Private lower2 As Decimal
    Private lower3 As Decimal
    Private lower4 As Decimal
    Private lower5 As Decimal
    Private lower6 As Decimal
    Private lower7 As Decimal
    Private lower8 As Decimal
    Private lower9 As Decimal
    Private lower10 As Decimal
    Private lower11 As Decimal
    Private lower12 As Decimal
    Private lower13 As Decimal
    Private lower14 As Decimal
    Private lower15 As Decimal
    Private lower16 As Decimal
    Private lower17 As Decimal
    Private lower18 As Decimal
    Private lower19 As Decimal
    Private lower20 As Decimal


    ''' <summary>
    ''' Inclusive upper mark bound of each grade slot: a score equal to upperN still earns gradeN.
    ''' </summary>
    Private upper1 As Decimal
    Private upper2 As Decimal
    Private upper3 As Decimal
    Private upper4 As Decimal
    Private upper5 As Decimal
    Private upper6 As Decimal
    Private upper7 As Decimal
    Private upper8 As Decimal
    Private upper9 As Decimal
    Private upper10 As Decimal
    Private upper11 As Decimal
    Private upper12 As Decimal
    Private upper13 As Decimal
    Private upper14 As Decimal
    Private upper15 As Decimal
    Private upper16 As Decimal
    Private upper17 As Decimal
    Private upper18 As Decimal
    Private upper19 As Decimal
    Private upper20 As Decimal

    ''' <summary>
    ''' The class and subject are read through SelectCAOptions, which may be frmFindCA. lblSubject
    ''' and lblClass, set here, also build the window title that later heads the printout.
    ''' </summary>
    Private Sub frmReportView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = General.Theme
        ' Selecting the first year inside GetAcademicYear raises
        ' cboAcademicYear_SelectedIndexChanged. The grid-filling path therefore runs here, before
        ' the percentage list and the grade bands below are loaded.
        GetAcademicYear()
        GetCAPercentage()
        lblClass.Text = SelectCAOptions.cboClass.Text
        lblTeacher.Text = General.LoggedInUserName
        lblNumberRoll.Text = ""
        lblSubject.Text = SelectCAOptions.txtSubject.Text
        ' Removes any rows the year selection above already added.
        dgvCA.Rows.Clear()
        GetNumberOnRoll()
        Me.Text = lblSubject.Text & " Class Report for " & lblClass.Text
        GetGradeSystem()
        Dim ClassTotal As Short
        ' A count of zero leaves the grid disabled, whether the class is empty or the count query
        ' failed and returned 0.
        ClassTotal = GetStudentInClass()
        If ClassTotal <> 0 Then
            dgvCA.Enabled = True
            dgvCA.AllowUserToAddRows = False
        Else
            dgvCA.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Counts the rows in Student for the picked class whatever the Tag, and puts the number in
    ''' lblNumberRoll. COUNT(*) returns a single row, so the loop body runs once.
    ''' </summary>
    Private Sub GetNumberOnRoll()
        Dim SQl As String
        SQl = "SELECT Count(*) As NoOnRoll FROM Student WHERE Class=" & General.DBCombo(SelectCAOptions.cboClass)
        Dim dr As SqlDataReader
        dr = General.CreateReader(SQl)
        Do While dr.Read
            lblNumberRoll.Text = General.DBGetInteger(dr("NoOnRoll"))
        Loop
        dr.Close()
        dr = Nothing
    End Sub

    ''' <summary>
    ''' Fills cboAcademicYear newest first, so index 0 is the latest year. The Year table needs at
    ''' least one row, because setting SelectedIndex to 0 on an empty list raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub GetAcademicYear()
        cboAcademicYear.Items.Clear()
        Dim SQL, MyString As String
        Dim dr As SqlDataReader
        SQL = "SELECT DISTINCT academicyear FROM Year ORDER BY AcademicYear DESC"
        dr = General.CreateReader(SQL)
        Do While dr.Read
            MyString = dr("academicyear").ToString
            cboAcademicYear.Items.Add(MyString)
        Loop
        dr.Close()
        dr = Nothing
        cboAcademicYear.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Maps up to twenty rows of the grade table into the numbered slots. With no ORDER BY, which
    ''' row lands in which slot depends on the order the server returns. That order matters because
    ''' GetGrade lets a later slot win when ranges overlap.
    ''' </summary>
    Private Sub GetGradeSystem()
        'This function reads in all the grades from the Grade table from the database and displays them into the program 
        Dim SQl As String
        Dim dr As SqlDataReader
        Dim Counter As Integer
        Counter = 1
        ' A failed read or cast jumps to GetError, for example a NULL bound that CType cannot turn
        ' into Decimal. Slots filled before the failure keep their values.
        On Error GoTo GetError
        SQl = "SELECT * FROM grade"
        dr = General.CreateReader(SQl)
        While dr.Read
            If Counter = 1 Then
                grade1 = CType(dr("grade"), String)
                lower1 = CType(dr("lower_range"), Decimal)
                upper1 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 2 Then
                grade2 = CType(dr("grade"), String)
                lower2 = CType(dr("lower_range"), Decimal)
                upper2 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 3 Then
                grade3 = CType(dr("grade"), String)
                lower3 = CType(dr("lower_range"), Decimal)
                upper3 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 4 Then
                grade4 = CType(dr("grade"), String)
                lower4 = CType(dr("lower_range"), Decimal)
                upper4 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 5 Then
                grade5 = CType(dr("grade"), String)
                lower5 = CType(dr("lower_range"), Decimal)
                upper5 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 6 Then
                grade6 = CType(dr("grade"), String)
                lower6 = CType(dr("lower_range"), Decimal)
                upper6 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 7 Then
                grade7 = CType(dr("grade"), String)
                lower7 = CType(dr("lower_range"), Decimal)
                upper7 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 8 Then
                grade8 = CType(dr("grade"), String)
                lower8 = CType(dr("lower_range"), Decimal)
                upper8 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 9 Then
                grade9 = CType(dr("grade"), String)
                lower9 = CType(dr("lower_range"), Decimal)
                upper9 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 10 Then
                grade10 = CType(dr("grade"), String)
                lower10 = CType(dr("lower_range"), Decimal)
                upper10 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 11 Then
                grade11 = CType(dr("grade"), String)
                lower11 = CType(dr("lower_range"), Decimal)
                upper11 = CType(dr("upper_range"), Decimal)
            End If


            If Counter = 12 Then
                grade12 = CType(dr("grade"), String)
                lower12 = CType(dr("lower_range"), Decimal)
                upper12 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 13 Then
                grade13 = CType(dr("grade"), String)
                lower13 = CType(dr("lower_range"), Decimal)
                upper13 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 14 Then
                grade14 = CType(dr("grade"), String)
                lower14 = CType(dr("lower_range"), Decimal)
                upper14 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 15 Then
                grade15 = CType(dr("grade"), String)
                lower15 = CType(dr("lower_range"), Decimal)
                upper15 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 16 Then
                grade16 = CType(dr("grade"), String)
                lower16 = CType(dr("lower_range"), Decimal)
                upper16 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 17 Then
                grade17 = CType(dr("grade"), String)
                lower17 = CType(dr("lower_range"), Decimal)
                upper17 = CType(dr("upper_range"), Decimal)
            End If


            If Counter = 18 Then
                grade18 = CType(dr("grade"), String)
                lower18 = CType(dr("lower_range"), Decimal)
                upper18 = CType(dr("upper_range"), Decimal)
            End If

            If Counter = 19 Then
                grade19 = CType(dr("grade"), String)
                lower19 = CType(dr("lower_range"), Decimal)
                upper19 = CType(dr("upper_range"), Decimal)
            End If
            If Counter = 20 Then
                grade20 = CType(dr("grade"), String)
                lower20 = CType(dr("lower_range"), Decimal)
                upper20 = CType(dr("upper_range"), Decimal)
            End If
            ' Counter advances on every row, so the twenty-first and later rows are read but match
            ' no slot.
            Counter = Counter + 1
        End While
        Me.Cursor = Cursors.Default
        dr.Close()
        dr = Nothing
        Exit Sub
GetError:
        General.GeneralError("AddStudent.FillFormWithSubjects", Err.GetException)
        ' On Error Resume Next keeps a failing Close from raising a second error inside the
        ' handler.
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the class size that Load uses to enable the grid. ReadOnly counts OldStudents,
    ''' Modify counts Student for SelectCAOptions' class, and any other Tag counts Student for
    ''' frmFindCA's class. Any exception is logged and emailed, and the method returns 0.
    ''' </summary>
    Private Function GetStudentInClass() As Integer
        'This function counts the number of students in the students table
        Dim dr As SqlDataReader
        Try
            Dim strSQL As String
            ' Option Compare Text makes these Tag tests case-insensitive. A Tag left as Nothing
            ' compares as an empty string and falls to the last branch.
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT COUNT(*) AS counter from OldStudents WHERE Class=" & General.DBCombo(SelectCAOptions.cboClass)
            ElseIf Me.Tag = "Modify" Then
                strSQL = "SELECT COUNT(*) AS counter from Student WHERE Class=" & General.DBCombo(SelectCAOptions.cboClass)
            Else
                ' This branch reads frmFindCA's default instance directly rather than going
                ' through the SelectCAOptions field.
                strSQL = "SELECT COUNT(*) AS counter from Student WHERE Class=" & General.DBCombo(frmFindCA.cboClass)


            End If

            dr = General.CreateReader(strSQL)
            Do While dr.Read
                IntCounter = General.DBGetInteger(dr("counter"))
            Loop
            dr.Close()
            dr = Nothing
            ' The count also stays in IntCounter for ArrayCount.
            Return IntCounter
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Counts students who take the subject in the class but have no CA row for that subject in any
    ''' term or year. ReadOnly and Find check against vwPastStudentCA, and Modify checks against
    ''' vwStudentCA. Any exception gives 0 without logging.
    ''' </summary>
    Private Function GetNewOrTranferedCount() As Integer
        Dim strSQL, strSQL1, strSql2 As String
        strSQL = "SELECT Student_ID from vwStudentCA where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text)
        strSQL1 = "SELECT Student_ID from vwPastStudentCA where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text)
        strSql2 = "SELECT Student_ID from vwPastStudentCA where subject=" & General.DBText(frmFindCA.txtSubjectID.Text)

        Dim dr As SqlDataReader
        Dim Count As Integer
        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from vwOldStudentSubject WHERE subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & General.DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & strSQL1 & ")"
            ElseIf Me.Tag = "Modify" Then
                ' The right-hand side is evaluated with strSQL's earlier subquery text, which is
                ' nested into the new query before the variable is overwritten.
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & General.DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & strSQL & ")"
            Else
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Class= " & General.DBCombo(frmFindCA.cboClass) & " AND Student_ID Not IN (" & strSql2 & ")"

            End If
            dr = General.CreateReader(strSQL)
            ' Each returned row adds one, and no rows leaves Count at 0.
            While dr.Read
                Count = Count + 1
            End While

            dr.Close()
            dr = Nothing
            Return Count


        Catch ex As Exception

            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Decides which grid filler runs: True when at least one CA row exists for the subject, term,
    ''' year and class. An exception is logged and emailed and the method returns False, which sends
    ''' the caller to GetCADetails.
    ''' </summary>
    Private Function GetCADetailsCount() As Boolean


        Try
            Dim strSQL As String
            Dim dr As SqlDataReader
            Dim Value As Boolean
            If Me.Tag = "ReadOnly" Then
                ' Only this branch trims Term and AcademicYear in SQL before comparing them.
                strSQL = "SELECT * from CAPastStudents where subject=" + General.DBText(SelectCAOptions.txtSubjectID.Text) + " AND Trim(Term)=" + General.DBText(cboTerm.Text) + " AND Trim(AcademicYear)=" + General.DBText(cboAcademicYear.Text) + " AND Class=" + General.DBCombo(SelectCAOptions.cboClass)
            ElseIf Me.Tag = "Modify" Then
                strSQL = "SELECT * from Continuousassessment where subject=" + General.DBText(SelectCAOptions.txtSubjectID.Text) + " AND Term=" + General.DBText(cboTerm.Text) + " AND AcademicYear=" + General.DBText(cboAcademicYear.Text) + " AND Class=" + General.DBCombo(SelectCAOptions.cboClass)
            Else
                ' The Find branch takes the term and year from frmFindCA, not from this form's
                ' combos.
                strSQL = "SELECT * from Continuousassessment where subject=" + General.DBText(frmFindCA.txtSubjectID.Text) + " AND Term=" + General.DBText(frmFindCA.cboTerm.Text) + " AND AcademicYear=" + General.DBText(frmFindCA.cboAcademicYear.Text) + " AND Class=" + General.DBCombo(frmFindCA.cboClass)
            End If


            dr = General.CreateReader(strSQL)
            ' HasRows answers without reading any row.
            Value = dr.HasRows
            dr.Close()
            dr = Nothing
            Return Value
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Counts the CA rows for the subject, term, year and class, and keeps the count in IntCounter.
    ''' It then resizes PositionArray to IntCounter + 1 rows, so 30 gives indexes 0 to 30. An
    ''' exception is logged and emailed and the method returns 0, leaving PositionArray as it was.
    ''' </summary>
    Private Function GetStudentCount() As Integer
        'This function is used to get the number of students in a class from the dtatbase - with specific continuous assessment details 
        Dim strSQL As String
        Dim dr As SqlDataReader

        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(SelectCAOptions.cboClass)
            ElseIf Me.Tag = "Modify" Then
                strSQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(SelectCAOptions.cboClass)
            Else
                strSQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Term=" & General.DBText(frmFindCA.cboTerm.Text) & " AND AcademicYear=" & General.DBText(frmFindCA.cboAcademicYear.Text) & " AND Class=" & General.DBCombo(frmFindCA.cboClass)
            End If
            dr = General.CreateReader(strSQL)
            While dr.Read
                ' The count arrives as text and becomes an Integer on assignment to IntCounter.
                IntCounter = dr("counter").ToString
            End While
            dr.Close()
            dr = Nothing
            ' ReDim without Preserve, so any stored positions are cleared.
            ReDim PositionArray(IntCounter, 5)
            Return IntCounter

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the given student has a CA row for the subject, term and year. Only
    ''' ReadOnly uses the Subject argument, Modify takes the subject from SelectCAOptions, and the
    ''' Find branch uses frmFindCA's subject, term and year instead of the arguments. Errors are
    ''' logged and emailed, and the method returns False.
    ''' </summary>
    Private Function GetCAScore(ByVal Term As String, ByVal Subject As String, ByVal AcademicYear As String, ByVal Form As String, ByVal StudentID As String) As Boolean
        'This function tells you whether ther eis a score for a particular students continuous assessment for a particular term 
        Dim strSQL As String
        Dim dr As SqlDataReader
        Dim Value As Boolean = False
        Try
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from CAPastStudents where subject=" & General.DBText(Subject) & " AND Term=" & General.DBText(Term) & " AND AcademicYear=" & General.DBText(AcademicYear) & " AND Student_ID=" & General.DBText(StudentID) & " AND Class=" & General.DBCombo(SelectCAOptions.cboClass)
            ElseIf Me.Tag = "Modify" Then
                strSQL = "SELECT * from Continuousassessment where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(Term) & " AND AcademicYear=" & General.DBText(AcademicYear) & " AND Student_ID=" & General.DBText(StudentID) & " AND Class=" & General.DBCombo(SelectCAOptions.cboClass)
            Else
                strSQL = "SELECT * from Continuousassessment where subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Term=" & General.DBText(frmFindCA.cboTerm.Text) & " AND AcademicYear=" & General.DBText(frmFindCA.cboAcademicYear.Text) & " AND Student_ID=" & General.DBText(StudentID) & " AND Class=" & General.DBCombo(frmFindCA.cboClass)
            End If
            dr = General.CreateReader(strSQL)
            Value = dr.HasRows
            dr.Close()
            dr = Nothing
            Return Value
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)
            Return False
        End Try
    End Function

    Private Sub GetCADetails()
        'This function is used to get the students act detials 
        'This function is only run when there is no Continuous assessment details which matches with the query of the students 
        'Therefore with no data in the Ca tables of the students (usually only caused in readOnly mode bcos illegal transfers are suppressed)
        'This function is used to display the students performance from other tables 
        Dim dr As SqlDataReader
        Try
            Dim strSQL As String
            Dim NewRow As DataGridViewRow
            ' A local counter starting at 1 numbers these rows. This filler runs alone on a
            ' cleared grid, so RowCounter is left untouched.
            Dim Counter As Integer = 1

            If Me.Tag = "ReadOnly" Then

                strSQL = "SELECT * from vwOldStudentSubject WHERE subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & General.DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
            ElseIf Me.Tag = "Modify" Then
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & General.DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
            Else
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Class= " & General.DBCombo(frmFindCA.cboClass) & " ORDER BY lastname asc"
            End If
            dr = General.CreateReader(strSQL)
            ' Adds one row per student with only the number, ID and name. The score, position,
            ' grade and remark cells stay empty. An empty middle name leaves two spaces between
            ' the first and last names.
            While dr.Read

                NewRow = New DataGridViewRow
                NewRow.CreateCells(dgvCA)
                With NewRow
                    .Cells(0).Value = Counter
                    .Cells(2).Value = General.DBGetText(dr("Student_Id"))
                    .Cells(3).Value = General.DBGetText(dr("firstname")) + " " + General.DBGetText(dr("middlenames")) + " " + General.DBGetText(dr("lastname"))

                End With
                dgvCA.Rows.Add(NewRow)
                Counter = Counter + 1
            End While


            Me.Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
            Exit Sub
        Catch ex As Exception
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)

        End Try
    End Sub

    ''' <summary>
    ''' Appends students who take the subject in the class but have no CA row for this term and
    ''' year, continuing RowCounter after EditCA's rows. ReadOnly checks against vwPastStudentCA and
    ''' the other modes against vwStudentCA. Errors are logged and emailed, and rows already added
    ''' stay in the grid.
    ''' </summary>
    Private Sub GetNewOrTranferedStudents()
        'This function is similar to the above except that it is used when there are students with Continuous assessment 
        Dim strSQL, strSQL1, strSql2 As String
        Dim dr As SqlDataReader
        ' All three subqueries are built up front, and only the one matching the Tag is embedded
        ' below.
        strSQL = "SELECT Student_ID from vwStudentCA where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
        strSQL1 = "SELECT Student_ID from vwPastStudentCA where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
        strSql2 = "SELECT Student_ID from vwStudentCA where subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Term=" & General.DBText(frmFindCA.cboTerm.Text) & " AND AcademicYear=" & General.DBText(frmFindCA.cboAcademicYear.Text)
        Try
            If Me.Tag = "ReadOnly" Then

                strSQL = "SELECT * from vwOldStudentSubject WHERE subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & General.DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & strSQL1 & ")"
            ElseIf Me.Tag = "Modify" Then
                ' strSQL still holds the vwStudentCA subquery built above when this right-hand
                ' side is evaluated.
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & General.DBCombo(SelectCAOptions.cboClass) & " AND Student_ID Not IN (" & strSQL & ")"
            Else
                strSQL = "SELECT * from VW_StudentSubject WHERE subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Class= " & General.DBCombo(frmFindCA.cboClass) & " AND Student_ID Not IN (" & strSql2 & ")"

            End If
            Dim NewRow As DataGridViewRow
            dr = General.CreateReader(strSQL)
            While dr.Read

                NewRow = New DataGridViewRow
                NewRow.CreateCells(dgvCA)
                With NewRow
                    .Cells(0).Value = RowCounter
                    .Cells(2).Value = General.DBGetText(dr("Student_Id"))
                    .Cells(3).Value = General.DBGetText(dr("firstname")) + " " + General.DBGetText(dr("middlenames")) + " " + General.DBGetText(dr("lastname"))

                End With
                dgvCA.Rows.Add(NewRow)
                RowCounter += 1
            End While


            Me.Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
            Exit Sub
        Catch ex As Exception
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)

        End Try
    End Sub

    ''' <summary>
    ''' Adds every student with a CA row for the subject, term, year and class, best overall
    ''' percentage first, numbering from RowCounter. Each row gets the class and exam percentages,
    ''' the overall total, the stored position, a grade from GetGrade and the remark. Errors are
    ''' logged and emailed, and rows already added remain.
    ''' </summary>
    Private Sub EditCA()
        'This is procedure used to edit a CA entry with errors 
        Dim dr As SqlDataReader
        Try
            Dim strSQL As String
            If Me.Tag = "ReadOnly" Then
                strSQL = "SELECT * from vwPastStudentCA where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
            ElseIf Me.Tag = "Modify" Then
                strSQL = "SELECT * from vwStudentCA where subject=" & General.DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(SelectCAOptions.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
            Else
                strSQL = "SELECT * from vwStudentCA where subject=" & General.DBText(frmFindCA.txtSubjectID.Text) & " AND Term=" & General.DBText(frmFindCA.cboTerm.Text) & " AND AcademicYear=" & General.DBText(frmFindCA.cboAcademicYear.Text) & " AND Class=" & General.DBCombo(frmFindCA.cboClass) & " ORDER BY OverAllTotalPercentage DESC"
            End If
            Dim NewRow As DataGridViewRow
            Dim TotalClassScore, TotalExamScore, TotalScore As String
            dr = General.CreateReader(strSQL)
            While dr.Read
                ' The three percentage cells are filled only when these checks pass. Otherwise
                ' they and the grade are left blank.
                If General.DBGetText(dr("classTest_subtotal")) IsNot Nothing Or General.DBGetText(dr("cae_subtotal")) IsNot Nothing Or General.DBGetText(dr("pro_home_subtotal")) IsNot Nothing Then


                    If General.DBGetText(dr("classTest_subtotal")) IsNot String.Empty Or General.DBGetText(dr("cae_subtotal")) IsNot String.Empty Or General.DBGetText(dr("TotalClassScorepercentage")) IsNot String.Empty Or General.DBGetText(dr("Endoftermscorepercentage")) IsNot String.Empty Or General.DBGetText(dr("pro_home_subtotal")) IsNot String.Empty Then
                        TotalClassScore = General.DBGetText(dr("TotalClassScorepercentage"))
                        TotalExamScore = General.DBGetText(dr("Endoftermscorepercentage"))
                        TotalScore = General.DBGetText(dr("OverAllTotalPercentage"))
                    Else
                        TotalClassScore = ""
                        TotalExamScore = ""
                        TotalScore = ""
                    End If
                Else
                    TotalClassScore = ""
                    TotalExamScore = ""
                    TotalScore = ""
                End If

                NewRow = New DataGridViewRow
                NewRow.CreateCells(dgvCA)
                With NewRow
                    .Cells(0).Value = RowCounter
                    .Cells(2).Value = General.DBGetText(dr("Student_Id"))
                    .Cells(3).Value = General.DBGetText(dr("firstname")) + " " + General.DBGetText(dr("middlenames")) + " " + General.DBGetText(dr("lastname"))
                    .Cells(4).Value = TotalClassScore
                    .Cells(5).Value = TotalExamScore
                    .Cells(6).Value = TotalScore
                    ' Position comes from the stored Positions column and is not recomputed from
                    ' the order shown.
                    .Cells(7).Value = General.DBGetInteger(dr("Positions"))
                    ' An empty total gets no grade. Otherwise the total is graded after rounding,
                    ' so "67.4" is graded as 67.
                    .Cells(8).Value = If(TotalScore = String.Empty, String.Empty, GetGrade(TotalScore))
                    .Cells(9).Value = General.DBGetText(dr("remark"))
                End With

                dgvCA.Rows.Add(NewRow)
                RowCounter += 1
            End While

            Me.Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
            Exit Sub
        Catch ex As Exception
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPress filter that accepts digits, Backspace (code 8) and one decimal point (code 46).
    ''' Setting Handled to True swallows any other key. With "12" typed, a point is accepted, and
    ''' with "12.5" a second point is rejected. The sender is cast to TextBox whenever a point is
    ''' typed.
    ''' </summary>
    Protected Sub ValidateNumbers(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        'This procedure validates that entries are only numbers  
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If (CType(sender, TextBox).Text.Contains(".")) Then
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
    ''' Resizes PositionArray to IntCounter rows, so IntCounter 30 gives row indexes 0 to 29. Like
    ''' any ReDim without Preserve, it clears what was stored.
    ''' </summary>
    Private Sub ArrayCount()
        'This method is used to increase the number of positions in the array which stores the students position in the results 
        ReDim PositionArray(IntCounter - 1, 5)
    End Sub

    ''' <summary>
    ''' Tests all twenty slots in order and keeps the last match, so with overlapping ranges the
    ''' higher-numbered slot wins. A score that falls in no range returns Nothing.
    ''' </summary>
    Private Function GetGrade(ByVal Score As Object) As String
        'This function is used to get the students grade 
        Score = Math.Round(Val(Score))
        Dim tg As String
        Try
            If Score >= lower1 And Score <= upper1 Then
                tg = grade1
            End If
            If Score >= lower2 And Score <= upper2 Then
                tg = grade2
            End If

            If Score >= lower3 And Score <= upper3 Then
                tg = grade3
            End If
            If Score >= lower4 And Score <= upper4 Then
                tg = grade4
            End If

            If Score >= lower5 And Score <= upper5 Then
                tg = grade5
            End If
            If Score >= lower6 And Score <= upper6 Then
                tg = grade6
            End If

            If Score >= lower7 And Score <= upper7 Then
                tg = grade7
            End If
            If Score >= lower8 And Score <= upper8 Then
                tg = grade8
            End If
            If Score >= lower9 And Score <= upper9 Then
                tg = grade9
            End If
            If Score >= lower10 And Score <= upper10 Then

                tg = grade10
            End If
            If Score >= lower11 And Score <= upper11 Then

                tg = grade11
            End If
            If Score >= lower12 And Score <= upper12 Then

                tg = grade12
            End If
            If Score >= lower13 And Score <= upper13 Then

                tg = grade13
            End If
            If Score >= lower14 And Score <= upper14 Then

                tg = grade14
            End If
            If Score >= lower15 And Score <= upper15 Then

                tg = grade15
            End If
            If Score >= lower16 And Score <= upper16 Then

                tg = grade16
            End If
            If Score >= lower17 And Score <= upper17 Then

                tg = grade17
            End If
            If Score >= lower18 And Score <= upper18 Then

                tg = grade18
            End If
            If Score >= lower19 And Score <= upper19 Then

                tg = grade19
            End If
            If Score >= lower20 And Score <= upper20 Then

                tg = grade20
            End If
            Return tg
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Lists each percentage scheme with "p1 and p2" as its text and percentage_id as its value, so
    ''' weights 30 and 70 show as "30 and 70". Items are appended without clearing the list, and
    ''' Load is its only caller here.
    ''' </summary>
    Private Sub GetCAPercentage()
        On Error GoTo GetError
        Dim strSQL As String
        Dim dr As SqlDataReader
        strSQL = "SELECT * FROM percentage"
        dr = General.CreateReader(strSQL)
        While dr.Read()
            cboPercentageType.Items.Add(New ListItemData(General.DBGetText(dr("percentage1")) & " and " & General.DBGetText(dr("percentage2")), General.DBGetInteger(dr("percentage_id"))))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub
GetError:
        General.GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Turns an empty string into 0 and any other text into a Double by late-bound conversion, so
    ''' "12.5" gives 12.5. Text that is not a number raises InvalidCastException.
    ''' </summary>
    Public Function EmptyStringToZero(ByVal arg1 As String) As Double
        Dim ret As Object = 0
        If arg1 <> String.Empty Then
            ret = arg1
        End If
        Return CType(ret, Double)
    End Function

    ''' <summary>
    ''' Prints to the printer chosen in SetupThePrinting. A cancelled dialog prints nothing.
    ''' </summary>
    Private Sub tsbPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbPrint.Click
        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If
    End Sub

    ''' <summary>
    ''' Shows the report in a preview window and disposes the dialog once it closes.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog
            MyPrintPreviewDialog = New PrintingPreviewDialog
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Asks for a printer, then points MyPrintDocument at it and builds a new DataGridViewPrinter
    ''' over dgvCA using the window title. Returns False on cancel, so callers skip printing.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        ' Turns off page ranges, current page, selection, print-to-file and network browsing, so
        ' only whole-document printing is offered.
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True
        ' Rebuilds the title from the labels just before it is handed to the grid printer below.
        Me.Text = lblSubject.Text & " Class Report for " & lblClass.Text

        If (MyPrintDialog.ShowDialog() <> DialogResult.OK) Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Class Report for " & lblClass.Text
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 gives 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = _
        New Margins(40, 40, 40, 40)

        MyDataGridViewPrinter = New DataGridViewPrinter(dgvCA, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        'This event procedure takes care of the printing of the documents 
        'It begins with calling the function DrawDataGridView from the DataGridViewPrinter class 
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        ' Setting HasMorePages makes PrintDocument raise PrintPage again for the next page.
        ' Leaving it False ends the job.
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Refills the grid for the new term: the rows are cleared and RowCounter is reset to 1.
    ''' Students with marks come first through EditCA, then GetPercentageUsed selects the scheme
    ''' used, then students without marks are appended. When no CA row exists at all, only the plain
    ''' student list is shown.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged
        dgvCA.Rows.Clear()
        RowCounter = 1
        If GetCADetailsCount() Then
            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()
        Else
            GetCADetails()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same refill as the term handler, triggered by a change of year.
    ''' </summary>
    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        dgvCA.Rows.Clear()
        RowCounter = 1
        If GetCADetailsCount() Then
            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()
        Else
            GetCADetails()
        End If

    End Sub

    ''' <summary>
    ''' Does the same as btnPrintPreview_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'print preview 
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog
            MyPrintPreviewDialog = New PrintingPreviewDialog
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Does the same as tsbPrint_Click.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'This button is used to print the document 
        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If
    End Sub
    ''' <summary>
    ''' Reads the Program value of one matching CA row and selects the item in cboPercentageType
    ''' that IndexOf finds for that number. A found item fires
    ''' cboPercentageType_SelectedIndexChanged, which retitles the headers. When IndexOf gives -1,
    ''' the selection is cleared. Subject and class come through SelectCAOptions in every mode.
    ''' </summary>
    Private Sub GetPercentageUsed()
        'This function is used to get the percentage used by a particular class 
        Dim dr As IDataReader
        Try
            Dim strSQL As String
            Dim CAPercentage As Integer
            ' Past students' marks are in CAPastStudents; opened from Find, the marks shown are those of Find's term and year.
            Dim ownCriteria As Boolean = Me.Tag = "ReadOnly" Or Me.Tag = "Modify"
            ' The values go in as @p0 to @p3 parameters rather than being concatenated. TOP(1)
            ' reads Program from a single matching row.
            strSQL = "SELECT TOP(1) Program As Percentage from " & If(Me.Tag = "ReadOnly", "CAPastStudents", "ContinuousAssessment") & " where subject=@p0 AND Term=@p1 AND AcademicYear=@p2 AND Class=@p3"
            ' CInt needs the class key to be numeric. Anything else throws and lands in the Catch.
            dr = Receipt.Query(strSQL, SelectCAOptions.txtSubjectID.Text, If(ownCriteria, cboTerm, frmFindCA.cboTerm).Text, If(ownCriteria, cboAcademicYear, frmFindCA.cboAcademicYear).Text, CInt(General.DBCombo(SelectCAOptions.cboClass))).CreateDataReader()
            ' With no matching row, CAPercentage stays 0.
            While dr.Read

                CAPercentage = General.DBGetInteger(dr("Percentage"))


            End While

            Me.Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
            cboPercentageType.SelectedIndex = cboPercentageType.Items.IndexOf((General.DBGetInteger(CAPercentage)))


        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim str As String
            str = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(str)

        End Try

    End Sub

    ''' <summary>
    ''' Reloads both weights for the chosen scheme and writes them into the headers, so 30 and 70
    ''' give "30% of Class Score" and "70% of Exam Score".
    ''' </summary>
    Private Sub cboPercentageType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPercentageType.SelectedIndexChanged
        GetCAPercentage1()
        GetCAPercentage2()
        dgvCA.Columns("colTotalIA").HeaderText = Percentage1 & "% of Class Score"
        dgvCA.Columns("colTotalExamPercentage").HeaderText = Percentage2 & "% of Exam Score"
    End Sub

    ''' <summary>
    ''' Reads Percentage1 for the selected scheme id. With no matching row, the previous value
    ''' stays.
    ''' </summary>
    Private Sub GetCAPercentage1()
        On Error GoTo GetError
        Dim strSQL As String
        Dim dr As SqlDataReader
        strSQL = "SELECT Percentage1 FROM percentage WHERE Percentage_ID=" & General.DBCombo(cboPercentageType)
        dr = General.CreateReader(strSQL)
        While dr.Read()
            Percentage1 = General.DBGetDecimal(dr("percentage1"))

        End While
        dr.Close()
        dr = Nothing
        Exit Sub
GetError:
        General.GeneralError("EnterCA.GetCAPercentage1", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reads Percentage2 for the selected scheme id. With no matching row, the previous value
    ''' stays.
    ''' </summary>
    Private Sub GetCAPercentage2()
        On Error GoTo GetError
        Dim strSQL As String
        Dim dr As SqlDataReader
        strSQL = "SELECT Percentage2 FROM percentage WHERE Percentage_ID=" & General.DBCombo(cboPercentageType)
        dr = General.CreateReader(strSQL)
        While dr.Read()
            Percentage2 = General.DBGetDecimal(dr("percentage2"))

        End While
        dr.Close()
        dr = Nothing
        Exit Sub
GetError:
        General.GeneralError("EnterCA.GetCAPercentage2", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub


End Class
