' Maintains the list of conduct values stored in tblConductValues and plugs into BaseCodeForm's
' add, edit, delete, list, name and print hooks. Adding works through a modal dialog. AddRecord
' sizes General.ActiveID and shows the form, and the spinner builds one labelled text box per
' value. The save button then validates every box, inserts each text in one transaction and writes
' the new IDs back into General.ActiveID for the caller. The dynamic rows depend on control order:
' each text box is added just before its label, and rows are removed in pairs from the end of the
' Controls collection. Text comparisons in this file are case-insensitive because of Option
' Compare Text.
Option Compare Text

Public Class frmConduct
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String

    ''' <summary>
    ''' Set by EditRecord before its dialog opens and read back as that method's result.
    ''' </summary>
    Private EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of text box rows equal to the spinner value. Existing rows are counted as
    ''' every TextBox on the form. Growing appends rows from that count onward, and shrinking
    ''' removes label and text box pairs from the end.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim newText As TextBox
        newText = New TextBox
        Dim newLabel As Label
        newLabel = New Label
        Dim i As Integer
        Dim iExistTextBox As Integer

        Dim ictrl As Integer
        ictrl = Me.Controls.Count - 1

        For i = 0 To ictrl
            If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                iExistTextBox = iExistTextBox + 1
            End If
        Next

        If iExistTextBox < NumericUpDown1.Value Then
            newText.Left = 100
            newText.Width = 180
            newText.Text = ""

            For i = iExistTextBox To CInt(NumericUpDown1.Value) - 1
                newText = New TextBox
                newLabel = New Label

                If i = 0 Then
                    newText.Top = 100
                    newText.TabIndex = 0
                Else
                    ' Each new row sits 25 pixels below the last text box, which is at Count - 2
                    ' because every row adds its text box and then its label.
                    newText.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                End If

                newLabel.Left = 20
                newLabel.Width = 80

                newLabel.Text = "Conduct " & i + 1
                newLabel.Top = newText.Top + 3

                newText.Left = 100
                newText.Width = 180
                newText.Text = ""

                Me.Controls.Add(newText)
                Me.Controls.Add(newLabel)

                newText.TabIndex = CInt(NumericUpDown1.Value)
            Next
        Else
            ' Walks back two at a time from the last control, with the label at i and its text box
            ' at i - 1. Example: with 3 rows, the value lowered to 1 and N controls, i takes N-1
            ' then N-3, so two pairs are removed. The loop bounds are read once, so the shrinking
            ' Count does not shift them.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (iExistTextBox - NumericUpDown1.Value) Step -2
                Dim removedLabel As Control = Me.Controls.Item(i)
                Dim removedText As Control = Me.Controls.Item(i - 1)
                Me.Controls.Remove(removedLabel)
                Me.Controls.Remove(removedText)
                removedLabel.Dispose()
                removedText.Dispose()
            Next
        End If

        ' Any change in row count enables saving.
        stbSave.Enabled = True
        Exit Sub


    End Sub

    Public Overrides Function AddRecord() As Object

        ' ReDim takes an upper bound, so this makes Value + 1 slots. The -1 in slot 0 is what the
        ' caller gets back if the dialog closes without a save.
        ReDim General.ActiveID(CInt(NumericUpDown1.Value))
        General.ActiveID(0) = -1
        Me.ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Both branches return General.ActiveID, so the caller tells a save from a cancel by
            ' slot 0 rather than by the dialog result.
            AddRecord = General.ActiveID
        Else
            AddRecord = General.ActiveID
        End If
    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting conduct values all rest on the ManageUsers right.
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

        On Error GoTo DeleteRecord_Error

        ' Declining returns False with no database call.
        If MsgBox("Do you really wish to delete the selected conduct values?", vbQuestion + vbYesNo, "ElneTec") = vbNo Then
            DeleteRecord = False
            Exit Function
        End If

        General.TransactionBegin()

        Dim SQL As String

        ' recordID is an Integer, so only a number is joined into the statement.
        SQL = "DELETE FROM tblConductValues WHERE ID = " & recordID
        General.ExecuteSQL(SQL)

        General.TransactionCommit()
        DeleteRecord = True

        Exit Function

DeleteRecord_Error:

        Call General.GeneralError("frmConduct.DeleteRecord()", Err.GetException)

        ' The rollback runs after the error is logged, undoing the delete if it was still open.
        General.TransactionRollback()
        DeleteRecord = False

    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        ' Within this class nothing writes EditActiveID while the dialog is open, so the returned
        ' value is recordID.
        EditActiveID = recordID
        frmModifyAdmissionYr.ShowDialog()
        EditRecord = EditActiveID

    End Function

    Public Overrides Function PrintRecord() As Integer

        ' The Tag tells the print setup form which data to print. That form is shown modelessly,
        ' and this function returns the default 0.
        frmPrintSetupData.Tag = "Conduct Values"
        frmPrintSetupData.Show()

    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)

        On Error GoTo FillListWithRecords_Error

        Dim SQL As String
        Dim tempReader As SqlClient.SqlDataReader
        Dim Item As String
        Dim ConductID As Integer

        destList.Items.Clear()
        ' Always reported False here, because every row is listed.
        exceededMatches = False

        SQL = "SELECT ID, Conduct_Data FROM tblConductValues ORDER BY Conduct_Data DESC"
        tempReader = General.CreateReader(SQL)

        Do While tempReader.Read
            Item = tempReader.Item("Conduct_Data")
            ConductID = tempReader.Item("ID")
            ' Each list entry keeps the display text together with its ID, so a selection maps
            ' back to its row.
            destList.Items.Add(New ListItemData(Item, ConductID))
        Loop

        tempReader.Close()
        tempReader = Nothing

        Exit Sub

FillListWithRecords_Error:

        Call General.GeneralError("frmConduct.FillWithRecords()", Err.GetException)
        ' Errors during cleanup are ignored, so a failing Close cannot re-enter the handler.
        On Error Resume Next
        If Not (tempReader Is Nothing) Then
            tempReader.Close()
            tempReader = Nothing
        End If

    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String

        On Error GoTo FormatRecordName_Error

        Dim SQL As String
        Dim tempReader As SqlClient.SqlDataReader
        Dim Answer As String

        ' Stays empty when no row has this ID.
        Answer = ""

        SQL = "SELECT ID,Conduct_Data FROM tblConductValues WHERE ID = " & recordID
        tempReader = General.CreateReader(SQL)

        If tempReader.Read Then
            Answer = tempReader.Item("Conduct_Data")
        End If

        tempReader.Close()
        tempReader = Nothing

        FormatRecordName = Answer

        Exit Function

FormatRecordName_Error:

        Call General.GeneralError("frmConduct.FormatRecordName()", Err.GetException)
        On Error Resume Next
        If Not (tempReader Is Nothing) Then
            tempReader.Close()
            tempReader = Nothing
        End If
        ' On failure callers get the literal "Error" rather than an empty name.
        Return "Error"

    End Function

    Public Overrides Function GetEditDescription() As String

        GetEditDescription = "These are the Conduct available."

    End Function

    Public Overrides Function GetEditTitle() As String

        GetEditTitle = "Conduct"

    End Function

    ' Description:  Insert each conduct value entered in the text boxes into the database and
    '               store the new IDs in General.ActiveID
    ' Parameters:   None
    ' Returns:      False if the save fails, true if successful

    Private Function SaveFormData() As Boolean

        On Error GoTo SaveFormData_Error

        Dim SQL As String
        Dim newID As Integer
        Dim ictrl As Integer
        Dim i As Integer
        Dim iCounter As Integer

        newID = -1

        General.TransactionBegin()

        ' An upper bound of Value - 1 gives exactly one slot per spinner row; for example, 3 rows
        ' give slots 0 to 2.
        ReDim General.ActiveID(CInt(NumericUpDown1.Value - 1))
        General.ActiveID(0) = -1

        Cursor = Cursors.WaitCursor
        If General.ActiveID(0) = -1 Then


            iCounter = 0

            ictrl = Me.Controls.Count - 1
            ' Boxes are visited in Controls order, which is row order, so ActiveID(k) holds the ID
            ' of the k-th filled row. Blank boxes are skipped without taking a slot.
            For i = 0 To ictrl
                If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls.Item(i).Text) <> "" Then
                        SQL = "INSERT INTO tblConductValues (Conduct_Data) " & "VALUES (" & General.DBText(Trim(Me.Controls.Item(i).Text)) & ")"

                        ' The value returned by the insert is not used.
                        General.ExecuteSQLReturn(SQL)


                        ' The new ID is found by the text just saved, not taken from the insert:
                        ' the highest ID with that text is the row just added.
                        SQL = "SELECT MAX(ID) from tblConductValues where Conduct_Data=" & General.DBText(Trim(Me.Controls.Item(i).Text))
                        newID = General.ExecuteSQLReturn(SQL)

                        General.ActiveID(iCounter) = newID
                        iCounter = iCounter + 1
                    End If
                End If
            Next
        End If

        ' All inserts commit together. Any error jumps to the handler, which rolls every one of
        ' them back.
        General.TransactionCommit()

        Cursor = Cursors.Default

        SaveFormData = True
        Exit Function

SaveFormData_Error:

        Cursor = Cursors.Default
        Call General.GeneralError("frmConduct.SaveFormData()", Err.GetException)
        General.TransactionRollback()
        SaveFormData = False

    End Function

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Description:  Save changes to the database if the data validates

        If ValidateFormData() = False Then Exit Sub
        ' The save runs only after validation passes, and DialogResult OK is set only when both
        ' succeed, which closes a modal dialog.
        If SaveFormData() = False Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Function ValidateFormData() As Boolean

        On Error GoTo ValidateFormData_Error

        Dim bValid As Boolean
        Dim iCounter As Integer
        Dim ictrl As Integer
        Dim i As Integer

        bValid = True
        iCounter = CInt(NumericUpDown1.Value)

        ictrl = Me.Controls.Count - 1

        For i = 0 To ictrl
            If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                ' Whitespace-only text counts as blank after Trim. The check stops at the first
                ' blank box in control order, focusing it and marking it yellow, so later blank
                ' boxes are not checked until the next attempt.
                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply Conduct", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    ValidateFormData = False
                    Exit Function
                End If
            End If
        Next

        ValidateFormData = bValid

        Exit Function

ValidateFormData_Error:

        Call GeneralError("frmConduct.ValidateFormData()", Err.GetException)
        ValidateFormData = False

    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The form closes only on Yes.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Conduct value", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1, "ElneTec") Then
            Me.Close()
        End If

    End Sub

    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub

        ' Closing after a save leaves General.ActiveID filled for AddRecord to return.
        MsgBox("Conduct(s) added sucessfully", vbInformation + vbOKOnly, "ElneTec")
        Me.Close()

    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click

        Dim ActiveChild As Form


        ActiveChild = Me.ActiveMdiChild

        Try
            Dim TextBoxControl As TextBox
            ' If the focused control is not a TextBox, the conversion throws and the empty Catch
            ' makes the button do nothing.
            TextBoxControl = Me.ActiveControl
            If Not TextBoxControl Is Nothing Then


                If TextBoxControl.CanUndo = True Then
                    TextBoxControl.Undo()
                End If

            End If

        Catch

        End Try

    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click

        Dim ActiveChild As Form


        ActiveChild = Me.ActiveMdiChild

        Try
            Dim TextBoxControl As TextBox
            TextBoxControl = CType(Me.ActiveControl, TextBox)
            If Not (TextBoxControl Is Nothing) Then


                ' A further Undo reverts the last Undo, restoring the change.
                If TextBoxControl.CanUndo = True Then
                    TextBoxControl.Undo()
                End If

            End If


        Catch

        End Try

    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click

        Dim ActiveChild As Form


        ActiveChild = Me.ActiveMdiChild

        Try
            Dim TextBoxControl As TextBox
            TextBoxControl = CType(Me.ActiveControl, TextBox)
            If Not (TextBoxControl Is Nothing) Then


                ' Cut runs only when there is a selection.
                If TextBoxControl.SelectedText <> "" Then
                    TextBoxControl.Cut()
                End If

            End If


        Catch

        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click

        Dim ActiveChild As Form


        ActiveChild = Me.ActiveMdiChild

        Try
            Dim TextBoxControl As TextBox
            TextBoxControl = CType(Me.ActiveControl, TextBox)
            If Not (TextBoxControl Is Nothing) Then


                If TextBoxControl.SelectionLength > 0 Then
                    ' Copies only the selected text and leaves the selection unchanged. A focus
                    ' that is not a TextBox lands in the Catch and shows the message.
                    Clipboard.SetDataObject(TextBoxControl.SelectedText)
                End If

            End If


        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click


        Try
            Dim box As TextBox = CType(Me.ActiveControl, TextBox)
            Dim iData As IDataObject = Clipboard.GetDataObject()
            ' Nothing happens unless the clipboard holds text.
            If iData.GetDataPresent(DataFormats.Text) Then
                If box.SelectionLength > 0 Then
                    ' Answering No collapses the selection to its end, so the paste inserts after
                    ' it instead of replacing it. For example, start 2 with length 3 becomes caret
                    ' 5 with length 0.
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then

                        box.SelectionStart = box.SelectionStart + box.SelectionLength
                        box.SelectionLength = 0
                    End If
                End If

                box.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmAdmissionYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the shared icon resource and the Theme colour when the form loads.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

End Class
