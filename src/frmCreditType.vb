' Lets the user create several credit types at once and provides the record routines a base form
' expects for tblCreditType. NumericUpDown1 sets how many numbered label and text box pairs exist
' on the form, and every TextBox placed directly on the form is treated as one credit name. Saving
' first validates that every box is non-empty, then inserts each name inside one transaction and
' records the new IDs in General.ActiveID. AddRecord opens this form as a dialog and hands back
' that array afterwards. The other overrides list, name, delete and edit records, and the toolbar
' handlers edit the active text box.
Option Compare Text
Public Class frmCreditType

    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' Holds the record ID given to EditRecord; being private, nothing outside this form can change
    ''' it while the edit dialog is open.
    ''' </summary>
    Private EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of generated text boxes equal to NumericUpDown1.Value, adding pairs at the
    ''' end or disposing them from the end, and enables Save after any change.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim tBox As New TextBox
        Dim lblCo As New Label
        Dim i As Integer
        Dim tmp As Integer

        ' The count of text boxes found here is taken as the number of credit boxes already
        ' generated.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                tmp += 1
            End If
        Next i
        ' When the count already equals Value, the else branch runs, but its loop goes from Count
        ' - 1 down to Count, so nothing is removed.
        If tmp < NumericUpDown1.Value Then
            tBox.Left = 100
            tBox.Width = 180
            tBox.Text = ""
            ' For example, with one box and Value 3, i runs 1 and 2, adding the pairs labelled
            ' Credit 2 and Credit 3.
            For i = tmp To NumericUpDown1.Value - 1
                tBox = New TextBox
                lblCo = New Label
                ' The first box is placed at a fixed top of 100, and each later box sits 25 pixels
                ' below the previous one.
                If i = 0 Then
                    tBox.Top = 100
                    tBox.TabIndex = 0
                Else
                    ' This relies on the last two controls being the previous text box and its
                    ' label, added before this one.
                    tBox.Top = Controls(Controls.Count - 2).Top + 25
                End If
                lblCo.Left = 20
                lblCo.Width = 80
                lblCo.Text = "Credit " & i + 1
                ' The label is shifted 3 pixels down so its text lines up with the text inside the
                ' box.
                lblCo.Top = tBox.Top + 3
                tBox.Left = 100
                tBox.Width = 180
                tBox.Text = ""
                ' The box is added before its label, so the label is always last; both the
                ' positioning above and the removal loop below depend on this order.
                Me.Controls.Add(tBox)
                Me.Controls.Add(lblCo)
                ' Every box added in one pass gets the same TabIndex, equal to the current Value.
                tBox.TabIndex = NumericUpDown1.Value
            Next i
        Else
            ' The loop bounds are evaluated once, before any removal shrinks Controls. Each step
            ' disposes (and so removes) a label at i and then its text box at i - 1. For example, with 3 boxes and
            ' Value 2, Count is 8, so only i = 7 runs, removing Controls(7) and Controls(6).
            For i = Controls.Count - 1 To Controls.Count - 2 * (tmp - NumericUpDown1.Value) Step -2
                Controls(i).Dispose()
                Controls(i - 1).Dispose()
            Next i
        End If

        Me.stbSave.Enabled = True
    End Sub

    ' ==============================================================================================================================================
    ' STANDARD ROUTINES
    ' ==============================================================================================================================================
    Public Overrides Function AddRecord() As Object
        ' ActiveID gets Value + 1 slots, and element 0 is set to -1 so that -1 means nothing was
        ' saved. SaveFormData resizes the array when it runs, and the array is returned whatever
        ' the dialog result.
        ReDim General.ActiveID(NumericUpDown1.Value)
        General.ActiveID(0) = -1
        ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Return General.ActiveID
        Else
            Return General.ActiveID
        End If
    End Function

    ''' <summary>
    ''' Adding, editing and deleting all depend on the same ManageUsers right, while viewing
    ''' connectivity has its own right.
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
        Dim sSQL As String
        On Error GoTo ErrHandler

        ' A declined prompt returns False before any transaction starts, so there is nothing to
        ' roll back.
        If MsgBox("Do you really wish to delete the selected credit record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then Return False

        ' Start transaction
        General.TransactionBegin()

        ' delete associated data
        sSQL = "DELETE FROM tblCreditType WHERE ID = " & recordID
        General.ExecuteSQL(sSQL)

        'Commit the transaction
        General.TransactionCommit()

        Return True
ErrHandler:
        ' Any failure during the delete is logged and the transaction is rolled back, so no
        ' partial change is kept.
        General.GeneralError("frmCreditType.DeleteRecord", Err.GetException)
        General.TransactionRollback()
        Return False
    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditCredit.ShowDialog()
        ' The dialog cannot change EditActiveID, so this returns the ID that was passed in.
        Return EditActiveID

    End Function

    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Credit"

        ' Show is modeless, so control returns here without waiting for the print setup form to
        ' close.
        frmPrintSetupData.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        Dim sSQL As String
        Dim rsTemp As SqlClient.SqlDataReader
        Dim sItem As String

        On Error GoTo ErrHandler

        ' The list is cleared and refilled with every row, unfiltered; exceededMatches is always
        ' reported as False.
        destList.Items.Clear()
        exceededMatches = False

        sSQL = "SELECT ID, CreditName FROM tblCreditType"
        rsTemp = General.CreateReader(sSQL)

        Do While rsTemp.Read
            sItem = CStr(rsTemp("CreditName"))
            ' Each item keeps the credit name for display and the row ID for later calls such as
            ' EditRecord and DeleteRecord.
            destList.Items.Add(New ListItemData(sItem, CInt(rsTemp("ID"))))
        Loop

        rsTemp.Close()
        rsTemp = Nothing
        Exit Sub

ErrHandler:
        General.GeneralError("frmCreditType.FillListWithRecords", Err.GetException)
        ' Resume Next stops a failing Close inside the handler from raising the error again.
        On Error Resume Next
        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim sSQL As String
        Dim rsTemp As SqlClient.SqlDataReader

        On Error GoTo ErrHandler

        ' An unknown ID gives an empty string, and a database error gives "Error".
        FormatRecordName = ""

        sSQL = "SELECT ID,CreditName FROM tblCreditType WHERE ID = " & recordID
        rsTemp = General.CreateReader(sSQL)

        If rsTemp.Read Then
            FormatRecordName = CStr(rsTemp("CreditName"))
        End If

        rsTemp.Close()
        rsTemp = Nothing

        Exit Function

ErrHandler:
        General.GeneralError("frmCreditType.FormatRecordName", Err.GetException)
        On Error Resume Next
        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
        FormatRecordName = "Error"

    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the credit type that the school is currently has."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Credit"
    End Function

    ''' <summary>
    ''' Inserts one row per non-empty text box, in the order the boxes appear in Controls, and
    ''' stores the new IDs at consecutive positions of ActiveID. For example, boxes holding "A" and
    ''' "B" give ActiveID(0) = the ID of A and ActiveID(1) = the ID of B. Any error rolls back all
    ''' the inserts of this call.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim sSQL As String
        Dim lNewID As Integer = -1
        ' Element 0 is written before the error handler is set, so the array keeps at least one
        ' slot. It holds one slot per generated box.
        ReDim General.ActiveID(Math.Max(CInt(NumericUpDown1.Value) - 1, 0))
        General.ActiveID(0) = -1
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()

        If General.ActiveID(0) = -1 Then

            Dim co, i As Integer
            co = 0
            For i = 0 To Me.Controls.Count - 1
                If Me.Controls(i).GetType Is GetType(TextBox) Then
                    If Trim(Controls(i).Text) <> "" Then
                        sSQL = "INSERT INTO tblCreditType (CreditName)" & " VALUES (" & General.DBText(Trim(Controls(i).Text)) & ")"
                        General.ExecuteSQLReturn(sSQL)
                        ' The new ID is read back as the highest ID with the same name; if that
                        ' name already exists, the highest ID belongs to the row just inserted.
                        sSQL = "SELECT MAX(ID) from tblCreditType WHERE CreditName=" & General.DBText(Trim(Controls(i).Text))
                        lNewID = CInt(General.ExecuteSQLReturn(sSQL))
                        General.ActiveID(co) = lNewID
                        co += 1
                    End If
                End If
            Next
        End If

        General.TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True

ErrHandler:
        Me.Cursor = Cursors.Default
        General.GeneralError("frmCreditType.SaveFormData", Err.GetException)
        General.TransactionRollback()
        Return False
    End Function

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Validation runs before saving so that nothing is inserted while any box is still blank.
        If ValidateFormData() = False Then Return
        If SaveFormData() = False Then Return
        ' Setting DialogResult on a modal form closes it and lets AddRecord see OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' Stops at the first blank box in Controls order, moves focus to it and marks it yellow, so at
    ''' most one box is highlighted per attempt.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        On Error GoTo ErrHandler
        Dim tmp As Integer = NumericUpDown1.Value
        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                If Trim(Controls(i).Text) = "" Then
                    MsgBox("Please supply the name for credit", vbExclamation, "ElneTec")
                    Controls(i).Focus()
                    Controls(i).BackColor = Color.Yellow
                    Return False

                End If
            End If
        Next i
        Return True

ErrHandler:
        General.GeneralError("frmCreditType.ValidateFormData", Err.GetException)
        Return False
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes only after the user confirms, so an accidental click keeps the entered names.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Credit Type", vbCritical + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") Then
            Me.Close()
        End If
    End Sub

    ' ==============================================================================================================================================
    ' MENU SYSTEM
    ' ==============================================================================================================================================
    '=============================================================================
    ' -- Private Sub stbSave_Click
    '    Save all records
    '=============================================================================

    Private Sub stbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbSave.Click

        ' The same validation and save as the create button, but the form closes through Close,
        ' which leaves a modal caller with Cancel; AddRecord returns ActiveID either way.
        If ValidateFormData() = False Then Return
        If SaveFormData() = False Then Return
        Me.Close()
    End Sub
    '==============================================================================================================
    'undo button
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim child As System.Windows.Forms.Form
        Dim activeContrl As System.Windows.Forms.TextBox
        child = Me.ActiveMdiChild

        Try
            ' ActiveControl is assigned to a TextBox variable, so when another kind of control is
            ' active the conversion throws and the empty Catch leaves the text unchanged.
            activeContrl = Me.ActiveControl

            If Not activeContrl Is Nothing Then

                If (activeContrl.CanUndo) Then
                    activeContrl.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    ' ==============================================================================================================================================
    '=============================================================================
    ' -- Private Sub stbRedo_Click
    '    Redo editing
    '=============================================================================
    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim child As System.Windows.Forms.Form
        Dim activeContrl As System.Windows.Forms.TextBox
        child = Me.ActiveMdiChild

        Try
            activeContrl = Me.ActiveControl

            If Not activeContrl Is Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If (activeContrl.CanUndo) Then
                    activeContrl.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    '=============================================================================
    ' -- Private Sub stbCut_Click
    '    Cut selected data
    '=============================================================================
    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim child As System.Windows.Forms.Form
        Dim activeTxt As System.Windows.Forms.TextBox
        child = Me.ActiveMdiChild

        Try
            activeTxt = Me.ActiveControl

            If Not activeTxt Is Nothing Then

                ' The cut runs only when something is selected, so an empty selection leaves the
                ' clipboard as it was.
                If activeTxt.SelectedText <> "" Then
                    activeTxt.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    '=============================================================================
    ' -- Private Sub stbCopy_Click
    '    Copy data
    '=============================================================================
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim child As System.Windows.Forms.Form
        Dim activeTxt As System.Windows.Forms.TextBox
        child = Me.ActiveMdiChild

        Try
            activeTxt = Me.ActiveControl

            If Not activeTxt Is Nothing Then
                If (activeTxt.SelectionLength > 0) Then
                    ' Only the selected text is copied, as a plain string.
                    Clipboard.SetDataObject(activeTxt.SelectedText)
                End If
            End If
        Catch
            ' This message appears for any error in the block, including when the active control
            ' is not a text box.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    '=============================================================================
    ' -- Private Sub stbPaste_Click
    '    Paste data
    '=============================================================================
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Dim activeTxt As System.Windows.Forms.TextBox

        Try
            activeTxt = Me.ActiveControl
            Dim oClipData As IDataObject = Clipboard.GetDataObject
            If oClipData.GetDataPresent(DataFormats.Text) Then
                ' With a selection present the user chooses; answering No moves the caret to the
                ' end of the selection, so the paste inserts after it instead of replacing it.
                If activeTxt.SelectionLength > 0 Then
                    Dim iAns As Integer = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo)
                    If iAns = DialogResult.No Then
                        activeTxt.Select(activeTxt.SelectionStart + activeTxt.SelectionLength, 0)
                    End If
                End If
                activeTxt.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    Private Sub frmCreditType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form takes the shared icon and the application theme colour each time it loads.
        Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
    End Sub
End Class
