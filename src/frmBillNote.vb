' Maintains bill notes. The user picks a count, the form builds that many labelled text boxes at
' runtime, and each non-blank box is inserted as a row of tblBillNote. It also supplies the base
' form's record operations for listing, naming, deleting, editing and printing notes, with rights
' checked through SecurityProfile. AddRecord sizes ActiveID and shows the form modally. Saving
' runs ValidateFormData then SaveFormData, which rebuilds ActiveID with the new row IDs, and
' AddRecord returns that array. Toolbar buttons give undo, cut, copy and paste on the focused text
' box.
Option Compare Text

Public Class frmBillNote
    Inherits BaseCodeForm


    Private StartingOver As Boolean

    Private OrigLoginID As String
    ''' <summary>
    ''' Record ID handed to EditRecord and returned from it after the edit dialog closes; nothing in
    ''' this class changes it in between.
    ''' </summary>
    Private EditActiveID As Integer


    ''' <summary>
    ''' Counts the TextBox controls already on the form, then adds or removes Label/TextBox pairs at
    ''' the end of the Controls collection until the count matches the spinner. Example: with 2
    ''' boxes and the value raised to 3, one pair is added, labelled "Note 3", 25 pixels below the
    ''' previous box.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim TextBox1 As New System.Windows.Forms.TextBox
        Dim Label1 As New System.Windows.Forms.Label
        Dim intExistingText, intLoop As Integer
        For intLoop = 0 To Me.Controls.Count - 1
            If Not Me.Controls(intLoop).GetType Is GetType(TextBox) Then
            Else
                intExistingText = intExistingText + 1
            End If
        Next
        If intExistingText < NumericUpDown1.Value Then
            TextBox1.Left = 100
            TextBox1.Width = 180
            TextBox1.Text = ""

            For intLoop = intExistingText To Convert.ToInt32(NumericUpDown1.Value) - 1
                TextBox1 = New System.Windows.Forms.TextBox
                Label1 = New System.Windows.Forms.Label
                If intLoop = 0 Then
                    TextBox1.Top = 100
                    TextBox1.TabIndex = 0
                Else
                    ' Each pair is added TextBox first, then Label, so Count - 2 is the previous
                    ' text box and the new one stacks beneath it.
                    TextBox1.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                Label1.Left = 20
                Label1.Width = 80
                Label1.Text = "Note " + CStr(intLoop + 1)
                Label1.Top = TextBox1.Top + 3

                TextBox1.Left = 100
                TextBox1.Width = 180
                TextBox1.Text = ""
                Me.Controls.Add(TextBox1)
                Me.Controls.Add(Label1)
                TextBox1.TabIndex = Convert.ToInt32(NumericUpDown1.Value)

            Next intLoop
        Else
            ' Walks back from the last control two at a time, removing the label and then its text
            ' box. The bounds are fixed when the loop starts: with 10 controls and one pair too
            ' many it runs once, at index 9. When counts are equal the range is empty and nothing
            ' is removed.
            For intLoop = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (intExistingText - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls(intLoop))
                Me.Controls.Remove(Me.Controls(intLoop - 1))
            Next intLoop
        End If
        stbSave.Enabled = True
    End Sub

    ''' <summary>
    ''' ReDim gives upper bound Value, so Value + 1 slots. The array is returned whatever the dialog
    ''' result, so IDs stored by SaveFormData reach the caller even when the form was closed by
    ''' stbSave without an OK result.
    ''' </summary>
    Public Overrides Function AddRecord() As Object

        ReDim ActiveID(Convert.ToInt32(NumericUpDown1.Value))

        ActiveID(0) = -1
        Me.ShowDialog()
        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If
    End Function

    ''' <summary>
    ''' Adding, editing and deleting notes all depend on the ManageUsers right; connectivity depends
    ''' on ManageUserConnectivity.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        CanUserAdd = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        CanUserEdit = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        CanUserDelete = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        CanUserViewConnectivity = SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    ''' <summary>
    ''' Declining the prompt returns False before any transaction starts. On any database error the
    ''' transaction is rolled back and False is returned.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean

        Dim strSQL As String

        On Error GoTo DeleteRecord_Error

        If MsgBox("Do you really wish to delete the selected Note?", vbQuestion + vbYesNo, "ElneTec") <> vbYes Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()

        strSQL = "DELETE FROM tblBillNote WHERE ID = " & recordID
        ExecuteSQL(strSQL)

        TransactionCommit()

        DeleteRecord = True

        Exit Function

DeleteRecord_Error:

        GeneralError("frmBillNote.DeleteRecord", Err.GetException())

        TransactionRollback()
        DeleteRecord = False
    End Function

    ''' <summary>
    ''' Opens the shared edit dialog modally, then hands back whatever EditActiveID holds.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        EditActiveID = recordID

        frmEditBillNote.ShowDialog()

        EditRecord = EditActiveID

    End Function

    ''' <summary>
    ''' Tag is set before Show so the value is in place when the print setup form opens; the form is
    ''' modeless and the function returns the default 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Note"
        frmPrintSetupData.Show()
    End Function

    ''' <summary>
    ''' Lists every note ordered by text, each item carrying its ID. exceededMatches is always False
    ''' because no row limit is applied. After an error the list may hold a partial result, and the
    ''' reader is closed with further errors ignored.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        Dim rsData As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim strDescription As String

        On Error GoTo FillListWithRecords_Error

        destList.Items.Clear()
        exceededMatches = False

        strSQL = "SELECT ID, Note FROM tblBillNote" & " ORDER BY Note"

        rsData = CreateReader(strSQL)

        Do While rsData.Read()

            strDescription = rsData("Note")

            destList.Items.Add(New ListItemData(strDescription, rsData("ID")))
        Loop

        rsData.Close()
        rsData = Nothing

        Exit Sub

FillListWithRecords_Error:

        GeneralError("frmBillNote.FillListWithRecords", Err.GetException())

        On Error Resume Next

        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns the note text for the ID, an empty string when no row matches, or "Error" if the
    ''' query fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String

        Dim rsData As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim strSource As String

        Dim strDescription As String

        On Error GoTo FormatRecordName_Error

        strSource = ""

        strSQL = "SELECT ID,Note FROM tblBillNote WHERE ID = " & recordID
        rsData = CreateReader(strSQL)

        If rsData.Read() Then

            strDescription = rsData("Note")

            strSource = strDescription

        End If

        rsData.Close()
        rsData = Nothing

        FormatRecordName = strSource

        Exit Function

FormatRecordName_Error:

        GeneralError("frmBillNote.FormatRecordName", Err.GetException())

        On Error Resume Next

        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If

        FormatRecordName = "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Notes on bill currently avaliable"
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Bill Note"
    End Function

    ''' <summary>
    ''' Inserts one row per non-blank text box, in Controls order, inside a single transaction, and
    ''' records each new ID in ActiveID in that order. Any failure rolls back every insert from this
    ''' save and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        Dim strSQL As String
        Dim intLoop, intLoop2 As Integer
        'Save a new entry
        Dim tmpNewActiveID As Integer = -1

        On Error GoTo SaveFormData_ERH

        ' Replaces the array AddRecord created; upper bound Value - 1 gives exactly one slot per
        ' requested note.
        ReDim ActiveID(Convert.ToInt32(NumericUpDown1.Value - 1))
        ActiveID(0) = -1

        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()

        If ActiveID(0) = -1 Then
            intLoop2 = 0
            For intLoop = 0 To Me.Controls.Count - 1
                If Me.Controls.Item(intLoop).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls.Item(intLoop).Text) <> "" Then
                        strSQL = "INSERT INTO tblBillNote " & "(Note)" & " VALUES (" & DBText((Trim(Me.Controls.Item(intLoop).Text))) & ")"
                        ExecuteSQLReturn(strSQL)

                        ' The new row's ID is found by matching its note text, trimmed the same
                        ' way as in the INSERT so both statements use the same value. The highest
                        ' matching ID is the row just inserted.
                        strSQL = "SELECT MAX(ID) from tblBillNote where Note=" & DBText((Trim(Me.Controls.Item(intLoop).Text)))
                        tmpNewActiveID = ExecuteSQLReturn(strSQL)
                        ActiveID(intLoop2) = tmpNewActiveID
                        intLoop2 = intLoop2 + 1
                    End If
                End If
            Next
        End If

        TransactionCommit()
        Me.Cursor = Cursors.Default

        SaveFormData = True

        Exit Function

SaveFormData_ERH:

        Me.Cursor = Cursors.Default
        GeneralError("frmBillNote.SaveFormData", Err.GetException())
        TransactionRollback()
        SaveFormData = False
    End Function

    ''' <summary>
    ''' Validates, saves, then sets DialogResult to OK, which closes a modally shown form.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If Not ValidateFormData() Then
            Exit Sub
        End If


        If Not SaveFormData() Then
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Stops at the first blank text box in Controls order, focuses it and colours it yellow, so
    ''' only one empty box is flagged per attempt.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        'Validates form data.
        'Returns True if valid, and flags the appropriate
        'controls if not.

        On Error GoTo ValidateFormData_ERH
        Dim intLoop As Integer
        Dim TestIteration As Integer

        TestIteration = NumericUpDown1.Value
        For intLoop = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(intLoop).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls.Item(intLoop).Text) = "" Then
                    MsgBox("Please supply Note", vbExclamation + vbOKOnly, "ElneTec")
                    Me.Controls.Item(intLoop).Focus()
                    Me.Controls.Item(intLoop).BackColor = Color.Yellow
                    ValidateFormData = False
                    Exit Function
                End If
            End If
        Next


        ValidateFormData = True

        Exit Function

ValidateFormData_ERH:

        GeneralError("frmBillNote.ValidateFormData", Err.GetException())
        ValidateFormData = False
    End Function

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Bill Note", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the create handler, but it closes the form directly, leaving the dialog
    ''' result as Cancel.
    ''' </summary>
    Private Sub stbSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbSave.Click

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Assigning ActiveControl to a TextBox variable throws when another kind of control has focus;
    ''' the empty Catch makes the button do nothing then.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbUndo.Click
        Dim Ctl As Form = Me.ActiveMdiChild

        Try
            Dim TextObj As TextBox
            TextObj = Me.ActiveControl

            If Not TextObj Is Nothing Then
                If TextObj.CanUndo Then TextObj.Undo()
            End If

        Catch

            'Nothing
        End Try

    End Sub

    Private Sub stbRedo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbRedo.Click
        Dim Ctl As Form = Me.ActiveMdiChild

        Try
            Dim TextObj As TextBox
            TextObj = Me.ActiveControl

            If Not TextObj Is Nothing Then
                ' A TextBox keeps one undo level. Calling Undo again after an Undo restores
                ' the undone edit.
                If TextObj.CanUndo Then TextObj.Undo()
            End If

        Catch

            'Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Cuts only when text is selected, so an empty selection leaves the clipboard untouched.
    ''' </summary>
    Private Sub stbCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbCut.Click

        Dim Ctl As Form = Me.ActiveMdiChild

        Try
            Dim TextObj As TextBox
            TextObj = Me.ActiveControl

            If Not TextObj Is Nothing Then
                If TextObj.SelectedText <> "" Then
                    TextObj.Cut()
                End If

            End If


        Catch
            'Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The message is shown only when the focused control cannot be treated as a TextBox; with no
    ''' focused control nothing happens.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbCopy.Click
        Dim Ctl As Form = Me.ActiveMdiChild
        Try
            Dim TextObj As TextBox
            TextObj = Me.ActiveControl
            If Not TextObj Is Nothing Then
                If TextObj.SelectionLength > 0 Then
                    Clipboard.SetDataObject(TextObj.SelectedText)
                End If
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")

        End Try

    End Sub
    ''' <summary>
    ''' DirectCast fails on a non-TextBox, and a null focus fails at SelectionLength; both end in
    ''' the same message.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles stbPaste.Click

        Try
            Dim TextObj As TextBox

            TextObj = DirectCast(Me.ActiveControl, TextBox)


            Dim iData As IDataObject

            iData = Clipboard.GetDataObject()

            If (iData.GetDataPresent(DataFormats.Text)) Then
                If TextObj.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        ' Answering No collapses the selection to its end, so Paste inserts after
                        ' the selected text instead of replacing it.
                        TextObj.Select(TextObj.SelectionStart + TextObj.SelectionLength, 0)

                    End If

                End If

                TextObj.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    ''' <summary>
    ''' Applies the application icon and the shared Theme colour when the form loads.
    ''' </summary>
    Private Sub frmBillNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

End Class
