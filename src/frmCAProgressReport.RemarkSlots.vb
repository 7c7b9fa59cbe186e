Option Compare Text
Imports System.Data.SqlClient

Partial Public Class frmCAProgressReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One row per student, academic year, term and month (types100) in the stage's
    ''' tblPrintProgressReport_ table, which frmPrintProgressReport copies out for printing. Each
    ''' remark takes one numbered slot (remarkdataN, outstandingN, achievedN, needN; slot 0 has no
    ''' number). A remark type's slots start where its FindCA_ test looks.
    ''' </summary>
    Private Function StageTable() As String
        ' Maps the stage combo's text to the suffix of its tblPrintProgressReport_ table, and
        ' under Option Compare Text the match ignores case. Any other text gives an empty string,
        ' which makes GetSlotRange return False and makes SaveReport refuse to save.
        Select Case cboStageType.Text
            Case "Nursery Lower" : Return "NL"
            Case "Nursery Upper" : Return "NU"
            Case "Pre KG" : Return "PK"
            Case "KG 1" : Return "KG1"
            Case "KG 2" : Return "KG2"
            Case "Primary" : Return "PR"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Gives the first and last slot of the remark type whose first tblProgressReport ID is att: it
    ''' runs up to the next type's first slot, and the last type up to the table's highest slot.
    ''' False when the type has no place in the table.
    ''' </summary>
    Private Function GetSlotRange(ByVal att As Integer, ByRef first As Integer, ByRef last As Integer) As Boolean
        Dim ids() As Integer
        Dim slots() As Integer
        Select Case StageTable()
            ' ids(i) is a remark type's first tblProgressReport ID and slots(i) is its first slot.
            ' slots has one more entry than ids, so slots(i + 1) exists even for the last type and
            ' closes its range.
            Case "NL" : ids = {1, 9, 18, 21, 25, 29} : slots = {0, 14, 29, 44, 57, 71, 101}
            Case "NU" : ids = {281, 289, 300, 303, 307, 313} : slots = {0, 14, 29, 44, 57, 71, 101}
            Case "KG1" : ids = {35, 43, 58, 69, 76, 88, 93, 101, 108, 113, 118} : slots = {0, 14, 29, 44, 57, 71, 77, 85, 92, 101, 108, 121}
            Case "KG2" : ids = {122, 130, 145, 156, 164, 177, 184, 187, 196, 201, 207} : slots = {0, 10, 31, 44, 56, 73, 82, 87, 98, 106, 114, 137}
            Case "PR" : ids = {209, 217, 224, 228, 250, 256, 260, 262, 264, 266, 268} : slots = {0, 10, 18, 24, 49, 58, 71, 76, 80, 85, 89, 121}
            Case "PK" : ids = {321, 329, 344, 355, 363, 375, 380, 385, 391} : slots = {0, 10, 29, 44, 57, 71, 78, 85, 92, 101}
            Case Else : Return False
        End Select
        ' Linear search. For Nursery Lower with att 18, i = 2, so first = slots(2) = 29 and last =
        ' slots(3) - 1 = 43, which is fifteen slots; the last type, att 29, gets 71 to 100.
        For i As Integer = 0 To ids.Length - 1
            If ids(i) = att Then
                first = slots(i)
                last = slots(i + 1) - 1
                Return True
            End If
        Next
        ' An att that is not the first ID of any type returns False and leaves first and last as
        ' the caller had them.
        Return False
    End Function

    Private Function SlotColumn(ByVal name As String, ByVal slot As Integer) As String
        ' Slot 0 maps to the bare column name and any other slot appends its number: ("need", 0)
        ' gives need and ("need", 14) gives need14.
        Return IIf(slot = 0, name, name & slot)
    End Function

    Private Sub AddKeyParameters(ByVal cmd As SqlCommand)
        ' Binds the four values that pick the student's row. Every statement using this must name
        ' @year, @term, @student and @month, and all four are sent as the controls' text.
        cmd.Parameters.AddWithValue("@year", cboAcademicYear.Text)
        cmd.Parameters.AddWithValue("@term", cboTerm.Text)
        cmd.Parameters.AddWithValue("@student", lblStudentID.Text)
        cmd.Parameters.AddWithValue("@month", cboMonth.Text)
    End Sub

    ''' <summary>
    ''' Shows the remarks of the chosen type: as saved for this student and month when the type has
    ''' been saved, otherwise the blank list from tblProgressReport.
    ''' </summary>
    Private Sub GetCA()
        Dim rd As SqlDataReader
        Dim first, last As Integer
        Dim att As Integer
        Dim saved As Boolean
        Try
            ' With no remark type chosen nothing is loaded, and the grid keeps whatever the caller
            ' left in it.
            If cboType.SelectedItem Is Nothing Then Exit Sub
            att = DBCombo(cboType)
            ' And evaluates both sides. When the type has no range or no student is shown, saved
            ' stays False and the blank list is loaded below.
            If GetSlotRange(att, first, last) And lblStudentID.Text <> "" Then
                Select Case StageTable()
                    Case "NL" : saved = FindCA_NL(att)
                    Case "NU" : saved = FindCA_NU(att)
                    Case "PK" : saved = FindCA_PK(att)
                    Case "KG1" : saved = FindCA_KG1(att)
                    Case "KG2" : saved = FindCA_KG2(att)
                    Case "PR" : saved = FindCA_PR(att)
                End Select
            End If
            ' GetCA does not clear the grid on this path; GetProgressReport clears it before
            ' calling.
            If Not saved Then
                GetItems()
                Exit Sub
            End If

            ' The table suffix comes from StageTable's fixed list and the key values go in as
            ' parameters. The command runs on the connection together with HoldTransaction.
            Dim cmd As New SqlCommand("SELECT * FROM tblPrintProgressReport_" & StageTable() & " WHERE academicyear=@year AND term=@term AND studentid=@student AND types100=@month", HyperplusDB, HoldTransaction)
            AddKeyParameters(cmd)
            rd = cmd.ExecuteReader
            ' Cleared only on the saved path, so a missing print row (Read returns False) leaves
            ' an empty grid.
            dgvProgressReport.Rows.Clear()
            If rd.Read Then
                ' One grid row per slot, in slot order. For Nursery Lower att 18 this reads slots
                ' remarkdata29, outstanding29 and so on up to slot 43, giving 15 rows.
                For n As Integer = first To last
                    If StageTable() = "PR" Then
                        ' Primary keeps only the text and its rating (held in outstandingN), so
                        ' the last two values are passed as empty strings.
                        UpdateDataGridCombo(DBGetText(rd(SlotColumn("remarkdata", n))), DBGetText(rd(SlotColumn("outstanding", n))), "", "")
                    Else
                        UpdateDataGrid(DBGetText(rd(SlotColumn("remarkdata", n))), DBGetText(rd(SlotColumn("outstanding", n))), DBGetText(rd(SlotColumn("achieved", n))), DBGetText(rd(SlotColumn("need", n))))
                    End If
                Next
            End If
            ' Closed on both paths because an open SqlDataReader keeps its connection busy for
            ' other commands.
            rd.Close()
            rd = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            ' rd is still Nothing when the failure came before ExecuteReader, so it is closed only
            ' if it was opened.
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
        End Try
    End Sub

    Private Function YesNo(ByVal value As Object) As String
        ' Nothing, DBNull and False all give No, so a tick box that was never touched is stored as
        ' No.
        If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value) Then Return "Yes"
        Return "No"
    End Function

    ''' <summary>
    ''' Writes the grid into the slots of the chosen remark type, adding the student's row for the
    ''' year, term and month first when there is none. Primary keeps its rating in outstandingN;
    ''' the other stages keep Yes/No per tick box. Rows beyond the type's slots are not stored, and the user is told.
    ''' </summary>
    Private Sub SaveReport()
        Dim first, last As Integer
        Dim stage As String = StageTable()
        Dim exists As Boolean
        ' Or evaluates every test. Any empty key, an unknown stage or no remark type stops the
        ' save before any database work.
        If lblStudentID.Text = "" Or stage = "" Or cboType.SelectedItem Is Nothing Or cboMonth.Text = "" Or cboTerm.Text = "" Or cboAcademicYear.Text = "" Then
            MsgBox("Select the student, academic year, term, month, stage and remark type first", MsgBoxStyle.Information, "ElneTec")
            Exit Sub
        End If
        ' A type that GetSlotRange cannot place has no columns to write, so nothing is inserted.
        If Not GetSlotRange(DBCombo(cboType), first, last) Then
            MsgBox("The progress report has no place for " & cboType.Text, MsgBoxStyle.Information, "ElneTec")
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Select Case stage
                ' Decides between running the INSERT and then the UPDATE, or the UPDATE alone.
                Case "NL" : exists = CAHasrows_NL()
                Case "NU" : exists = CAHasrows_NU()
                Case "PK" : exists = CAHasrows_PK()
                Case "KG1" : exists = CAHasrows_KG1()
                Case "KG2" : exists = CAHasrows_KG2()
                Case "PR" : exists = CAHasrows_PR()
            End Select

            Dim classID As Integer = GetClassID(lblClass.Text)
            ' Falls back to the class ID that GetStudent last stored when GetClassID gives 0 for
            ' the class name.
            If classID = 0 Then classID = Val(lblClassID.Text)

            ' Both statements run between TransactionBegin and TransactionCommit, so a failure in
            ' either one goes to the Catch, which calls TransactionRollback.
            TransactionBegin()
            Dim cmd As New SqlCommand("", HyperplusDB, HoldTransaction)
            ' One command carries the key, @class and @fullname for both statements. The slot
            ' parameters are added only after the INSERT has run.
            AddKeyParameters(cmd)
            cmd.Parameters.AddWithValue("@class", classID)
            cmd.Parameters.AddWithValue("@fullname", lblStudentName.Text)
            ' The new row holds only its key, class and name; the UPDATE below fills the type's
            ' slot columns.
            If Not exists Then
                cmd.CommandText = "INSERT INTO tblPrintProgressReport_" & stage & " (studentid,academicyear,term,types100,class,fullname) VALUES (@student,@year,@term,@month,@class,@fullname)"
                cmd.ExecuteNonQuery()
            End If

            ' Starts with class and fullname so the SET list is valid even when the grid has no
            ' rows.
            Dim sets As String = "class=@class,fullname=@fullname"
            ' Writes at most as many rows as the type has slots. With 20 grid rows and Nursery
            ' Lower att 18 (slots 29 to 43), k runs from 0 to 14.
            For k As Integer = 0 To Math.Min(dgvProgressReport.Rows.Count, last - first + 1) - 1
                Dim n As Integer = first + k
                Dim row As DataGridViewRow = dgvProgressReport.Rows(k)
                ' For k = 0 and n = 29 this appends
                ' ,remarkdata29=@d0,outstanding29=@o0,achieved29=@a0,need29=@n0; slot 0 gives
                ' remarkdata=@d0 and the other bare names.
                sets &= "," & SlotColumn("remarkdata", n) & "=@d" & k & "," & SlotColumn("outstanding", n) & "=@o" & k _
                    & "," & SlotColumn("achieved", n) & "=@a" & k & "," & SlotColumn("need", n) & "=@n" & k
                ' An empty remark cell is stored as NULL. The FindCA_ tests treat a NULL
                ' remarkdata column as unsaved.
                cmd.Parameters.AddWithValue("@d" & k, IIf(row.Cells(1).Value Is Nothing, DBNull.Value, row.Cells(1).Value))
                If stage = "PR" Then
                    ' Primary stores the rating cell in outstandingN and sets achievedN and needN
                    ' to NULL.
                    cmd.Parameters.AddWithValue("@o" & k, IIf(row.Cells(5).Value Is Nothing, DBNull.Value, row.Cells(5).Value))
                    cmd.Parameters.AddWithValue("@a" & k, DBNull.Value)
                    cmd.Parameters.AddWithValue("@n" & k, DBNull.Value)
                Else
                    ' The other stages store each of the three tick boxes as Yes or No.
                    cmd.Parameters.AddWithValue("@o" & k, YesNo(row.Cells(2).Value))
                    cmd.Parameters.AddWithValue("@a" & k, YesNo(row.Cells(3).Value))
                    cmd.Parameters.AddWithValue("@n" & k, YesNo(row.Cells(4).Value))
                End If
            Next
            ' Slots of the type beyond the grid's row count do not appear in SET, so they keep
            ' their old values.
            cmd.CommandText = "UPDATE tblPrintProgressReport_" & stage & " SET " & sets & " WHERE academicyear=@year AND term=@term AND studentid=@student AND types100=@month"
            cmd.ExecuteNonQuery()

            TransactionCommit()
            Me.Cursor = Cursors.Default
            MsgBox("Progress report saved", MsgBoxStyle.Information, "ElneTec")
            ' Shown after the commit. With 20 rows and 15 slots it reports the last 5 items.
            If dgvProgressReport.Rows.Count > last - first + 1 Then MsgBox("The print table has no place for the last " & dgvProgressReport.Rows.Count - (last - first + 1) & " item(s) of " & cboType.Text, MsgBoxStyle.Exclamation, "ElneTec")
        Catch ex As Exception
            ' Any failure inside the Try restores the cursor, logs and mails the error, and tells
            ' the user the report was not saved.
            TransactionRollback()
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            MsgBox("The progress report was not saved: " & ex.Message, MsgBoxStyle.Critical, "ElneTec")
        End Try
    End Sub

End Class
