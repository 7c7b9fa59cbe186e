' Lets the user enter several receipt descriptions at once and manages the ReceiptDescription
' table for the BaseCodeForm framework. NumericUpDown1 sets how many label and text box pairs
' appear on the form, and each pair is added or removed at runtime. On save, ValidateFormData and
' then SaveFormData run in that order, and each non-blank text is inserted inside one transaction.
' The ID of each new row is stored in ActiveID, which AddRecord returns. The other overrides list,
' name, delete and permission-check records, and editing is handed to frmEditReceiptDescription.
' Option Compare Text makes the file's string comparisons, such as the Trim(...) = "" tests,
' case-insensitive.
Option Compare Text
Public Class frmReceiptDescription
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String
    Private EditActiveID As Integer

    ''' <summary>
    ''' Counts every TextBox on the form and compares that count with the spinner value to decide
    ''' whether to add or remove pairs. Each pass adds a text box and then its label, so the layout
    ''' depends on this order in Controls. For example, going from 2 to 4 runs n = 2 and 3, which
    ''' adds the labels "Description 3" and "Description 4".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim txt As New TextBox
        Dim lbl As New Label
        Dim textboxcount As Integer
        For x As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(x).GetType Is GetType(TextBox) Then textboxcount += 1
        Next x
        If textboxcount < NumericUpDown1.Value Then

            txt.Left = 100
            txt.Width = 180
            txt.Text = ""
            For n As Integer = textboxcount To CInt(NumericUpDown1.Value) - 1

                txt = New TextBox
                lbl = New Label
                If NumericUpDown1.Value = 1 Then
                    txt.Top = 100
                    txt.TabIndex = 0
                Else
                    ' Controls.Count - 2 is the text box added just before the last label, so each
                    ' new box sits 25 pixels below the previous one.
                    txt.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25

                End If

                lbl.Left = 20
                lbl.Width = 80
                lbl.Text = "Description " & (n + 1)
                lbl.Top = txt.Top + 3
                txt.Left = 100
                txt.Width = 180
                txt.MaxLength = 150

                txt.Text = ""
                Me.Controls.Add(txt)
                Me.Controls.Add(lbl)
                txt.TabIndex = NumericUpDown1.Value
            Next n
        Else
            ' Walks backwards two controls at a time, disposing the label at i and then its text
            ' box at i - 1. Disposing removes a control from Controls, but the lower index i - 1
            ' is not shifted by that removal. For example, going from 4 boxes to 2 with N controls
            ' gives i = N-1 and N-3, which removes two pairs.
            For i As Integer = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (textboxcount - CInt(NumericUpDown1.Value)) Step -2

                Me.Controls.Item(i).Dispose()
                Me.Controls.Item(i - 1).Dispose()

            Next i
        End If

        ' Any change to the count enables saving, even when the result has no text boxes.
        stbSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets ActiveID(0) to -1 so SaveFormData treats the dialog as an insert. SaveFormData resizes
    ''' ActiveID again, so after a save the caller receives the new IDs. ActiveID is returned
    ''' whether or not the dialog result is OK.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1
        ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            AddRecord = ActiveID
        Else

            AddRecord = ActiveID
        End If

    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Add, edit and delete all depend on the ManageUsers permission, and connectivity viewing
        ' uses its own permission.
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

    ' Function Name: DeleteRecord
    ' Inputs:        recordID as Integer
    ' Outputs:       Return deletion state
    ' Description:   Deletes the Receipt Description with the given DescId

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim SQL As String
        On Error GoTo DeleteRecordError

        ' Answering No returns False before any transaction is opened.
        If MsgBox("Do you really wish to delete the selected receiption description record?", _
          vbQuestion + vbYesNo, "ElneTec") = vbNo Then
            DeleteRecord = False
            Exit Function
        End If

        ' OK to continue
        TransactionBegin()

        ' recordID is an Integer, so only digits are concatenated into the statement.
        SQL = "DELETE FROM ReceiptDescription " _
               & "WHERE DescId = " & recordID
        Call ExecuteSQL(SQL)

        Call TransactionCommit()

        DeleteRecord = True


        Exit Function

' A failure after TransactionBegin is logged and rolled back, and the method reports False.
DeleteRecordError:

        GeneralError("Receipt Description.DeleteRecord", Err.GetException)
        Call TransactionRollback()
        DeleteRecord = False

    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        ' The edit form gets the record through EditActiveID, and the method returns whatever
        ' EditActiveID holds after that modal dialog closes.
        EditActiveID = recordID
        frmEditReceiptDescription.ShowDialog()
        EditRecord = EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer
        ' Tag tells the print setup form which data set to print. The function sets no return
        ' value, so it yields 0.
        frmPrintSetupData.Tag = "Receipt Description"
        frmPrintSetupData.Show()
    End Function

    ' Function Name: FillListWithRecords
    ' Inputs:        destList as ListBox to add items to
    ' Outputs:       None
    ' Calls:         CreateReader, GeneralError
    ' Description:   Fills the destination list with all available Receipt Descriptions

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        Dim SQL As String
        Dim rsData As SqlClient.SqlDataReader

        On Error GoTo FillListWithRecordsError

        destList.Items.Clear()
        ' No row limit is applied, so exceededMatches always stays False here.
        exceededMatches = False

        SQL = "SELECT * FROM ReceiptDescription"
        rsData = CreateReader(SQL)
        Do While rsData.Read

            ' Add Item
            Dim recData As String
            recData = rsData.Item("DescriptionText")
            ' Each list item pairs the display text with its DescId, so later calls such as
            ' DeleteRecord can receive the key.
            destList.Items.Add(New ListItemData(recData, rsData.Item("DescId")))
        Loop


        rsData.Close()
        rsData = Nothing
        Exit Sub

FillListWithRecordsError:

        GeneralError("Receipt_Description.FillListWithRecords", Err.GetException)
        ' Resume Next stops a failing Close during cleanup from re-entering the handler.
        On Error Resume Next

        If rsData IsNot Nothing Then
            rsData.Close()
            rsData = Nothing
        End If

    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim SQL As String, rsTemp As SqlClient.SqlDataReader, Result As String
        On Error GoTo FormatRecordNameError
        Result = ""

        SQL = "SELECT * FROM ReceiptDescription WHERE DescId = " & recordID

        rsTemp = CreateReader(SQL)

        ' An unknown ID leaves Result as "", while a failure returns "Error" instead.
        If rsTemp.Read Then
            Result = rsTemp.Item("DescriptionText")
        End If

        rsTemp.Close()
        rsTemp = Nothing

        FormatRecordName = Result
        Exit Function

FormatRecordNameError:
        GeneralError("ReceiptDescription.FormatRecordName", Err.GetException)
        On Error Resume Next

        If rsTemp IsNot Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

        FormatRecordName = "Error"

    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Receipt Descriptions currently available."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Receipt Description"
    End Function

    Private Function SaveFormData() As Boolean

        Dim SQL As String
        Dim recordID As Integer = -1
        ' Value - 1 is the upper bound, so there is one slot per requested description. For
        ' example, 3 gives ActiveID(0..2). Math.Max keeps the bound at 0 when the spinner is 0,
        ' which still leaves the one slot that the next line needs.
        ReDim ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        ActiveID(0) = -1
        On Error GoTo SaveFormDataError

        Cursor = Cursors.WaitCursor
        TransactionBegin()

        ' Save source data
        ' Get the Primary Key value
        ' We are doing insert

        If ActiveID(0) = -1 Then
            Dim setupvalue As Integer = 0
            ' Text boxes are visited in Controls order. setupvalue fills ActiveID from slot 0
            ' upward only for non-blank boxes, so slots stay contiguous.
            For icontrol As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls.Item(icontrol).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls.Item(icontrol).Text) <> "" Then
                        SQL = "INSERT INTO ReceiptDescription " _
                             & "(DescriptionText" _
                             & ") VALUES (" _
                             & DBText(Trim(Me.Controls.Item(icontrol).Text)) & ")"

                        Call ExecuteSQLReturn(SQL)

                        ' The new ID is read back as the newest row matching the trimmed description
                        ' text, not taken from the insert.
                        SQL = "SELECT MAX(DescId) from ReceiptDescription where DescriptionText=" & General.DBText(Trim(Me.Controls.Item(icontrol).Text))

                        ' If duplicate texts exist, MAX picks the highest DescId among them, which
                        ' is taken as the row just inserted.
                        recordID = CInt(ExecuteSQLReturn(SQL))

                        ' Assign new ID
                        ActiveID(setupvalue) = recordID
                        setupvalue = setupvalue + 1
                    End If
                End If
            Next icontrol
        End If
        Call TransactionCommit()


        Cursor = Cursors.Default
        SaveFormData = True

        Exit Function

' The rollback undoes every insert made in this call, and the cursor is restored before the error
' is shown.
SaveFormDataError:

        Cursor = Cursors.Default
        GeneralError("Receipt_Description.SaveFormData", Err.GetException)
        Call TransactionRollback()
        SaveFormData = False

    End Function

    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        'Save the information and then unload the form

        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub

        ' Setting DialogResult on a modal form closes it, and AddRecord then sees OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK


    End Sub

    Private Function ValidateFormData() As Boolean
        On Error GoTo ValidateFormDataError

        Dim ItemCount As Integer
        ItemCount = NumericUpDown1.Value
        ' Stops at the first blank text box in Controls order. That box gets focus and a yellow
        ' background, and later boxes are not checked.
        For ictl As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(ictl).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls.Item(ictl).Text) = "" Then
                    MsgBox("Please supply Receipt Description", MsgBoxStyle.Exclamation, Me.Text)
                    Me.Controls.Item(ictl).Focus()
                    Me.Controls.Item(ictl).BackColor = Color.Yellow
                    ValidateFormData = False
                    Exit Function
                End If
            End If
        Next ictl
        ValidateFormData = True

        Exit Function

ValidateFormDataError:

        GeneralError("ReceiptDescription.ValidateFormData", Err.GetException)

        ValidateFormData = False
    End Function

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' If validation or saving fails, the form stays open with the user's entries intact, and it
    ''' closes only after a successful save.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        'Save the information and then unload the form

        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub

        MsgBox("Receipt Description added sucessfully", MsgBoxStyle.Information, "ElneTec")
        Me.Close()


    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim actForm As Form
        Dim txtBox As TextBox
        actForm = ActiveMdiChild
        On Error GoTo NoTextBox
        ' If the active control is not a TextBox, this assignment raises an error and control
        ' jumps to NoTextBox, so nothing happens.
        txtBox = Me.ActiveControl     ' Does this object have Undo
        If txtBox IsNot Nothing Then
            If txtBox.CanUndo Then
                txtBox.Undo()     ' Undo
            End If
        End If
NoTextBox:
    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        'Not very straightforward
        Dim actForm As Form
        Dim txtBox As TextBox
        actForm = ActiveMdiChild
        On Error GoTo NoTextBox
        ' A non-TextBox active control makes the cast fail, and the handler then silently does
        ' nothing.
        txtBox = Me.ActiveControl
        If txtBox IsNot Nothing Then
            ' A second Undo after an Undo restores the undone edit.
            If txtBox.CanUndo Then
                txtBox.Undo()
            End If
        End If
NoTextBox:
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim actForm As Form
        Dim txtBox As TextBox
        actForm = ActiveMdiChild
        On Error GoTo NoTextBox
        txtBox = Me.ActiveControl     ' Does this object have a SelectedText property?
        If txtBox IsNot Nothing Then
            ' Cut runs only when some text is selected, so the clipboard is left untouched
            ' otherwise.
            If txtBox.SelectedText <> "" Then     ' If so, get selected text.
                txtBox.Cut()     ' Cut to Clipboard (replaces DataObject).
            End If
        End If
NoTextBox:
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim actForm As Form
        Dim txtBox As TextBox
        actForm = ActiveMdiChild
        On Error GoTo NoTextBox
        ' Unlike Undo and Cut, a failed cast here shows a message instead of doing nothing.
        txtBox = Me.ActiveControl     ' Does this object have a SelectionLength?
        If txtBox IsNot Nothing Then
            If txtBox.SelectionLength > 0 Then     ' If so, get some text.
                Clipboard.SetDataObject(txtBox.SelectedText)     ' Copy to Clipboard.
            End If
        End If
        Exit Sub
NoTextBox:
        MessageBox.Show("You need to select a Text Box.")
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        On Error GoTo NoTextBox
        Dim txtBox As TextBox
        txtBox = Me.ActiveControl     ' Does the Clipboard contain text?
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            ' If the SelectionLength value is > 0 and the
            '  user does not want to overwrite the selection, reset the start point.
            If txtBox.SelectionLength > 0 Then
                ' Declining the overwrite moves the caret to the end of the selection and clears
                ' the selection, so Paste inserts after it instead of replacing it.
                If MessageBox.Show("Do you want to paste over current selection?", "Cut Example",
                           MessageBoxButtons.YesNo) =
                           Windows.Forms.DialogResult.No Then
                    txtBox.SelectionStart = txtBox.SelectionStart + txtBox.SelectionLength
                    txtBox.SelectionLength = 0
                End If
            End If
            txtBox.Paste()     ' Paste current text in Clipboard into
        End If
        Exit Sub     '  text box at SelectionStart.
' Reached when the active control is not a TextBox or reading the clipboard fails.
NoTextBox:
        MessageBox.Show("You need to select a Text Box.")
    End Sub

    Private Sub frmReceiptDescription_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form takes its icon from the resources and its background colour from the shared
        ' Theme value each time it loads.
        Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub
End Class
