' Runs the grading side of the continuous-assessment full view: it loads grade bands from the
' grade table, maps a score to its band's comment, fills the academic-year list and the roll
' count, and sets up the admin-only delete column. GetRemark calls GetGradeSystem on every lookup,
' so the grade, lower and upper fields it reads are always refreshed from the database first.
' Those numbered fields are the shared state between the two methods. The closing handler checks
' the ScoreEdited flag to guard unsaved edits.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmCAFullview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers can attach to its printing events through Handles clauses.
    ''' </summary>
    Private WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Closing goes ahead without a prompt when ScoreEdited is False. Otherwise only a Yes answer
    ''' lets the form close, and No sets Cancel to keep it open.
    ''' </summary>
    Private Sub frmCAFullview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ScoreEdited = True Then
            ' MsgBox returns a MsgBoxResult, which is stored as an Integer here and compared with
            ' MsgBoxResult.No below.
            Dim pans As Integer = MsgBox("You have unsaved data, do you still want to close this form", MsgBoxStyle.YesNo)
            If pans = MsgBoxResult.No Then
                e.Cancel = True
                Exit Sub
            Else
                e.Cancel = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies up to twenty rows of the grade table into the numbered slot fields grade1..grade20,
    ''' lower1..lower20 and upper1..upper20. It logs and emails any failure instead of throwing it.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)
        Dim SQL As String
        Dim reader As SqlDataReader = Nothing
        ' One-based slot index: the first row read goes to slot 1, the second to slot 2, and so
        ' on.
        Dim counter As Integer = 1

        Dim currentclass As String = studentclass.Substring(0, 3)    'get first 3 characters
        studentclass = currentclass + " " + "%" 'appending with '%' to be able to extract all classes in same class - even though form one has more than 1 class

        'retrieve maximum and minimum marks as well as the comment
        Try
            ' The query has no ORDER BY, so which band lands in which slot depends on the order
            ' the server returns the rows.
            SQL = "SELECT * FROM grade"
            reader = CreateReader(SQL)
            Do While reader.Read = True
                ' Rows after the twentieth still advance the counter but match no branch, so they
                ' are ignored. With fewer rows, the higher slots are not assigned by this call.
                If counter = 1 Then
                    grade1 = reader.Item("Comment")
                    lower1 = reader.Item("lower_range")
                    upper1 = reader.Item("upper_range")
                End If
                If counter = 2 Then
                    grade2 = reader.Item("Comment")
                    lower2 = reader.Item("lower_range")
                    upper2 = reader.Item("upper_range")
                End If
                If counter = 3 Then
                    grade3 = reader.Item("Comment")
                    lower3 = reader.Item("lower_range")
                    upper3 = reader.Item("upper_range")
                End If
                If counter = 4 Then
                    grade4 = reader.Item("Comment")
                    lower4 = reader.Item("lower_range")
                    upper4 = reader.Item("upper_range")
                End If
                If counter = 5 Then
                    grade5 = reader.Item("Comment")
                    lower5 = reader.Item("lower_range")
                    upper5 = reader.Item("upper_range")
                End If
                If counter = 6 Then
                    grade6 = reader.Item("Comment")
                    lower6 = reader.Item("lower_range")
                    upper6 = reader.Item("upper_range")
                End If
                If counter = 7 Then
                    grade7 = reader.Item("Comment")
                    lower7 = reader.Item("lower_range")
                    upper7 = reader.Item("upper_range")
                End If
                If counter = 8 Then
                    grade8 = reader.Item("Comment")
                    lower8 = reader.Item("lower_range")
                    upper8 = reader.Item("upper_range")
                End If
                If counter = 9 Then
                    grade9 = reader.Item("Comment")
                    lower9 = reader.Item("lower_range")
                    upper9 = reader.Item("upper_range")
                End If
                If counter = 10 Then
                    grade10 = reader.Item("Comment")
                    lower10 = reader.Item("lower_range")
                    upper10 = reader.Item("upper_range")
                End If
                If counter = 11 Then
                    grade11 = reader.Item("Comment")
                    lower11 = reader.Item("lower_range")
                    upper11 = reader.Item("upper_range")
                End If
                If counter = 12 Then
                    grade12 = reader.Item("Comment")
                    lower12 = reader.Item("lower_range")
                    upper12 = reader.Item("upper_range")
                End If
                If counter = 13 Then
                    grade13 = reader.Item("Comment")
                    lower13 = reader.Item("lower_range")
                    upper13 = reader.Item("upper_range")
                End If
                If counter = 14 Then
                    grade14 = reader.Item("Comment")
                    lower14 = reader.Item("lower_range")
                    upper14 = reader.Item("upper_range")
                End If
                If counter = 15 Then
                    grade15 = reader.Item("Comment")
                    lower15 = reader.Item("lower_range")
                    upper15 = reader.Item("upper_range")
                End If
                If counter = 16 Then
                    grade16 = reader.Item("Comment")
                    lower16 = reader.Item("lower_range")
                    upper16 = reader.Item("upper_range")
                End If
                If counter = 17 Then
                    grade17 = reader.Item("Comment")
                    lower17 = reader.Item("lower_range")
                    upper17 = reader.Item("upper_range")
                End If
                If counter = 18 Then
                    grade18 = reader.Item("Comment")
                    lower18 = reader.Item("lower_range")
                    upper18 = reader.Item("upper_range")
                End If
                If counter = 19 Then
                    grade19 = reader.Item("Comment")
                    lower19 = reader.Item("lower_range")
                    upper19 = reader.Item("upper_range")
                End If
                If counter = 20 Then
                    grade20 = reader.Item("Comment")
                    lower20 = reader.Item("lower_range")
                    upper20 = reader.Item("upper_range")
                End If
                counter = counter + 1
            Loop
            ' The cursor is reset only on the success path; the Catch block leaves it as it is.
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing
            Exit Sub
        Catch ex As Exception
            ' The reader may still be Nothing if CreateReader itself failed, so it is closed only
            ' when it was created.
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            ' The emailed text joins the message, the stack trace and the word "Error" with line
            ' breaks, matching what goes to the error log.
            General.SendEmail(msg)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns the comment of the first band whose inclusive range contains Score, testing slots 1
    ''' to 20 in order. When ranges overlap, the lower-numbered slot wins.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String
        Dim Remark As String
        Try
            ' Reloads the bands on every call, so a full grid of scores triggers one grade query
            ' per score.
            GetGradeSystem(lblForm.Text)
            ' Worked example: with slot 1 = 70–100 and slot 2 = 60–69, a score of 65 fails slot 1
            ' and returns grade2. A score of 69.5 falls in neither range, because Decimal scores
            ' can sit between whole-number bounds.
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
            ' Reached only when no band contains the score. The local Remark was never assigned in
            ' that case.
            Return Remark
        Catch ex As Exception
            ' Any exception during the lookup yields an empty remark rather than reaching the
            ' caller.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Fills cboAcademicYear with each distinct year, newest first because of the descending sort.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim SQL As String
        Dim reader As SqlDataReader
        ' Clearing first keeps repeated calls from duplicating entries.
        cboAcademicYear.Items.Clear()
        SQL = "SELECT DISTINCT academicyear FROM Year ORDER BY AcademicYear DESC"
        reader = CreateReader(SQL)
        Do While reader.Read = True
            cboAcademicYear.Items.Add(reader.Item("academicyear").ToString)
        Loop
        reader.Close()
        reader = Nothing
    End Sub

    ''' <summary>
    ''' Shows how many Student rows carry the class chosen in the options form's cboClass.
    ''' </summary>
    Private Sub GetNumberOnRoll()
        Dim SQL As String
        Dim reader As SqlDataReader
        SQL = "SELECT Count(*) As NoOnRoll FROM Student WHERE Class=" & DBCombo(SelectCAOptions.cboClass)
        reader = CreateReader(SQL)
        ' COUNT(*) always returns exactly one row, so the label is set once.
        Do While reader.Read = True
            lblNumberRoll.Text = DBGetInteger(reader.Item("NoOnRoll"))
        Loop
        reader.Close()
        reader = Nothing
    End Sub

    Private Sub frmCAPartialView_Load(sender As Object, e As EventArgs)
    End Sub

    'method to insert a delete icon into dgvCAs
    Private Sub GetIcons()
        ' Adds a frozen, 26-pixel image column with the delete icon to dgvCAs. Its visibility
        ' works out so that it shows only for an administrator when CA details exist.
        Try
            Dim gdel As New DataGridViewImageColumn()
            gdel.ImageLayout = DataGridViewImageCellLayout.Normal
            gdel.Image = My.Resources.delete_on
            ' DefaultImageCell is the template used for every cell in the new column.
            gdel.CellTemplate = New DefaultImageCell()
            dgvCAs.Columns.Add(gdel)
            gdel.Width = 26 'optional sizing
            ' Frozen keeps the delete column in view when the grid scrolls sideways.
            gdel.Frozen = True
            'If user is admin user then he can see delete icon and delete records else no icon and no edit
            If General.LoggedInGroupID <> enGroupID.Group_Administrator Then
                gdel.Visible = False
            End If
            'Hide delete icon when there are no CA details
            If GetCADetailsCount() = False Then
                ' Trace: an administrator with no CA details passes the first check but is hidden
                ' here. A non-administrator with details stays hidden, because the ElseIf only
                ' re-shows the column for administrators.
                gdel.Visible = False
            ElseIf General.LoggedInGroupID = enGroupID.Group_Administrator Then
                gdel.Visible = True
            End If
        Catch ex As Exception
            ' Errors are logged and emailed the same way as in GetGradeSystem and are not
            ' rethrown, so the grid may simply lack the column.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MSG As String
            MSG = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(MSG)
        End Try
    End Sub

End Class
