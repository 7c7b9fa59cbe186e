' Lists programme records from the PROGRAMS table for the shared record-form framework and lets a
' user add several programmes in one dialog. AddRecord sizes the shared General.ActiveID array,
' shows this form modally and hands that array back; the spinner handler builds one label and text
' box per programme, and saving validates the text boxes, inserts each non-blank name in one
' transaction and writes the new IDs into General.ActiveID. Deleting, name lookup and list filling
' run SQL through General helpers, while editing is passed to frmEditProgram. Option Compare Text
' makes string comparisons in this class case-insensitive.
Option Compare Text

Public Class frmPrograms
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' EditRecord stores the record ID here before opening the edit dialog and returns whatever
    ''' this field holds once that dialog closes.
    ''' </summary>
    Private EditActiveID As Integer

    Public Overrides Function AddRecord() As Object
        ' ReDim takes an upper bound, so a spinner value of 3 gives four slots (0 to 3); the -1 in
        ' slot 0 is what the caller gets back if no save replaces the array.
        ReDim General.ActiveID(NumericUpDown1.Value)
        General.ActiveID(0) = -1
        ' Overrides AddRecord
        ' Shows the Add Programs form modally - used to provide data.
        Me.ShowDialog()
        ' Both outcomes return the same shared array, so the dialog result is not passed on; what
        ' differs is whatever SaveFormData wrote into General.ActiveID.
        If Me.DialogResult() = System.Windows.Forms.DialogResult.OK Then
            AddRecord = General.ActiveID
        Else
            AddRecord = General.ActiveID
        End If
    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting programmes all hinge on the same ManageUsers permission,
        ' while connectivity uses its own flag.
        CanUserAdd = General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        CanUserEdit = General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        CanUserDelete = General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        CanUserViewConnectivity = General.SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        On Error GoTo ErrLabel
        Dim SQL As String
        ' Declining the prompt returns False before any transaction starts, so nothing is touched
        ' in the database.
        If MsgBox("Do you really wish to delete the selected programme?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If
        ' Start transaction
        Call General.TransactionBegin()
        SQL = "DELETE FROM PROGRAMS WHERE ID = " & recordID
        Call General.ExecuteSQL(SQL)
        ' End transaction
        Call General.TransactionCommit()
        DeleteRecord = True
        Exit Function
ErrLabel:
        Call General.GeneralError(Me.Name & ".DeleteRecord", Err.GetException())
        ' The error is reported first and the transaction is then rolled back, so a failed delete
        ' leaves the row in place and returns False.
        Call General.TransactionRollback()
        DeleteRecord = False
    End Function


    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        ' ShowDialog blocks, so EditRecord returns only after the edit form has closed.
        frmEditProgram.ShowDialog()
        EditRecord = EditActiveID
        Exit Function
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        On Error GoTo ErrLabel
        Dim SQL As String
        Dim TempStr As String
        Dim rsTemp As SqlClient.SqlDataReader
        Dim ListItem As ListItemData
        destList.Items.Clear()
        ' Every matching row is loaded with no cap, so exceededMatches is always reported as
        ' False.
        exceededMatches = False
        ' The row with ID 22 is left out, and names arrive sorted so the list box needs no sorting
        ' of its own.
        SQL = "SELECT ID, PROGRAM_NAME FROM PROGRAMS WHERE (id <> 22) ORDER BY PROGRAM_NAME"
        rsTemp = General.CreateReader(SQL)
        'note: the item names begin the name and are followed by the numeric ids so that list box matches can be made when an item is selected
        While rsTemp.Read()
            TempStr = rsTemp("program_name")
            ' Each list entry pairs the displayed name with its row ID, so a selection can be
            ' turned back into a record ID.
            ListItem = New ListItemData(TempStr, rsTemp("ID"))
            destList.Items.Add(ListItem)
        End While
        rsTemp.Close()
        rsTemp = Nothing
        Exit Sub
ErrLabel:
        Call General.GeneralError(Me.Name & ".FillListWithRecords", Err.GetException())
        On Error Resume Next
        ' Resume Next is active, so a failed Close, for example on a reader that was never
        ' created, is ignored rather than raising a second error.
        If General.HyperplusDB.State = ConnectionState.Open Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        On Error GoTo ErrLabel
        Dim TempStr As String
        Dim SQL As String
        Dim rsProgram As SqlClient.SqlDataReader
        ' VSC.Assume failure
        TempStr = ""
        ' The result is an empty string when no row has this ID and the literal "Error" when the
        ' query fails.
        SQL = "SELECT ID,PROGRAM_NAME FROM PROGRAMS WHERE ID = " & recordID
        rsProgram = General.CreateReader(SQL)
        If rsProgram.Read Then
            TempStr = rsProgram("program_name")
        End If
        rsProgram.Close()
        rsProgram = Nothing
        FormatRecordName = TempStr
        Exit Function
ErrLabel:
        Call General.GeneralError(Me.Name & ".Program.FormatRecordName", Err.GetException())
        On Error Resume Next
        If Not rsProgram Is Nothing Then
            rsProgram.Close()
            rsProgram = Nothing
        End If
        FormatRecordName = "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Academic Programmes that the school is currently running."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Academic Programme"
    End Function


    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim MinIndex, Index As Integer
        Dim MyText As New TextBox
        Dim MyLabel As New Label
        Dim MyCount As Integer
        ' Counting existing text boxes gives the number of programme rows already on the form,
        ' which decides whether rows are added or removed.
        For index = 0 To Me.Controls.Count - 1
            If Me.Controls(index).GetType Is GetType(TextBox) Then
                myCount += 1
            End If
        Next
        ' Rows are only appended from the current count upward, so existing boxes and their typed
        ' text are kept.
        If myCount < Me.NumericUpDown1.Value Then
            MyText.Left = 100
            MyText.Width = 180
            MyText.Text = ""
            For index = myCount To NumericUpDown1.Value - 1
                MyText = New TextBox
                MyLabel = New Label
                If index = 0 Then
                    MyText.Top = 130     'change the number to specify the start place 
                    MyText.TabIndex = 0
                Else
                    ' Each pass adds a text box then a label, so Controls(Count - 2) is the
                    ' previous text box; with the first at 130, boxes land at 130, 155, 180 and so
                    ' on.
                    MyText.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If
                MyLabel.Left = 20
                MyLabel.Width = 80
                MyLabel.Text = "Program " & index + 1
                ' The 3-pixel offset lines the label text up with the text inside the box beside
                ' it.
                MyLabel.Top = MyText.Top + 3
                MyText.Left = 100
                MyText.Width = 180
                MyText.Name = "txtProgram" & index + 1
                MyText.Text = ""
                Me.Controls.Add(MyText)
                Me.Controls.Add(MyLabel)
                MyText.TabIndex = Me.NumericUpDown1.Value
            Next index
        Else
            ' Rows are removed as label and text-box pairs from the end of the collection. Going
            ' from 3 boxes to 2 with N controls, the loop runs once at index N-1, removing the
            ' label there and then the text box at N-2; when the count already matches, the range
            ' is empty and nothing is removed.
            MinIndex = Me.Controls.Count - 1
            For index = MinIndex To Me.Controls.Count - 2 * (myCount - NumericUpDown1.Value) Step -2
                Me.Controls.Remove(Me.Controls(index))
                Me.Controls.Remove(Me.Controls(index - 1))
            Next index
        End If
        ' Any change to the row count leaves unsaved input, so Save is enabled.
        Me.stbSave.Enabled = True
    End Sub

    Private Function SaveFormData() As Boolean
        Dim SQL As String
        Dim ProgramID As Integer
        ProgramID = -1
        ' This array has one slot per requested programme (a value of 3 gives slots 0 to 2), and
        ' never fewer than one.
        ReDim General.ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        ' Slot 0 is set to -1 just before the check below, so the insert branch runs on each save.
        General.ActiveID(0) = -1
        On Error GoTo ErrLabel
        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()
        If General.ActiveID(0) = -1 Then
            'Inserting a new record
            Dim index, j As Integer
            j = 0
            ' Controls are walked in collection order, so IDs fill General.ActiveID in the order
            ' the boxes were added; j counts only non-blank boxes.
            For index = 0 To Me.Controls.Count - 1
                If Me.Controls(index).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls(index).Text) <> "" Then
                        SQL = "INSERT INTO programs (program_name) VALUES (" & General.DBText(Trim(Me.Controls(index).Text)) & ")"
                        Call General.ExecuteSQLReturn(SQL)
                        ' Selecting the highest ID with the same name, inside the same
                        ' transaction, picks up the row just inserted even when that name already
                        ' exists.
                        SQL = "SELECT MAX(ID) from programs where program_name=" & General.DBText(Trim(Me.Controls(index).Text))
                        ProgramID = General.ExecuteSQLReturn(SQL)
                        General.ActiveID(j) = ProgramID
                        j = j + 1
                    End If
                End If
            Next
        End If

        ' All inserts commit together; any error jumps to the handler, which rolls every insert
        ' back and restores the cursor.
        General.TransactionCommit()
        Me.Cursor = Cursors.Default
        SaveFormData = True
        Exit Function
ErrLabel:
        Me.Cursor = Cursors.Default
        Call General.GeneralError(Me.Name & ".Programmes.SaveFormData", Err.GetException())
        General.TransactionRollback()
        SaveFormData = False
    End Function

    Private Sub cmdCreate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If Not ValidateFormData() Then
            Exit Sub
        End If
        If Not SaveFormData() Then
            Exit Sub
        End If
        ' Successfully saved, set return code to OK
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Function ValidateFormData() As Boolean
        Dim index As Integer
        On Error GoTo ErrLabel
        Dim text As Integer
        text = NumericUpDown1.Value
        For index = 0 To Me.Controls.Count - 1
            If Me.Controls(index).GetType Is GetType(TextBox) Then
                ' Validation stops at the first blank box, focusing it and colouring it yellow so
                ' the user can see which row is missing.
                If Trim(Me.Controls(index).Text) = "" Then
                    MsgBox("Please supply the name for Program", MsgBoxStyle.Exclamation, "ElneTec")
                    ' VSC.Set focus and exit
                    Me.Controls(index).Focus()
                    Me.Controls(index).BackColor = Color.Yellow
                    ValidateFormData = False
                    Exit Function
                End If
            End If
        Next

        ValidateFormData = True
        Exit Function
ErrLabel:
        Call General.GeneralError(Me.Name & ".Programme.ValidateFormData", Err.GetException())
        ValidateFormData = False
    End Function

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Const msg = "Do you want to exit Add Programme"
        ' Closing only after confirmation means an accidental click keeps the typed names.
        If MsgBoxResult.Yes = MsgBox(msg, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") Then
            Me.Close()
        End If
    End Sub

    Private Sub stbSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If
        If Not SaveFormData() Then
            Exit Sub
        End If

        ' Successfully saved, close
        Me.Close()

    End Sub

    Private Sub stbUndo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbUndo.Click

        Dim frm As Form
        Dim txt As TextBox
        frm = Me.ActiveMdiChild
        Try
            ' If the active control is not a text box, the assignment throws and the empty Catch
            ' ignores the click.
            txt = Me.ActiveControl
            If Not txt Is Nothing Then
                With txt
                    If .CanUndo Then
                        .Undo()
                    End If
                End With
            End If
        Catch
        End Try


    End Sub

    Private Sub stbRedo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbRedo.Click
        Dim frm As Form
        Dim txt As TextBox
        frm = Me.ActiveMdiChild
        Try
            txt = Me.ActiveControl
            If Not txt Is Nothing Then
                With txt
                    ' A text box Undo called right after an Undo reapplies the undone change.
                    If .CanUndo Then
                        .Undo()
                    End If
                End With
            End If
        Catch
        End Try

    End Sub

    Private Sub stbCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbCut.Click
        Dim frm As Form
        Dim txt As TextBox
        frm = Me.ActiveMdiChild
        Try
            txt = Me.ActiveControl
            If Not txt Is Nothing Then
                With txt
                    ' Cut is attempted only when text is selected, so an empty selection leaves
                    ' the clipboard unchanged.
                    If .SelectedText <> "" Then
                        .Cut()
                    End If
                End With
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbCopy.Click
        Dim frm As Form
        Dim txt As TextBox
        frm = Me.ActiveMdiChild
        Try
            txt = Me.ActiveControl
            If Not txt Is Nothing Then
                With txt
                    If .SelectionLength > 0 Then
                        Clipboard.SetDataObject(.SelectedText)
                    End If
                End With
            End If
        Catch
            ' This message appears when the focused control cannot be treated as a text box.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbPaste.Click
        Dim answer As DialogResult
        Dim MyDataObject As DataObject
        Dim MyTextBox As TextBox
        Try
            MyTextBox = Me.ActiveControl

            MyDataObject = Clipboard.GetDataObject()
            ' Only text on the clipboard is pasted; when text is selected and the user answers No,
            ' the caret moves past the selection so the paste is inserted after it instead of
            ' replacing it.
            If MyDataObject.GetDataPresent(DataFormats.Text) Then
                If MyTextBox.SelectionLength > 0 Then
                    answer = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo)
                    If answer = DialogResult.No Then
                        ' Move the insertion point to the end of the selected text and paste.
                        MyTextBox.SelectionStart = MyTextBox.SelectionStart + MyTextBox.SelectionLength
                        MyTextBox.SelectionLength = 0
                    End If
                End If
                MyTextBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmPrograms_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The form takes its background colour from the shared General.Theme setting when it
        ' loads.
        Me.BackColor = General.Theme
    End Sub
    Public Overrides Function PrintRecord() As Integer
        ' VSC.Set and show report form
        ReportBuiltinViewer.Tag = "Program"
        ReportBuiltinViewer.Show()
    End Function
End Class
