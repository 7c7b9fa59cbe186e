' Lets a user set promotion criteria per class: a minimum grade for each chosen subject. Picking a
' class in the combo fills the grid with that class's subjects and loads the grade choices into
' the grid's grade column. Saving checks that every ticked subject has a grade. It then replaces
' the class's stored criteria inside one transaction, storing each chosen grade's lower_range as
' the mark. Database errors are logged and emailed rather than shown. Option Compare Text makes
' this file's string comparisons case-insensitive, including the "True" and "" checks on grid
' cells.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView

Public Class frmPromotionCriteria
    ''' <summary>
    ''' Shared by every method's error handler for logging failures.
    ''' </summary>
    Dim el As ErrorLogger

    Private Sub frmPromotionCriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call GetClass()

    End Sub
    ''' <summary>
    ''' Fills the class combo; each item pairs the class name shown with its numeric ClassID.
    ''' Earlier items are cleared first, so calling it again does not duplicate entries.
    ''' </summary>
    Private Sub GetClass()
        Dim reader As SqlDataReader
        Dim strCmb As String

        cboClass.Items.Clear()

        Try
            ' Only classes flagged ISSHOW='Yes' appear, minus three fixed IDs, sorted by name.
            strCmb = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234 AND ClassId <> 250) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
            reader = General.CreateReader(strCmb)

            While reader.Read
                cboClass.Items.Add(New ListItemData(CStr(reader.Item("classname")), CInt(reader.Item("ClassID"))))
            End While

            reader.Close()
            reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(message)

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per subject whose stage list contains the selected class. For
    ''' example, stage "A,B" becomes ",A,B," and matches class text "B" but not "AB".
    ''' </summary>
    Private Sub GetSubjects()
        Dim reader As SqlDataReader
        Dim strCmb As String
        Dim row As Integer = 1

        Try
            Cursor = Cursors.WaitCursor

            dgvSubjects.Rows.Clear()
            ' Quotes are doubled so the class text stays inside the LIKE literal. Any stage
            ' holding that text as one whole comma-separated entry matches.
            strCmb = "SELECT subjectID,subjectname FROM SUBJECT WHERE ',' + stage + ',' like '%," & Replace(General.DBCombo(cboClass), "'", "''") & ",%'"
            reader = General.CreateReader(strCmb)

            While reader.Read
                Dim row1 As New DataGridViewRow
                row1.CreateCells(dgvSubjects)
                With row1
                    ' Cell 1 holds the shown name and cell 3 the subject ID that SaveFormData
                    ' later reads through colsubjectid.
                    .Cells(1).Value = General.DBGetText(reader("Subjectname"))
                    .Cells(3).Value = General.DBGetText(reader("SubjectID"))
                End With
                dgvSubjects.Rows.Add(row1)
                row += 1
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' SelectedIndex -1 (set by tsbClear) skips the reload. GetSubjects runs first, so old rows are
    ''' gone before GetGrade empties and refills the grade list.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        If cboClass.SelectedIndex <> -1 Then
            Call GetSubjects()
            Call GetGrade()
        End If
    End Sub

    ''' <summary>
    ''' Sets the grade column's dropdown to every grade text in the grade table. The list is cleared
    ''' first so switching classes does not repeat grades.
    ''' </summary>
    Private Sub GetGrade()
        Dim reader As SqlDataReader
        Dim strCmb As String
        Dim grpcol As DataGridViewComboBoxColumn

        Try
            Cursor = Cursors.WaitCursor

            grpcol = dgvSubjects.Columns.Item("colLeastGrade")
            grpcol.Items.Clear()

            strCmb = "SELECT grade_ID,grade FROM grade"
            reader = General.CreateReader(strCmb)

            While reader.Read
                grpcol = dgvSubjects.Columns.Item("colLeastGrade")
                grpcol.Items.Add(reader("grade"))
            End While

            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(message)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Resets the form to no class, no rows and an empty grade list. The index change fires the
    ''' combo handler, but its -1 check stops a reload.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        Dim grpcol As DataGridViewComboBoxColumn
        cboClass.SelectedIndex = -1
        dgvSubjects.Rows.Clear()

        grpcol = dgvSubjects.Columns.Item("colLeastGrade")
        grpcol.Items.Clear()

    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' Moving focus off the grid ends any open cell edit, so validation reads the latest tick
        ' and grade.
        Call cboClass.Focus()

        If validateForm() = True Then
            If SaveFormData() = False Then Exit Sub
        Else
            MsgBox("Please Select Least Grade for Checked Subjects")
            Cursor = Cursors.Default
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns True once the deletes and inserts are committed. On any error, the transaction is
    ''' rolled back and False is returned. The delete and the inserts share the transaction begun
    ''' here, so a failed insert leaves the old criteria in place.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Call General.TransactionBegin()
        Try
            Dim strExec As String
            Dim cellCollectionChk As DataGridViewCheckBoxCell


            Cursor = Cursors.WaitCursor

            ' Saving replaces the class's earlier criteria.
            Dim cmdDelete As New SqlCommand("DELETE FROM tblpromotecriteria WHERE class=@class", HyperplusDB, HoldTransaction)
            cmdDelete.Parameters.AddWithValue("@class", CInt(General.DBCombo(cboClass)))
            cmdDelete.ExecuteNonQuery()

            ' Unticked rows are skipped, so they end up with no criteria row after the delete.
            For counter As Integer = 0 To dgvSubjects.Rows.Count - 1
                cellCollectionChk = dgvSubjects.Rows(counter).Cells("colChkGrade")
                If cellCollectionChk.Value = "True" Then
                    ' The mark stored is the chosen grade's lower_range. For example, a grade
                    ' whose lower_range is 50 inserts (class, subject, 50). A grade text with no
                    ' match stores 0.
                    Dim gradeMark As Decimal = GetGradeID(counter)
                    strExec = "INSERT INTO tblpromotecriteria (class,subject,mark) VALUES (" &
                              General.DBCombo(cboClass) & "," &
                              General.DBNum(dgvSubjects.Rows(counter).Cells("colsubjectid").Value.ToString) & "," &
                              gradeMark & ")"
                    General.ExecuteSQL(strExec)
                End If
            Next
            Call MsgBox("Promotion Criteria Updated", vbOKOnly, "ElneTec")
            Cursor = Cursors.Default
            Call General.TransactionCommit()
            Return True

        Catch ex As Exception
            Call General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(message)
            Cursor = Cursors.Default
            Call MsgBox("Promotion Criteria could not be saved", vbOKOnly, "ElneTec")
            Return False

        End Try
    End Function
    ''' <summary>
    ''' counter is the grid row whose colLeastGrade text is looked up.
    ''' </summary>
    Private Function GetGradeID(ByVal counter As Integer) As Decimal
        Dim reader As SqlDataReader
        Dim gradeID As Decimal

        Try
            ' The pattern has a leading % only, so it matches any grade ending in the chosen text.
            ' The loop keeps the last matching row's lower_range. With no match the function
            ' returns 0. An error is passed on to the caller.
            Dim sqlstr As String = "SELECT lower_range FROM grade WHERE grade LIKE '%" & Replace(Convert.ToString(dgvSubjects.Rows(counter).Cells("colLeastGrade").Value), "'", "''") & "'"
            reader = General.CreateReader(sqlstr)

            While reader.Read
                gradeID = General.DBNum(reader("lower_range"))
            End While

            reader.Close()
            reader = Nothing

            Return gradeID

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(message)
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns False when no class is selected or any ticked row has a blank grade. Otherwise it
    ''' returns True. counter only flags that at least one ticked row lacks a grade.
    ''' </summary>
    Private Function validateForm() As Boolean
        Dim row, counter As Int32
        Dim cellCollectionChk As DataGridViewCheckBoxCell
        Dim cellCollection As DataGridViewComboBoxCell
        counter = 0

        Cursor = Cursors.WaitCursor

        With Me

            If cboClass.SelectedIndex = -1 Then
                Return False
            End If

            For row = 0 To dgvSubjects.Rows.Count - 1
                cellCollectionChk = dgvSubjects.Rows(row).Cells("colChkGrade")
                If cellCollectionChk.Value = "True" Then
                    cellCollection = dgvSubjects.Rows(row).Cells("colLeastGrade")
                    ' FormattedValue is the text the combo cell shows, so an untouched cell
                    ' compares equal to "".
                    If cellCollection.FormattedValue = "" Then
                        counter = 1
                    End If
                End If
            Next

            If counter = 1 Then
                Return False
            Else
                Return True
            End If

        End With
    End Function

    ''' <summary>
    ''' Commits the cell's edit as soon as editing ends and takes focus from the grid. A tick or
    ''' grade choice then reaches the cell's Value before validateForm and SaveFormData read it.
    ''' </summary>
    Private Sub dgvSubjects_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSubjects.CellEndEdit
        Me.dgvSubjects.CommitEdit(DataGridViewDataErrorContexts.Commit)
        Me.Focus()
    End Sub

End Class
