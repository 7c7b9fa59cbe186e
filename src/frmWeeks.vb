' Maintains the week names stored in tblWeeks, through overridden record-management functions
' (add, edit, delete, list, name lookup, permission checks) and an entry form whose rows are built
' at run time. Changing NumericUpDown1 adds or removes label/TextBox pairs at the end of the
' Controls collection, so the row logic depends on each pair being the last two controls added.
' AddRecord shows the form modally. A save button then runs ValidateFormData followed by
' SaveFormData, which inserts one row per filled TextBox inside a transaction. SaveFormData
' records the new IDs in the shared General.ActiveID array, which AddRecord hands back. The
' toolbar edit buttons act on the focused control only when it is a TextBox.
Option Compare Text

Public Class frmWeeks
    'Private Variable
    Dim StartingOver As Boolean
    Dim OrigLoginID As String
    ''' <summary>
    ''' Holds the record ID passed to EditRecord, which returns this value after the edit form
    ''' closes.
    ''' </summary>
    Dim EditActiveID As Integer


    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim tb As New TextBox
        Dim lbl As New Label


        ' tboxcount counts every TextBox directly on the form, and that count is taken as the
        ' number of week rows currently shown.
        Dim i, tboxcount As Integer

        For i = 0 To Me.Controls.Count - 1
            If (Me.Controls.Item(i).GetType() Is GetType(TextBox)) Then
                tboxcount = tboxcount + 1
            End If

        Next

        ' When there are fewer boxes than the spinner value, rows are added from index tboxcount
        ' up; otherwise surplus rows are removed from the end.
        If tboxcount < NumericUpDown1.Value Then

            tb.Left = 100
            tb.Width = 180

            tb.Text = ""

            For i = tboxcount To Convert.ToInt32(NumericUpDown1.Value) - 1

                tb = New TextBox
                lbl = New Label

                ' The first row sits at a fixed Top of 100. Each later row goes 25 below
                ' Controls(Count - 2), which is the previous TextBox because the label is added
                ' after it.
                If i = 0 Then
                    tb.Top = 100
                    tb.TabIndex = 0
                Else
                    tb.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                lbl.Left = 20
                lbl.Width = 80
                lbl.Text = "Weeks " & i + 1
                ' The 3-pixel offset lines the label text up with the text inside the box.
                lbl.Top = tb.Top + 3

                tb.Left = 100
                tb.Width = 180

                tb.Text = ""
                Me.Controls.Add(tb)
                Me.Controls.Add(lbl)
                ' Every new box gets the spinner value as its TabIndex, so the added boxes share
                ' one tab index.
                tb.TabIndex = Convert.ToInt32(NumericUpDown1.Value)

            Next

        Else
            ' The loop bounds are evaluated once. Each step removes the last control (a label) and
            ' the one before it (its TextBox). For example, with Count 10, tboxcount 3 and value
            ' 1, i runs 9 then 7, removing four controls (two rows). When tboxcount equals the
            ' value, the end bound exceeds the start and nothing is removed.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (tboxcount - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls.Item(i))
                Me.Controls.Remove(Me.Controls.Item(i - 1))
            Next


        End If

        stbSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns General.ActiveID whether or not the dialog ends with OK. After a save, that is the
    ''' array SaveFormData re-created with the new IDs; after a cancel, entry 0 is still -1.
    ''' </summary>
    Public Overrides Function AddRecord() As Object

        ReDim General.ActiveID(Convert.ToInt32(NumericUpDown1.Value))
        General.ActiveID(0) = -1
        Me.ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Return General.ActiveID
        Else
            Return General.ActiveID
        End If
    End Function
    ''' <summary>
    ''' Adding, editing and deleting weeks are all gated on the ManageUsers permission; connectivity
    ''' viewing has its own flag.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim strSQL As String
        On Error GoTo DeleteError


        ' Answering No leaves through Exit Function, so the method returns False without touching
        ' the database.
        If MsgBox("Do you really wish to delete the selected record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.No Then
            Exit Function
        End If

        General.TransactionBegin()
        strSQL = "DELETE FROM tblWeeks WHERE ID = " & recordID
        General.ExecuteSQL(strSQL)
        General.TransactionCommit()

        Return True

' On any failure the error is reported and the open transaction is rolled back, so a partial
' delete is not committed.
DeleteError:
        General.GeneralError("Weeks.DeleteRecord", Err.GetException)
        General.TransactionRollback()
        Return False

    End Function

    ''' <summary>
    ''' Opens the shared frmEditWeeks instance modally and returns EditActiveID once it closes.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        ' pass record to the edit form
        EditActiveID = recordID
        ' display the form modally
        frmEditWeeks.ShowDialog()
        ' return the active ID
        Return EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer
        ' The Tag tells the print setup form which data set to print. The form is shown
        ' modelessly, and the function returns the default 0.
        frmPrintSetupData.Tag = "Weeks"
        frmPrintSetupData.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        Dim rs As SqlClient.SqlDataReader
        Dim sName As String
        Dim strOutput As String

        On Error GoTo ErrorHandler

        ' make sure the list is empty
        destList.Items.Clear()

        ' assume that the MAX_MATCHES wont be exceeded
        exceededMatches = False

        strOutput = "SELECT ID, WeekName FROM tblWeeks ORDER BY WeekName"

        rs = General.CreateReader(strOutput)

        While rs.Read
            sName = rs.Item("WeekName")

            ' Each entry pairs the displayed WeekName with its ID, so callers can map a selection
            ' back to the record.
            destList.Items.Add(New ListItemData(sName, rs.Item("ID")))
        End While

        rs.Close()
        rs = Nothing

        Exit Sub

ErrorHandler:
        General.GeneralError("Week.FillListWithRecords", Err.GetException)

        ' Resume Next lets the reader be closed even if the failure left it in a bad state.
        On Error Resume Next

        If rs IsNot Nothing Then
            rs.Close()
            rs = Nothing
        End If
    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim rs As SqlClient.SqlDataReader
        Dim sName As String = ""
        Dim sSQL As String

        On Error GoTo ErrorHandler

        sSQL = "SELECT ID,WeekName FROM tblWeeks WHERE ID = " & recordID

        rs = General.CreateReader(sSQL)

        ' A missing ID yields the empty string, while a database error yields "Error".
        If rs.Read Then
            sName = rs.Item("WeekName")
        End If

        rs.Close()
        rs = Nothing

        Return sName

ErrorHandler:
        General.GeneralError("Week.FormatRecordName", Err.GetException)

        On Error Resume Next

        If rs IsNot Nothing Then
            rs.Close()
            rs = Nothing
        End If
        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Weeks currently avaliable."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Weeks"
    End Function

    Private Function SaveFormData() As Boolean
        Dim sSQL As String
        Dim RecordID As Integer = -1
        Dim lastID As Integer

        ' ActiveID gets Value entries (at least one), and setting entry 0 to -1 means the insert branch
        ' below always runs.
        ReDim General.ActiveID(Math.Max(0, Convert.ToInt32(NumericUpDown1.Value - 1)))
        General.ActiveID(0) = -1

        On Error GoTo SaveError

        Cursor = Cursors.WaitCursor
        General.TransactionBegin()

        ' Each non-blank TextBox becomes one inserted row. LoopCount advances only on inserts, so
        ' ActiveID is filled from 0 in Controls order, and any unused entries keep their defaults.
        If General.ActiveID(0) = -1 Then
            Dim i, LoopCount As Integer
            i = 0
            LoopCount = 0

            Do While i < Me.Controls.Count()
                If (Me.Controls.Item(i).GetType() Is GetType(TextBox)) Then
                    If Trim(Me.Controls.Item(i).Text) <> "" Then
                        ' DBText wraps the trimmed text for use as a SQL literal; the same wrapped
                        ' value is used in the follow-up lookup.
                        sSQL = "INSERT INTO tblWeeks (WeekName) " & "VALUES (" & General.DBText(Trim(Me.Controls.Item(i).Text)) & ")"
                        General.ExecuteSQLReturn(sSQL)
                        ' The new ID is read back as the newest row with that WeekName.
                        sSQL = "SELECT MAX(ID) from tblWeeks where WeekName=" & DBText(Trim(Me.Controls.Item(i).Text))
                        RecordID = General.ExecuteSQLReturn(sSQL)
                        General.ActiveID(LoopCount) = RecordID
                        LoopCount += 1
                    End If

                End If

                i += 1
            Loop


        End If
        ' The commit runs only after every insert succeeded; any error jumps to SaveError instead.
        General.TransactionCommit()

        Cursor = Cursors.Default

        Return True

SaveError:
        ' The cursor is reset first so the wait cursor does not persist after a failed save.
        Cursor = Cursors.Default
        General.GeneralError("Weeks.SaveFormData", Err.GetException)
        General.TransactionRollback()
        Return False

    End Function

    ''' <summary>
    ''' Blanks every TextBox directly on the form, leaving the rows themselves in place.
    ''' </summary>
    Private Sub ClearControls()
        Dim i As Integer

        For i = 0 To Me.Controls.Count - 1
            If (Me.Controls.Item(i).GetType() Is GetType(TextBox)) Then
                If Trim(Me.Controls.Item(i).Text) <> "" Then Me.Controls.Item(i).Text = ""
            End If

        Next

    End Sub
    ''' <summary>
    ''' Setting DialogResult on a modally shown form closes it, and this is how OK reaches
    ''' AddRecord.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' check and save the data
        If ValidateFormData = False Then Exit Sub

        If SaveFormData() = False Then Exit Sub

        ' return OK result so the calling form knows
        ' that it can update
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Function ValidateFormData() As Boolean
        Dim i As Integer
        Dim TabIndexCount As Integer

        On Error GoTo ValidateError
        TabIndexCount = NumericUpDown1.Value

        ' Stops at the first blank TextBox: it is focused and highlighted yellow, and the save is
        ' refused.
        For i = 0 To Me.Controls.Count - 1

            If (Me.Controls.Item(i).GetType() Is GetType(TextBox)) Then
                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply Week Name", vbExclamation + vbOKOnly, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next

        Return True

ValidateError:
        General.GeneralError("Week.ValidateFormData", Err.GetException)
        Return False
    End Function

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        ' check and save the data
        If ValidateFormData() = False Then Exit Sub

        If SaveFormData() = False Then Exit Sub

        Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim c As Form
        Dim ctl As Control
        Dim txtBox As Windows.Forms.TextBox

        c = Me.ActiveMdiChild
        Try

            ctl = Me.ActiveControl
            ' Assigning a non-TextBox control throws InvalidCastException, which the empty Catch
            ' swallows, so the button does nothing for other controls. A null ActiveControl gives
            ' Nothing and is skipped.
            txtBox = ctl
            If Not txtBox Is Nothing Then
                If txtBox.CanUndo Then
                    txtBox.Undo()
                End If
            End If
        Catch

        End Try


    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim c As Form
        Dim ctl As Control
        Dim txtBox As TextBox

        c = Me.ActiveMdiChild
        Try

            ctl = Me.ActiveControl
            txtBox = ctl
            If Not txtBox Is Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If txtBox.CanUndo Then txtBox.Undo()
            End If
        Catch

        End Try

    End Sub

    Private Sub stbCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim c As Form
        Dim ctl As Control
        Dim txtBox As Windows.Forms.TextBox

        c = Me.ActiveMdiChild
        Try

            ctl = Me.ActiveControl
            txtBox = ctl
            If Not txtBox Is Nothing Then
                'cuts text into clipboard (which also clears selected text from textbox)
                If txtBox.SelectedText <> "" Then
                    txtBox.Cut()
                End If
            End If
        Catch

        End Try

    End Sub

    Private Sub stbCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim c As Form
        Dim ctl As Control
        Dim txtBox As Windows.Forms.TextBox

        c = Me.ActiveMdiChild
        Try

            ctl = Me.ActiveControl
            txtBox = ctl
            If Not txtBox Is Nothing Then
                'copies selected text in Text Box into clipboard
                If txtBox.SelectionLength > 0 Then
                    Clipboard.SetDataObject(txtBox.SelectedText)
                End If
            End If
        Catch
            ' Reached when the focused control cannot be treated as a TextBox.
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    Private Sub stbPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbPaste.Click

        Dim ctl As Control
        Dim txtBox As Windows.Forms.TextBox

        Try

            ctl = Me.ActiveControl

            txtBox = ctl
            'pastes text in clipboard to cursor position in Text Box
            If (Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) = True) Then
                ' With a selection, the user chooses between replacing it and inserting after it.
                ' Answering No collapses the selection to its end, so Paste inserts there.
                If txtBox.SelectionLength > 0 Then
                    'is text selected in text box
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        'moves cursor to after selected text
                        txtBox.SelectionStart = txtBox.SelectionStart + txtBox.SelectionLength
                        txtBox.SelectionLength = 0
                    End If
                End If
                txtBox.Paste()
            End If
        Catch

            ' Also reached when no control has focus, because txtBox is then Nothing and reading
            ' SelectionLength fails. This only happens when the clipboard holds text.
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub


    Private Sub frmWeeks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        ' Applies the shared theme colour and clears any text boxes before first display.
        BackColor = General.Theme
        ClearControls()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearControls()
    End Sub

    ''' <summary>
    ''' Takes the same validate, save and close path as stbSave_Click.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' check and save the data
        If ValidateFormData() = False Then Exit Sub

        If SaveFormData() = False Then Exit Sub

        Me.Close()
    End Sub
End Class
