' Saves and loads the per-student records behind the student edit form. Conduct and attendance
' grid rows are written back to the database, and student details, attendance, conduct, credit and
' subject lists are read into the form's controls. Each save routine walks its grid and chooses
' between an INSERT and an UPDATE according to whether the row already holds a database ID. It
' builds the SQL text with DBText and DBNum and runs it through ExecuteSQL. txtStudent_ID keys
' most queries, and TotalAttendance, filled by GetTotalAttendance, supplies the out-of figure for
' newly inserted attendance rows, so it must be loaded before SaveAttendance runs.
Option Compare Text

Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Security.Cryptography


Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every qualifying row of dgvConduct and returns True when the whole loop finishes, or
    ''' False once any row raises. Each row's statement runs before the next row is looked at, so
    ''' after a failure the earlier rows are already sent and the later rows are not.
    ''' </summary>
    Private Function SaveConductInterestRemark() As Boolean
        Dim strSQL As String
        Dim strConduct As String
        Dim strInterest As String
        Dim strAttitude As String
        Dim strHouseMaster As String
        Dim strHeadMasterRemark As String
        Dim strTeacherRemark As String
        Dim i As Integer

        Try
            Cursor = Cursors.WaitCursor
            With Me.dgvConduct
                ' Every row is checked against both the insert branch and the update branch below.
                ' The two branches ask opposite questions about colID and colType, so a row can
                ' match at most one of them.
                For i = 0 To .Rows.Count - 1
                    'for new records
                    If .Rows(i).Cells("colID").Value Is Nothing Then
                        ' A row without both an academic year and a term is skipped entirely. This
                        ' keeps blank rows, such as a grid's empty entry row, from being written.
                        If .Rows(i).Cells("colAcademicYear").Value IsNot Nothing Then
                            If .Rows(i).Cells("colTerm").Value IsNot Nothing Then
                                ' A row with no ID but a colType value, or an ID but no colType
                                ' value, matches neither branch and is silently left unsaved.
                                If .Rows(i).Cells("colType").Value Is Nothing Then

                                    ' Empty cells are saved as empty strings rather than NULL. A
                                    ' row with only year and term filled inserts six blank text
                                    ' columns.
                                    If .Rows(i).Cells("colConduct").Value IsNot Nothing Then
                                        strConduct = .Rows(i).Cells("colConduct").Value.ToString
                                    Else
                                        strConduct = ""
                                    End If
                                    If .Rows(i).Cells("colInterest").Value IsNot Nothing Then
                                        strInterest = .Rows(i).Cells("colInterest").Value.ToString
                                    Else
                                        strInterest = ""
                                    End If

                                    If .Rows(i).Cells("colTeacherRemark").Value IsNot Nothing Then
                                        strTeacherRemark = .Rows(i).Cells("colTeacherRemark").Value.ToString
                                    Else
                                        strTeacherRemark = ""
                                    End If
                                    If .Rows(i).Cells("colHeadRemark").Value IsNot Nothing Then
                                        strHeadMasterRemark = .Rows(i).Cells("colHeadRemark").Value.ToString
                                    Else
                                        strHeadMasterRemark = ""
                                    End If
                                    If .Rows(i).Cells("colAttitude").Value IsNot Nothing Then
                                        strAttitude = .Rows(i).Cells("colAttitude").Value.ToString
                                    Else
                                        strAttitude = ""
                                    End If
                                    If .Rows(i).Cells("colHouseMaster").Value IsNot Nothing Then
                                        strHouseMaster = .Rows(i).Cells("colHouseMaster").Value.ToString
                                    Else
                                        strHouseMaster = ""
                                    End If

                                    ' The student's index number comes from txtStudent_ID, not
                                    ' from the grid, so the form must already show the right
                                    ' student. Term and year are read directly because the checks
                                    ' above guarantee they are not Nothing.
                                    strSQL = "INSERT INTO tblConduct(indexno,conduct,interest,term,academicyear,remarkteacher,attitude,housemaster,remarkheadmaster) " & _
                                             "VALUES (" & _
                                                DBText(Me.txtStudent_ID.Text) & "," & _
                                                DBText(strConduct) & "," & _
                                                DBText(strInterest) & "," & _
                                                DBText(.Rows(i).Cells("colTerm").Value.ToString) & "," & _
                                                DBText(.Rows(i).Cells("colAcademicYear").Value.ToString) & "," & _
                                                DBText(strTeacherRemark) & "," & _
                                                DBText(strAttitude) & "," & _
                                                DBText(strHouseMaster) & "," & _
                                                DBText(strHeadMasterRemark) & _
                                            ")"
                                    ' ExecuteSQL runs once per row, so saving ten new rows sends
                                    ' ten separate INSERT statements.
                                    ExecuteSQL(strSQL)
                                End If
                            End If
                        End If
                    End If

                    'for updating
                    If .Rows(i).Cells("colID").Value IsNot Nothing Then
                        ' The update branch has the same year and term requirement as the insert
                        ' branch. An existing row whose year or term has been cleared is not
                        ' updated.
                        If .Rows(i).Cells("colAcademicYear").Value IsNot Nothing Then
                            If .Rows(i).Cells("colTerm").Value IsNot Nothing Then
                                If .Rows(i).Cells("colType").Value IsNot Nothing Then
                                    If .Rows(i).Cells("colConduct").Value IsNot Nothing Then
                                        strConduct = .Rows(i).Cells("colConduct").Value.ToString
                                    Else
                                        strConduct = ""
                                    End If
                                    If .Rows(i).Cells("colInterest").Value IsNot Nothing Then
                                        strInterest = .Rows(i).Cells("colInterest").Value.ToString
                                    Else
                                        strInterest = ""
                                    End If

                                    If .Rows(i).Cells("colTeacherRemark").Value IsNot Nothing Then
                                        strTeacherRemark = .Rows(i).Cells("colTeacherRemark").Value.ToString
                                    Else
                                        strTeacherRemark = ""
                                    End If
                                    If .Rows(i).Cells("colHeadRemark").Value IsNot Nothing Then
                                        strHeadMasterRemark = .Rows(i).Cells("colHeadRemark").Value.ToString
                                    Else
                                        strHeadMasterRemark = ""
                                    End If
                                    If .Rows(i).Cells("colAttitude").Value IsNot Nothing Then
                                        strAttitude = .Rows(i).Cells("colAttitude").Value.ToString
                                    Else
                                        strAttitude = ""
                                    End If
                                    If .Rows(i).Cells("colHouseMaster").Value IsNot Nothing Then
                                        strHouseMaster = .Rows(i).Cells("colHouseMaster").Value.ToString
                                    Else
                                        strHouseMaster = ""
                                    End If
                                    ' All nine editable columns are rewritten, including term and
                                    ' year, so moving a record to another term just changes these
                                    ' values on the same att_ID. The student index number is not
                                    ' part of the SET list.
                                    strSQL = "UPDATE tblConduct SET" & _
                                                " conduct=" & DBText(strConduct) & "," & _
                                                "interest=" & DBText(strInterest) & "," & _
                                                "term=" & DBText(.Rows(i).Cells("colTerm").Value.ToString) & "," & _
                                                "academicyear=" & DBText(.Rows(i).Cells("colAcademicYear").Value.ToString) & "," & _
                                                "remarkteacher=" & DBText(strTeacherRemark) & "," & _
                                                "remarkheadmaster=" & DBText(strHeadMasterRemark) & "," & _
                                                "attitude=" & DBText(strAttitude) & "," & _
                                                "housemaster=" & DBText(strHouseMaster) & " " & _
                                                "WHERE att_ID=" & DBNum(.Rows(i).Cells("colID").Value.ToString)
                                    ExecuteSQL(strSQL)
                                End If
                            End If
                        End If
                    End If
                Next
            End With
            Cursor = Cursors.Default
            ' True is reached only if no row threw. Rows skipped by the checks above do not count
            ' as failures.
            SaveConductInterestRemark = True

        Catch ex As Exception
            ' Failures are logged, emailed, and reported to the caller as False instead of being
            ' rethrown.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            SaveConductInterestRemark = False
        End Try
    End Function

    ''' <summary>
    ''' Saves dgvAttendence the same way conduct rows are saved: rows without an ID are inserted,
    ''' and rows with one are updated by att_ID. It returns False after logging and emailing any
    ''' exception.
    ''' </summary>
    Private Function SaveAttendance() As Boolean
        Dim strSQL As String
        Dim i As Integer

        Try
            Cursor = Cursors.WaitCursor
            With Me.dgvAttendence
                ' Rows need both a term and an academic year to be saved. The colAttendanceType
                ' value must be empty for an insert and present for an update.
                For i = 0 To .Rows.Count - 1
                    'for new records
                    If .Rows(i).Cells("colAttendanceID").Value Is Nothing Then
                        If .Rows(i).Cells("colAttendanceTerm").Value IsNot Nothing Then
                            If .Rows(i).Cells("colAttendanceAcademicYear").Value IsNot Nothing Then
                                If .Rows(i).Cells("colAttendanceType").Value Is Nothing Then
                                    ' For new rows, outof is taken from the form-level
                                    ' TotalAttendance rather than from the grid. For example, if
                                    ' GetTotalAttendance stored 60, every row inserted in this
                                    ' pass gets outof 60, whatever its colOutof cell shows.
                                    strSQL = "INSERT INTO attendance(indexno,attendance,term,academicyear,outof) " & _
                                             "VALUES (" & _
                                                DBText(Me.txtStudent_ID.Text) & "," & _
                                                DBNum(.Rows(i).Cells("colAttendanceNo").Value.ToString) & "," & _
                                                DBText(.Rows(i).Cells("colAttendanceTerm").Value.ToString) & "," & _
                                                DBText(.Rows(i).Cells("colAttendanceAcademicYear").Value.ToString) & "," & _
                                                DBNum(CStr(TotalAttendance)) & _
                                             ")"
                                    ExecuteSQL(strSQL)
                                End If
                            End If
                        End If

                    End If

                    'for updating
                    If .Rows(i).Cells("colAttendanceID").Value IsNot Nothing Then
                        If .Rows(i).Cells("colAttendanceTerm").Value IsNot Nothing Then
                            If .Rows(i).Cells("colAttendanceAcademicYear").Value IsNot Nothing Then
                                If .Rows(i).Cells("colAttendanceType").Value IsNot Nothing Then


                                    ' For existing rows, outof comes from the row's own colOutof
                                    ' cell, so a value edited in the grid is kept on update.
                                    ' Attendance and outof go through DBNum, while term and year
                                    ' go through DBText.
                                    strSQL = "UPDATE attendance SET" & _
                                                " attendance=" & DBNum(.Rows(i).Cells("colAttendanceNo").Value.ToString) & "," & _
                                                "term=" & DBText(.Rows(i).Cells("colAttendanceTerm").Value.ToString) & "," & _
                                                "academicyear=" & DBText(.Rows(i).Cells("colAttendanceAcademicYear").Value.ToString) & "," & _
                                                "outof=" & DBNum(.Rows(i).Cells("colOutof").Value.ToString) & " " & _
                                                "WHERE att_ID=" & DBNum(.Rows(i).Cells("colAttendanceID").Value.ToString)
                                    ExecuteSQL(strSQL)
                                End If
                            End If
                        End If
                    End If
                Next
            End With
            Cursor = Cursors.Default
            ' Returns True only after every row has been processed without an exception.
            SaveAttendance = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            SaveAttendance = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the feedue amount recorded for the student in TotalBill. It returns 0 when no row
    ''' exists, because BookIssue starts at the Decimal default, and it also returns 0 after an
    ''' error.
    ''' </summary>
    Private Function GetTotalBillBefore(ByVal StudentID As String) As Decimal
        Dim strSQL As String
        Dim rdr As SqlDataReader
        Dim BookIssue As Decimal

        Try
            Cursor = Cursors.WaitCursor
            ' The student ID is quoted as text through DBText, not passed as a number.
            strSQL = "SELECT feedue FROM TotalBill WHERE StudentID=" & DBText(StudentID)

            rdr = CreateReader(strSQL)
            ' When several TotalBill rows match, each one overwrites BookIssue, so the last row
            ' read wins. For example, rows of 150 and 200 in that order give 200, not 350.
            While rdr.Read
                Dim objLetter = rdr("feedue")
                BookIssue = DBGetDecimal(objLetter)
            End While
            rdr.Close()
            rdr = Nothing

            Cursor = Cursors.Default
            ' The wait cursor is reset only on this success path.
            GetTotalBillBefore = BookIssue
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            ' Errors are logged and emailed, and the caller sees 0, which cannot be told apart
            ' from a student who owes nothing.
            GetTotalBillBefore = 0
        End Try
    End Function

    ''' <summary>
    ''' Looks up a subject's numeric ID by exact name. The match happens in the database, so case
    ''' rules depend on its collation, not on Option Compare Text.
    ''' </summary>
    Private Function GetSubjectID(ByVal strSubject As String) As Integer
        Dim strSQL As String
        Dim ID As Integer
        Dim rdr As SqlDataReader

        Try
            strSQL = "SELECT subjectID FROM Subject WHERE SubjectName=" & DBText(strSubject)

            rdr = CreateReader(strSQL)
            While rdr.Read
                ' The ID is read as a string and implicitly converted to Integer when assigned. If
                ' several subjects share a name, the last row read wins.
                ID = rdr("subjectID").ToString
            End While
            rdr.Close()
            rdr = Nothing
            GetSubjectID = ID
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            ' An unknown subject name and a failed query both return 0. This routine logs the
            ' error but does not email it.
            GetSubjectID = 0
        End Try
    End Function

    ''' <summary>
    ''' Reloads the student list for the chosen class, then puts the resulting count into the group
    ''' box caption. For example, 25 students give "Students: 25".
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        GetStudentInClass(DBCombo(cboSelectClass))
        ' Runs after GetStudentInClass has finished, so the count reflects the list just loaded,
        ' or a partial list if loading failed partway.
        GroupBox2.Text = "Students: " & lsbStudent.Items.Count
    End Sub

    ''' <summary>
    ''' Fills lsbStudent with one item per student in the class. Each item's text is the student ID
    ''' and its sub-item is the full name.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Dim rdr As SqlDataReader
        Dim strSQL As String
        Dim lvwItem As ListViewItem

        Dim inc As Int16 = 0
        ' Clearing happens before the query, so an empty class, or an error before any rows are
        ' read, leaves the list empty.
        lsbStudent.Items.Clear()

        Try
            ' The class is passed through DBNum, so classname must be the numeric class key that
            ' DBCombo returns, not the display name. Names are listed with FirstName in descending
            ' order.
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"
            rdr = CreateReader(strSQL)

            While rdr.Read
                lvwItem = lsbStudent.Items.Add(rdr("student_id").ToString)

                ' The three name parts are joined with single spaces. A student with no middle
                ' name shows two spaces between first and last name.
                lvwItem.SubItems.Add(rdr("FirstName").ToString & " " & rdr("middlenames").ToString & " " & rdr("LastName").ToString)
                inc += 1
            End While
            rdr.Close()
            rdr = Nothing


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the attendance total from tblTotalAttendance in the form field TotalAttendance.
    ''' SaveAttendance uses this field as outof for new rows, so it must run before those inserts.
    ''' </summary>
    Private Sub GetTotalAttendance()
        Dim rdr As SqlDataReader
        Dim strSQL As String

        ' Uses On Error rather than Try/Catch; any error in the query or the read loop jumps to
        ' ErrorHandler.
        On Error GoTo ErrorHandler
        strSQL = "SELECT * FROM tblTotalAttendance"
        rdr = CreateReader(strSQL)

        While rdr.Read
            ' Every row read overwrites TotalAttendance, so with several rows the last one wins.
            ' With no rows, the field keeps whatever value it already had.
            TotalAttendance = DBGetInteger(rdr("Attendance"))
        End While
        rdr.Close()
        rdr = Nothing
        Exit Sub

ErrorHandler:
        ' Errors here are reported through GeneralError, not through the log-and-email pattern
        ' used by the other routines.
        GeneralError("Get Total Attendance", Err.GetException)
        ' Resume Next keeps a failure while closing the reader from re-entering the handler.
        On Error Resume Next
        If Not rdr Is Nothing Then
            rdr.Close()
            rdr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds dgvAttendence from the attendance table for the student in txtStudent_ID. Every
    ''' loaded row carries its att_ID, so SaveAttendance sends it down the update path.
    ''' </summary>
    Private Sub GetAttendanceDetails()
        Dim strSQL As String
        Dim rdr As SqlDataReader
        Dim NewRow As DataGridViewRow

        Try
            ' The grid is cleared first so that reloading does not duplicate rows.
            Me.dgvAttendence.Rows.Clear()
            strSQL = "SELECT * FROM attendance WHERE indexno=" & DBText(Me.txtStudent_ID.Text)
            rdr = CreateReader(strSQL)

            While rdr.Read
                NewRow = New DataGridViewRow
                NewRow.CreateCells(Me.dgvAttendence)
                With NewRow
                    ' Cells are filled by position, so these indexes must match the grid's column
                    ' order: ID, year, term, attendance, outof, then the marker cell.
                    .Cells(0).Value = DBGetInteger(rdr("att_ID"))
                    .Cells(1).Value = DBGetText(rdr("AcademicYear"))
                    .Cells(2).Value = DBGetText(rdr("Term"))
                    .Cells(3).Value = DBGetInteger(rdr("attendance"))
                    .Cells(4).Value = DBGetInteger(rdr("outof"))
                    ' Each loaded row gets "Edit" in its last cell. Rows the user adds later start
                    ' without this value.
                    .Cells(5).Value = "Edit"


                End With
                Me.dgvAttendence.Rows.Add(NewRow)
            End While
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds dgvConduct from tblConduct for the current student. The loaded rows carry their
    ''' att_ID so that SaveConductInterestRemark can update them by that key.
    ''' </summary>
    Private Sub GetConductInterestRemark()
        Dim strSQL As String
        Dim rdr As SqlDataReader
        Dim NewRow As DataGridViewRow

        Try
            Me.dgvConduct.Rows.Clear()
            strSQL = "SELECT * FROM tblConduct WHERE indexno=" & DBText(Me.txtStudent_ID.Text)
            rdr = CreateReader(strSQL)

            While rdr.Read
                NewRow = New DataGridViewRow
                NewRow.CreateCells(Me.dgvConduct)
                With NewRow
                    ' Values are placed by column index rather than by column name. Reordering the
                    ' grid's columns would put data under the wrong headings and feed the wrong
                    ' cells to the save routine.
                    .Cells(0).Value = DBGetInteger(rdr("att_ID"))
                    .Cells(1).Value = DBGetText(rdr("AcademicYear"))
                    .Cells(2).Value = DBGetText(rdr("Term"))
                    .Cells(3).Value = DBGetText(rdr("conduct"))
                    .Cells(4).Value = DBGetText(rdr("Interest"))
                    .Cells(5).Value = DBGetText(rdr("remarkteacher"))
                    .Cells(6).Value = DBGetText(rdr("remarkheadmaster"))
                    ' Attitude and housemaster go into cells 8 and 9, after the marker cell 7. The
                    ' order of these assignments does not matter; only the indexes do.
                    .Cells(8).Value = DBGetText(rdr("attitude"))
                    .Cells(9).Value = DBGetText(rdr("housemaster"))
                    ' Loaded rows get "Edit" in cell 7, the same marker the attendance grid uses.
                    .Cells(7).Value = "Edit"
                End With
                Me.dgvConduct.Rows.Add(NewRow)
            End While
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the student's credit entries from tblStudentCredit into dgvCredit, clearing the grid
    ''' first, using the same reader pattern as the other loaders.
    ''' </summary>
    Private Sub GetCredit()
        Dim strSQL As String
        Dim rdr As SqlDataReader
        Dim NewRow As DataGridViewRow

        Try
            Me.dgvCredit.Rows.Clear()
            strSQL = "SELECT * FROM tblStudentCredit WHERE StudentID=" & DBText(Me.txtStudent_ID.Text)
            rdr = CreateReader(strSQL)

            While rdr.Read
                NewRow = New DataGridViewRow
                NewRow.CreateCells(Me.dgvCredit)
                With NewRow
                    ' Cells are assigned by index: ID, credit type, amount, year, term, marker,
                    ' and a second amount.
                    .Cells(0).Value = DBGetInteger(rdr("ID"))
                    .Cells(1).Value = DBGetText(rdr("CreditType"))
                    .Cells(2).Value = DBGetDecimal(rdr("Amount"))
                    .Cells(3).Value = DBGetText(rdr("AcademicYear"))
                    .Cells(4).Value = DBGetText(rdr("Term"))
                    .Cells(5).Value = "Edit"
                    ' The amount is written into cell 6 as well as cell 2, so the two cells start
                    ' equal on every loaded row.
                    .Cells(6).Value = DBGetDecimal(rdr("Amount"))

                End With
                Me.dgvCredit.Rows.Add(NewRow)
            End While
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(WriteError)
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Squeezes the current photo into a fixed 120 by 100 bitmap without keeping its aspect ratio.
    ''' For example, a 240 by 100 photo is halved in width but not in height.
    ''' </summary>
    Private Sub ReScaleImage()
        'set new size of image
        Dim bm As New Bitmap(picPhoto.Image)
        ' The target size is fixed, whatever the size of the source image.
        Dim resizedbitmap As New Bitmap(120, 100)
        Dim gr As Graphics = Graphics.FromImage(resizedbitmap)
        ' The source is drawn at 121 by 101 into a 120 by 100 bitmap, so its last column and row
        ' fall just outside the target.
        gr.DrawImage(bm, 0, 0, resizedbitmap.Width + 1, resizedbitmap.Height + 1)
        Me.picPhoto.Image = resizedbitmap
    End Sub
    ''' <summary>
    ''' Clears the form, loads one student's record into the form's controls, then loads the related
    ''' parent, guardian, other, medical and subject data. Errors are logged and the reader is
    ''' closed; the error text is not emailed here.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID As String)
        Dim rdr As SqlDataReader
        Dim strSQL As String

        Dim indicateResult As Boolean = False
        Dim dummy As Byte()

        Try
            ' The form is reset before querying, so an unknown stud_ID leaves it in its cleared
            ' state.
            ClearControlsOnForm(indicateResult)

            strSQL = "SELECT * FROM student WHERE student_id=" & DBText(stud_ID)
            rdr = CreateReader(strSQL)

            While rdr.Read
                ' The toolbar is enabled only inside the read loop, so it stays in its cleared
                ' state when no student matches.
                ToolStrip1.Enabled = True
                Me.txtStudent_ID.Text = DBGetText(rdr("student_id"))
                Me.txtFirstname.Text = DBGetText(rdr("firstname"))
                Me.txtMiddlename.Text = DBGetText(rdr("Middlenames"))
                Me.txtLastName.Text = DBGetText(rdr("lastname"))
                ' DBNull.ToString returns "", so IIf does not throw on a null date, even though
                ' both branches are evaluated. A null date shows today, as the cleared form does.
                Me.dtpDOB.Value = IIf(rdr("datebirth") Is DBNull.Value, Today, rdr("datebirth").ToString)
                Me.dtpDOA.Value = IIf(rdr("dateadmitted") Is DBNull.Value, Today, rdr("dateadmitted").ToString)
                Me.cboClass.SelectedValue = DBGetInteger(rdr("class"))
                ' OriginalClass keeps the class as loaded, separate from cboClass, which the user
                ' can change.
                Me.OriginalClass = DBGetInteger(rdr("class"))
                Me.cboProgramme.SelectedValue = DBGetInteger(rdr("program"))
                Me.cboHouse.SelectedValue = DBGetInteger(rdr("house"))
                Me.cboSex.SelectedValue = DBGetInteger(rdr("sex"))
                Me.txtPostalAddress.Text = DBGetText(rdr("postaladdress"))

                Me.txtResidentialAddress.Text = DBGetText(rdr("physicaladdress"))
                Me.txtParentID.Text = DBGetText(rdr("parentid"))
                ' The parent ID is copied into two text boxes, so txtOldParentID keeps the loaded
                ' value if txtParentID is edited.
                Me.txtOldParentID.Text = DBGetText(rdr("parentid"))
                ' Unlike the two dates above, this one passes the raw value rather than its
                ' string. A null date falls back to today.
                Me.dtpDAC.Value = IIf(rdr("datecommenced") Is DBNull.Value, Today, rdr("datecommenced"))

                Me.txtEmailAddress.Text = DBGetText(rdr("EmailAddress"))
                Me.txtPhoneSMS.Text = DBGetText(rdr("PhoneSMS"))
                Me.cboEducationLevel.SelectedValue = DBGetInteger(rdr("educationLevel"))
                Me.txtPlaceOfBirth.Text = DBGetText(rdr("PlaceOfBirth"))
                Me.cboNationality.SelectedValue = DBGetInteger(rdr("Nationality"))
                Me.cboResidenceType.SelectedValue = DBGetInteger(rdr("ResidenceType"))
                Me.cboAcademicYear.Text = DBGetText(rdr("AdmissionYear"))
                Me.cboResidentialArea.SelectedValue = DBGetInteger(rdr("ResidentialArea"))
                Me.cboStatus.SelectedValue = DBGetInteger(rdr("Status"))
                Me.txtEmailAddress.Text = DBGetText(rdr("EmailAddress"))

                ' Only the photo bytes are held until after the loop. A null image column leaves
                ' dummy as Nothing, so no picture is assigned.
                dummy = IIf(rdr("image") Is DBNull.Value, Nothing, rdr("image"))
            End While
            rdr.Close()
            rdr = Nothing
            ' The photo is decoded after the reader is closed. It is then forced to 120 by 100
            ' through ReScaleImage.
            If dummy IsNot Nothing Then
                Dim stream As New MemoryStream(dummy)
                picPhoto.Image = Image.FromStream(stream)
                ' ReScaleImage reads picPhoto.Image, so the decoded image must be assigned first.
                ReScaleImage()
            End If

            Me.lblStudentName.Text = txtFirstname.Text & " " & txtMiddlename.Text & " " & txtLastName.Text

            ' These loaders run after txtStudent_ID has been filled, because the detail queries
            ' shown in this class are keyed on it.
            GetFatherDetails()
            GetMotherDetails()
            GetGuardianDetails()
            GetOtherStudentInfo()
            GetMediInfo()

            ' Both subject lists are emptied so that repeated loads do not pile up entries.
            Me.lvwSubStudOffered.Items.Clear()
            Me.lvwSubAvaliable.Items.Clear()

            ' The available list must be filled first, because the next step removes offered
            ' subjects from it.
            GetSubjectAvaliable() 'listing all avaliable subject

            ' Moves the student's subjects into the offered list and takes them out of the
            ' available list.
            GetSubjectStudentOffers() 'get subjects for student

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim WriteError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills lvwSubStudOffered from VW_studentsubject and removes each offered subject from
    ''' lvwSubAvaliable. It has no Try block, so a query error passes up to the caller's handler.
    ''' </summary>
    Private Sub GetSubjectStudentOffers()
        Dim strSQL As String
        Dim strItemList As String
        Dim i As Integer
        Dim rdr As SqlDataReader

        Dim CountSelectedSubject As Integer = 1

        ' Subjects are matched to the available list by name, not by ID.
        strSQL = "SELECT subjectname FROM VW_studentsubject WHERE student_id=" & DBText(txtStudent_ID.Text)
        rdr = CreateReader(strSQL)
        While rdr.Read
            strItemList = rdr("subjectname").ToString()
            lvwSubStudOffered.Items.Add(strItemList)

            ' Walks backwards so that removing an item does not shift the ones still to be
            ' checked. Duplicate names in the available list are all removed.
            For i = lvwSubAvaliable.Items.Count - 1 To 0 Step -1
                ' Under Option Compare Text this comparison ignores case, so "maths" removes an
                ' available item named "Maths".
                If lvwSubAvaliable.Items(i).Text = strItemList Then
                    lvwSubAvaliable.Items(i).Remove()
                End If
            Next
            ' The label is updated once per row, so three subjects show 1, then 2, then 3. With no
            ' subjects, the label keeps its earlier text.
            lblNoSubjectOffered.Text = CountSelectedSubject
            CountSelectedSubject += 1
        End While
        rdr.Close()
        rdr = Nothing
    End Sub

    ''' <summary>
    ''' Resizes the current photo to 120 by 100, stretching it to fit, and sizes the picture box to
    ''' match.
    ''' </summary>
    Private Sub ResizeImage()
        Dim orig_img As Image = picPhoto.Image
        Dim newWidth As Integer = 120
        Dim newHeight As Integer = 100
        Dim resized_img As New Bitmap(newWidth, newHeight)
        Dim gr As Graphics = Graphics.FromImage(resized_img)
        ' Bicubic interpolation is set before drawing, so the downscaled photo is smoother than
        ' the output of ReScaleImage.
        gr.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        gr.DrawImage(orig_img, 0, 0, resized_img.Width, resized_img.Height)
        ' AutoSize makes picPhoto take the 120 by 100 size of the new bitmap.
        picPhoto.SizeMode = PictureBoxSizeMode.AutoSize
        picPhoto.Image = resized_img
    End Sub

End Class
