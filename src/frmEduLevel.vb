' Lets the user add several education levels at once: a spinner sets how many name boxes the form
' shows, and saving inserts each filled box as a row in tbleducationlevel inside one transaction.
' The class also carries out the BaseCodeForm record operations for education levels (listing,
' naming, deleting and opening a separate edit form), with add, edit and delete gated by the
' ManageUsers right. AddRecord opens the form modally and hands back General.ActiveID, which
' SaveFormData refills with the new row IDs. Box counting, layout and removal rely on each TextBox
' and its Label being added as a pair at the end of the form's Controls collection.
Option Compare Text
Option Strict Off
Option Explicit On
Public Class frmEduLevel
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' Holds the ID passed to EditRecord while the edit dialog is open; it is the value EditRecord
    ''' returns.
    ''' </summary>
    Private EditActiveID As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overrides Function AddRecord() As Object
        ' Sizes the shared ID array to the spinner value plus one slot and marks slot 0 with -1,
        ' meaning no row ID stored yet; SaveFormData replaces this array when a save runs.
        ReDim General.ActiveID(CInt(NumericUpDown1.Value))
        General.ActiveID(0) = -1
        Me.ShowDialog()
        If (Me.DialogResult = System.Windows.Forms.DialogResult.OK) Then
            ' Both branches return the same array, so callers tell a save from a cancel by whether
            ' slot 0 still holds -1.
            Return General.ActiveID
        Else
            Return General.ActiveID
        End If
    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting education levels all use the user-management right, not a
        ' right of their own.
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

        On Error GoTo DeleteRecord_Error
        Dim SQL As String

        ' Anything but Yes leaves the table untouched and reports False.
        If MsgBox("Do you really wish to delete the selected education level?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then Return False

        ' The single delete runs in a transaction so the error path can roll it back; reaching the
        ' handler returns the Boolean default, False.
        TransactionBegin()
        SQL = "DELETE FROM tbleducationlevel WHERE ID = " & CStr(recordID)
        ExecuteSQL(SQL)
        TransactionCommit()

        Return True
DeleteRecord_Error:
        GeneralError("Education Level.DeleteRecord", Err.GetException)
        TransactionRollback()

    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditEduLevel.ShowDialog()
        ' Nothing in this class changes EditActiveID while the dialog is open, so this is the
        ' recordID that was passed in.
        Return EditActiveID
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)

        On Error GoTo FillListWithRecords_Error
        Dim dr As System.Data.SqlClient.SqlDataReader
        Dim sEduLevel As String
        Dim SQL As String
        Dim newItem As ListItemData

        destList.Items.Clear()
        ' Every row is loaded, so the over-limit flag is never set to True here.
        exceededMatches = False
        SQL = "SELECT ID,edulevel FROM tbleducationlevel ORDER BY edulevel"
        dr = CreateReader(SQL)
        Do While dr.Read
            sEduLevel = dr("edulevel")
            ' Each list entry pairs the shown name with its row ID, so the caller can read back
            ' the selected ID.
            newItem = New ListItemData(sEduLevel, dr("ID"))
            destList.Items.Add(newItem)
        Loop
        dr.Close()
        dr = Nothing
        Exit Sub
FillListWithRecords_Error:
        GeneralError("educationlevel.FillListWithRecords", Err.GetException)
        On Error Resume Next
        ' With errors ignored from here on, the reader is closed if it was opened, so a failed
        ' read does not leave it open.
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If

    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String


        On Error GoTo FormatRecordName_Error

        Dim dr As System.Data.SqlClient.SqlDataReader
        Dim sProgram As String = ""
        Dim SQL As String

        SQL = "SELECT ID,edulevel FROM tbleducationlevel WHERE ID = " & CStr(recordID)
        dr = CreateReader(SQL)
        ' An unknown ID yields an empty string, while a failure returns "Error", so callers can
        ' tell the two apart.
        If dr.Read Then
            sProgram = dr("edulevel")
        End If

        dr.Close()
        dr = Nothing
        Return sProgram

FormatRecordName_Error:
        GeneralError("edulevel.FormatRecordName", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
        Return ("Error")

    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Education level avaliable."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Education Level"
    End Function

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim txtProgram As New TextBox
        Dim lblProgram As New Label
        Dim i As Integer
        Dim iBoxCounter As Integer

        'count number of boxes on the screen
        For i = 0 To Me.Controls.Count - 1
            ' Every TextBox placed directly on the form is counted as a program box.
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                iBoxCounter = iBoxCounter + 1
            End If
        Next i

        ' Grows the form by the missing number of box and label pairs, each new pair placed below
        ' the last.
        If iBoxCounter < NumericUpDown1.Value Then
            txtProgram.Left = 100
            txtProgram.Width = 180
            txtProgram.Text = ""
            For i = iBoxCounter To CInt(NumericUpDown1.Value) - 1
                txtProgram = New TextBox
                lblProgram = New Label
                If i = 0 Then
                    txtProgram.Top = 130
                    txtProgram.TabIndex = 0
                Else
                    ' Controls(Count - 2) is the TextBox of the most recently added pair, since
                    ' its Label was added after it, so boxes sit 25 apart: the third box is at 130
                    ' + 25 + 25 = 180 and its label at 183.
                    txtProgram.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                lblProgram.Left = 20
                lblProgram.Width = 80
                lblProgram.Text = "Program " & i + 1
                ' Offsetting the label by 3 lines its text up with the text inside the box.
                lblProgram.Top = txtProgram.Top + 3

                txtProgram.Left = 100
                txtProgram.Width = 180
                txtProgram.Name = "txtProgram" & i + 1
                txtProgram.Text = ""

                Me.Controls.Add(txtProgram)
                Me.Controls.Add(lblProgram)

                ' Each new box gets the spinner value as its tab index, so all added boxes share
                ' one index and tab order falls back to their order in the Controls collection.
                txtProgram.TabIndex = CInt(NumericUpDown1.Value)
            Next
        Else

            ' Shrinking deletes the last pairs from the end of the collection, counting down by
            ' two. For example, going from 3 boxes to 1 makes the loop run at Count-1 and Count-3,
            ' disposing two boxes and their labels. The bounds are fixed when the loop starts, and
            ' stepping down keeps the lower indices valid as disposed controls leave the
            ' collection.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (iBoxCounter - CInt(NumericUpDown1.Value)) Step -2
                Me.Controls.Item(i).Dispose()
                Me.Controls.Item(i - 1).Dispose()
            Next
        End If

        ' Any change to the box count enables Save, so the new layout can be saved.
        stbSave.Enabled = True
    End Sub

    Private Function SaveFormData() As Boolean
        Dim j As Integer
        Dim SQL As String
        Dim EduLevelID As Integer
        EduLevelID = -1
        ' Sizes the array to exactly one slot per box, with upper bound value-1, never below 0;
        ' with 3 boxes the IDs land in ActiveID(0) to ActiveID(2).
        ReDim General.ActiveID(Math.Max(0, CInt(NumericUpDown1.Value - 1)))
        General.ActiveID(0) = -1

        On Error GoTo SaveFormData_Error
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If General.ActiveID(0) = -1 Then

            j = 0

            ' All inserts share one transaction, so a failure at any box undoes the rows already
            ' inserted for earlier boxes.
            TransactionBegin()
            For i = 0 To Me.Controls.Count - 1
                If Me.Controls(i).GetType Is GetType(TextBox) Then
                    ' Blank boxes are skipped and do not use up an ID slot, so j counts only the
                    ' rows actually inserted.
                    If Trim(Me.Controls(i).Text) <> "" Then
                        SQL = "INSERT INTO tblEducationLevel (edulevel) VALUES (" & DBText(Trim(Me.Controls(i).Text)) & ")"
                        ExecuteSQLReturn(SQL)
                        ' The new ID is read back as the newest row with the trimmed name that
                        ' was just inserted.
                        SQL = "SELECT MAX(ID) from tblEducationLevel where edulevel=" & DBText(Trim(Me.Controls(i).Text))
                        EduLevelID = ExecuteSQLReturn(SQL)
                        General.ActiveID(j) = EduLevelID
                        j = j + 1
                    End If
                End If
            Next i
            TransactionCommit()
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
        Return True

SaveFormData_Error:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        GeneralError("Programmes.SaveFormData", Err.GetException)
        ' After rollback the function ends without setting a value and returns False, which stops
        ' both save handlers from closing the dialog or setting OK.
        TransactionRollback()

    End Function

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not ValidateFormData() Then
            Exit Sub
        End If
        If Not SaveFormData() Then
            Exit Sub
        End If
        ' Setting OK ends the modal ShowDialog call in AddRecord with an OK result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Function ValidateFormData() As Boolean
        On Error GoTo ValidateFormData_Error
        Dim intMaxPrograms As Integer
        intMaxPrograms = CInt(NumericUpDown1.Value)
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                ' The first blank box stops validation: it gets focus and a yellow background so
                ' the user can see which name is missing.
                If Trim(Me.Controls(i).Text) = "" Then
                    MsgBox("Please supply the name for education level", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls(i).Focus()
                    Me.Controls(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next i

        Return True

ValidateFormData_Error:
        GeneralError("Edulevel.ValidateFormData", Err.GetException)


    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Closing only after a Yes keeps typed names in place when the user changes their mind.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Education level", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "ElneTec") Then
            Me.Close()
        End If

    End Sub

    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If

        ' The form closes only after both validation and save succeed; on failure it stays open
        ' with the entries intact.
        If Me.SaveFormData() = False Then
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim FrmMDI As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            ' With Option Strict Off, a focused control that is not a TextBox makes this
            ' conversion throw, and the empty Catch ignores the click.
            Dim TempTextBox As System.Windows.Forms.TextBox = Me.ActiveControl
            If Not TempTextBox Is Nothing Then
                If TempTextBox.CanUndo = True Then
                    TempTextBox.Undo()
                End If
            End If
        Catch
            'Error: Cut, copy, or paste operations can be performed only on the contents of a text box.
        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim FrmMDI As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            Dim TempTextBox As System.Windows.Forms.TextBox = Me.ActiveControl
            If Not TempTextBox Is Nothing Then
                ' A TextBox keeps one undo step, so undoing again reapplies the undone change.
                If TempTextBox.CanUndo = True Then
                    TempTextBox.Undo()
                End If
            End If
        Catch
            'Error: Cut, copy, or paste operations can be performed only on the contents of a text box.
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim FrmMDI As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            Dim TempTextBox As System.Windows.Forms.TextBox = Me.ActiveControl
            If Not TempTextBox Is Nothing Then
                ' Cutting happens only when text is selected, so the clipboard is not overwritten
                ' by an empty cut.
                If TempTextBox.SelectedText <> "" Then
                    TempTextBox.Cut()
                End If
            End If
        Catch
            'Error: Cut, copy, or paste operations can be performed only on the contents of a text box.
        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim FrmMDI As System.Windows.Forms.Form = Me.ActiveMdiChild
        Try
            Dim TempTextBox As System.Windows.Forms.TextBox = Me.ActiveControl
            If Not TempTextBox Is Nothing Then
                If TempTextBox.SelectionLength > 0 Then
                    ' Only the selected text goes to the clipboard; a focused control that is not
                    ' a TextBox fails the conversion above and lands in the Catch.
                    System.Windows.Forms.Clipboard.SetDataObject(TempTextBox.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try

            ' If the focused control is not a TextBox, the conversion throws and the user is told
            ' to select one.
            Dim oTextBox As System.Windows.Forms.TextBox = Me.ActiveControl
            ' Determines if there is any text in the Clipboard to paste into the TextBox.

            If System.Windows.Forms.Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                ' Determines if any text is selected in the TextBox.
                If oTextBox.SelectionLength > 0 Then
                    ' Ask user if pasted text should overwrite selected text.
                    If System.Windows.Forms.MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ' Move the current insertion point to the end of the selected text
                        ' in the TextBox control.
                        oTextBox.SelectionStart = oTextBox.SelectionStart + oTextBox.SelectionLength
                        oTextBox.SelectionLength = 0

                    End If
                End If

                ' Paste current text in Clipboard into TextBox.
                oTextBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmPrograms_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Applies the shared Theme color as the form background each time the form loads.
        Me.BackColor = Theme
    End Sub

    Public Overrides Function PrintRecord() As Integer
        ' The Tag tells frmPrintSetupData which list to print. The function sets no return
        ' value, so it returns 0.
        frmPrintSetupData.Tag = "Edulevel"
        ' Show is not modal, so this returns as soon as the print form opens.
        frmPrintSetupData.Show()
    End Function

End Class
