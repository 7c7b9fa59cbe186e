' Loads and saves one student's attendance and conduct for a term, keyed by the student ID label
' and the term and academic-year combos. A change of term or year clears the grid, reloads grades,
' report and class, clears the content, then reads attendance and conduct. Me.Tag picks the target
' controls: read-only labels when it is empty, editable boxes otherwise. Saving checks tblConduct
' for an existing row, then inserts or updates both tblConduct and attendance, with
' TotalAttendance supplying OutOf for new attendance rows. Failures are logged and emailed, and
' any open reader is closed. Option Compare Text makes string comparisons here, such as Me.Tag =
' "", case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms

Partial Public Class frmStudentReport
    Inherits System.Windows.Forms.Form

    Private Sub GetAttendance()
        'Return correct attendance from the database

        Dim sqlGetAttend As String
        Dim readAttend As SqlDataReader

        Try
            ' Student ID, term and year each pass through DBText before being joined into the
            ' WHERE clause, so a reload needs all three controls to hold the wanted values.
            sqlGetAttend = "SELECT attendance,outof FROM attendance WHERE indexno=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)

            readAttend = CreateReader(sqlGetAttend)
            ' Each matching row overwrites the controls, so with several rows the last one wins;
            ' with none, the controls keep whatever they held before.
            Do While readAttend.Read
                If Me.Tag = "" Then
                    ' For attendance 58 and outof 60 this shows "58 Out of 60", while the two
                    ' separate labels keep the raw numbers.
                    lblAttendancetext.Text = DBGetInteger(readAttend("attendance")) & " Out of " & DBGetInteger(readAttend("outof"))
                    lblAttendance.Text = DBGetInteger(readAttend("attendance"))
                    lblOutOf.Text = DBGetInteger(readAttend("outof"))
                Else
                    ' Edit mode fills only the attendance count; outof is not shown here, since
                    ' saving a new row takes it from TotalAttendance instead.
                    txtAttendance.Text = DBGetInteger(readAttend("attendance"))
                End If
            Loop
            readAttend.Close()
            readAttend = Nothing
        Catch ex As Exception
            ' The log entry and the emailed text both carry the message and stack trace, with
            ' "Error" appended on its own line.
            Call el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim vMessage As String = (ex.Message & ControlChars.NewLine & ex.StackTrace) + ControlChars.NewLine & "Error"
            Call General.SendEmail(vMessage)

            ' The reader is still Nothing if CreateReader itself threw, so it is only closed when
            ' it was actually obtained.
            If Not (readAttend Is Nothing) Then
                readAttend.Close()
                readAttend = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like GetAttendance: the last matching tblConduct row fills four labels in view mode or
    ''' the four editable combos when Me.Tag is set.
    ''' </summary>
    Private Sub GetConduct()

        Dim sqlGetConduct As String
        Dim readConduct As SqlDataReader

        Try
            sqlGetConduct = "SELECT conduct,interest,remarkteacher,remarkheadmaster FROM tblConduct WHERE indexno=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)

            readConduct = General.CreateReader(sqlGetConduct)
            Do While readConduct.Read
                If Me.Tag = "" Then
                    lblConduct.Text = DBGetText(readConduct("conduct"))
                    lblInterest.Text = DBGetText(readConduct("interest"))
                    lblClassTeacherRemark.Text = DBGetText(readConduct("remarkteacher"))
                    lblHeadMasterRemarks.Text = DBGetText(readConduct("remarkheadmaster"))
                Else
                    cboConduct.Text = DBGetText(readConduct("conduct"))
                    cboInterest.Text = DBGetText(readConduct("interest"))
                    cboRemark1.Text = DBGetText(readConduct("remarkteacher"))
                    cboRemark2.Text = DBGetText(readConduct("remarkheadmaster"))
                End If

            Loop
            readConduct.Close()
            readConduct = Nothing
        Catch ex As Exception
            Call el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim vMessage As String = (ex.Message & ControlChars.NewLine & ex.StackTrace) + ControlChars.NewLine & "Error"
            Call General.SendEmail(vMessage)

            If Not (readConduct Is Nothing) Then
                readConduct.Close()
                readConduct = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' ClearContent runs after the report and class are loaded but before attendance and conduct,
    ''' so those two loaders fill freshly cleared controls.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged
        ClearDataGridViewContent()
        GetGradeSystem("")
        GetReport()
        GetClassName()
        ClearContent()
        GetAttendance()
        GetConduct()
    End Sub

    ''' <summary>
    ''' Runs the same sequence as the term handler; the two should be kept in step.
    ''' </summary>
    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        ClearDataGridViewContent()
        GetGradeSystem("")
        GetReport()
        GetClassName()
        ClearContent()
        GetAttendance()
        GetConduct()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A False result means the error handler has already reported the failure, so nothing
        ' further happens here.
        If SaveFormData() = False Then
            Exit Sub
        End If
    End Sub

    Private Sub GetTotalAttendance()
        Dim sqlCmd As String
        Dim rdrTotal As SqlDataReader

        Try
            sqlCmd = "SELECT attendance FROM tblTotalAttendance"
            rdrTotal = General.CreateReader(sqlCmd)
            Do While rdrTotal.Read
                ' Every row of tblTotalAttendance is read and the last one wins; empty text
                ' becomes 0, and with no rows TotalAttendance keeps its previous value.
                Me.TotalAttendance = IIf(General.DBGetText(rdrTotal("attendance")) <> String.Empty, General.DBGetText(rdrTotal("attendance")), 0)
            Loop
            rdrTotal.Close()
            rdrTotal = Nothing
        Catch ex As Exception

            Call el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim vMessage As String = (ex.Message & ControlChars.NewLine & ex.StackTrace) + ControlChars.NewLine & "Error"
            Call General.SendEmail(vMessage)

            If rdrTotal IsNot Nothing Then
                rdrTotal.Close()
                rdrTotal = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Decides between insert and update from tblConduct alone. On update, an attendance row is
    ''' added if none exists for the term.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        'Purpose: SAVE the form contents into the database

        On Error GoTo Err_Handler
        ' On Error GoTo sends any error to Err_Handler, which resets the cursor, reports it and
        ' returns False.
        Dim sqlAdd, sqlUpdate, sqlAttendance As String
        Dim rdrStudent As SqlDataReader
        Dim blnExist As Boolean


        sqlUpdate = "SELECT conduct,interest,remarkteacher,remarkheadmaster FROM tblConduct WHERE indexno=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
        rdrStudent = CreateReader(sqlUpdate)
        ' Only the presence of a tblConduct row is tested; it alone decides insert versus update,
        ' whatever the attendance table holds.
        blnExist = rdrStudent.HasRows
        rdrStudent.Close()
        rdrStudent = Nothing

        ' Built before the branch so both paths can use it; OutOf is the current TotalAttendance
        ' value.
        sqlAttendance = "INSERT INTO attendance (IndexNo,attendance,class,Term,AcademicYear,OutOf) VALUES (" & DBText(lblStudentID.Text) & "," & DBNum(txtAttendance.Text) & "," & DBText(cboClass.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBNum(Me.TotalAttendance) & ")"

        'Normal Save>Add
        If blnExist = False Then
            ' ClassPosition and TotalAverage are taken from the position and average labels as
            ' currently displayed.
            sqlAdd = "INSERT INTO tblConduct (IndexNo,ClassPosition,TotalAverage,Term,AcademicYear,Conduct,Interest,RemarkTeacher,RemarkHeadmaster) VALUES (" & DBText(lblStudentID.Text) & "," & DBNum(lblPosition.Text) & "," & DBNum(lblAverageScore.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(cboConduct.Text) & "," & DBText(cboInterest.Text) & "," & DBText(cboRemark1.Text) & "," & DBText(cboRemark2.Text) & ")"
            ''Execute the add string
            ExecuteSQLReturn(sqlAdd)

            ''Execute the add string
            ExecuteSQLReturn(sqlAttendance)

            MsgBox("Details added", vbInformation, "ElneTec")
        Else
            ' For an existing attendance row OutOf is never changed; only the attendance count is rewritten.
            sqlUpdate = "UPDATE tblConduct SET Conduct=" & DBText(cboConduct.Text) & ",Interest=" & DBText(cboInterest.Text) & ",RemarkTeacher=" & DBText(cboRemark1.Text) & ",ClassPosition=" & DBNum(lblPosition.Text) & ",TotalAverage=" & DBNum(lblAverageScore.Text) & ",RemarkHeadmaster=" & DBText(cboRemark2.Text) & " WHERE IndexNo=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            ''Execute the update string
            ExecuteSQLReturn(sqlUpdate)

            ' tblConduct may hold a row for a term that has no attendance row yet, so that row is added.
            Dim cmdAttendance As New SqlCommand("SELECT COUNT(*) FROM attendance WHERE IndexNo=@id AND Term=@term AND AcademicYear=@year", HyperplusDB)
            ' These parameters are bound through HyperplusDB, which must already be open because
            ' ExecuteScalar does not open a connection.
            cmdAttendance.Parameters.AddWithValue("@id", lblStudentID.Text)
            cmdAttendance.Parameters.AddWithValue("@term", cboTerm.Text)
            cmdAttendance.Parameters.AddWithValue("@year", cboAcademicYear.Text)
            ' A count of 0 reuses the prepared insert, OutOf included; a count of 1 or more leads
            ' to an update of the attendance figure alone.
            If CInt(cmdAttendance.ExecuteScalar()) = 0 Then
                sqlUpdate = sqlAttendance
            Else
                sqlUpdate = "UPDATE attendance SET attendance=" & DBNum(txtAttendance.Text) & " WHERE IndexNo=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            End If
            cmdAttendance.Dispose()
            ''Execute the update string
            ExecuteSQLReturn(sqlUpdate)

            MsgBox("Details updated", vbInformation, "ElneTec")
        End If

        ' The cursor is reset on both the success and the error path.
        Me.Cursor = Cursors.Default
        Return True

Err_Handler:
        Me.Cursor = Cursors.Default
        Call General.GeneralError("frmStudentReport.SaveFormData()", Err.GetException())
        Return False
    End Function

    Private Sub ArrayCount()
        Dim sqlArrCount As String
        Dim readArrayCount As SqlDataReader
        Dim maxArraySize As Short

        Try
            ' Counts students whose class matches the class combo, so PositionArray gets one row
            ' per student in that class.
            sqlArrCount = "SELECT Count(*) As IntCounter from student WHERE class=" & DBText(cboClass.Text)

            readArrayCount = CreateReader(sqlArrCount)
            Do While readArrayCount.Read
                ' The count arrives as text and converts implicitly to Short; a class above 32767
                ' would overflow and end up in the catch block.
                maxArraySize = readArrayCount("IntCounter").ToString
            Loop
            readArrayCount.Close()
            readArrayCount = Nothing

            'Redim the array
            ReDim PositionArray(maxArraySize - 1, 5)

        Catch ex As Exception
            ' Errors are logged and emailed, and PositionArray keeps its previous size.
            Call el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim vMessage As String = (ex.Message & ControlChars.NewLine & ex.StackTrace) + ControlChars.NewLine & "Error"
            Call General.SendEmail(vMessage)
        End Try
    End Sub

    ' this code overides the add image from the resource
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        ''' <summary>
        ''' A DataGridView column using this cell shows the add image from the project resources in
        ''' its new-row placeholder instead of the default image.
        ''' </summary>
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class
End Class
