Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Builds one TextBox and Label row per make requested, added straight to Me.Controls. Every loop
''' that scans Me.Controls for TextBoxes assumes the designer places no TextBox at form level, so
''' each one found is a make row.
''' </summary>
Public Class frmAddVehicleMake
    Inherits BaseCodeForm
    ' maintains dirty status of screen (changes not saved)
    Private StartingOver As Boolean

    ' used to save the login ID so the code knows if it should delete the record
    ' if the form is canceled
    Private OrigLoginID As String

    ' used for single edits
    Private EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of make rows equal to NumericUpDown1.Value by adding or removing rows at
    ''' the end. Rows already typed in keep their text.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim Txt As New TextBox
        Dim Lbl As New Label
        Dim K As Integer
        Dim Count As Integer
        ' Add dynamically Text Boxes


        For K = 0 To Me.Controls.Count - 1
            ' Compares the exact type, so only plain TextBoxes count as rows. A subclass of
            ' TextBox would not be counted.
            If Me.Controls(K).GetType Is GetType(TextBox) Then
                Count = Count + 1
            End If
        Next


        If Count < NumericUpDown1.Value Then
            Txt.Left = 100
            Txt.Width = 180
            Txt.Text = ""
            For K = Count To Convert.ToInt32(NumericUpDown1.Value) - 1
                Txt = New TextBox
                Lbl = New Label
                ' Example: the first row sits at Top 100 with its label at 103. A second row goes
                ' at 125, with its label at 128.
                If K = 0 Then
                    Txt.Top = 100
                    Txt.TabIndex = 0
                Else
                    ' Each row is added as TextBox then Label, so the second-last control is the
                    ' previous row's TextBox. Adding other controls to the form between rows would
                    ' break this spacing.
                    Txt.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                Lbl.Left = 20
                Lbl.Width = 80
                Lbl.Text = "Make " & K + 1
                Lbl.Top = Txt.Top + 3

                Txt.Left = 100
                Txt.Width = 300
                Txt.Text = ""
                Me.Controls.Add(Txt)
                Me.Controls.Add(Lbl)
                Txt.TabIndex = Convert.ToInt32(NumericUpDown1.Value)
            Next K
        Else
            ' VB evaluates the For bounds once, before the first pass. Example: 3 rows plus 7
            ' designer controls gives 13 controls. Dropping to 2 runs K from 12 down to 11, so
            ' only K = 12 runs and removes indexes 12 (label) and 11 (textbox). When Count equals
            ' Value the loop does not run.
            For K = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (Count - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                ' The Label is removed first so that index K - 1 still points at its TextBox.
                Me.Controls.Remove(Me.Controls(K))
                Me.Controls.Remove(Me.Controls(K - 1))
            Next
        End If
        stbSave.Enabled = True
        End Sub

    ''' <summary>
    ''' Both dialog results return the same array. Callers tell success from failure by whether slot
    ''' 0 still holds -1.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ' call up the add form and return the ID that was created
        ReDim General.ActiveID(Convert.ToInt32(NumericUpDown1.Value))
        General.ActiveID(0) = -1
        Me.ShowDialog()

        If Me.DialogResult = DialogResult.OK Then
            AddRecord = General.ActiveID
        Else
            AddRecord = General.ActiveID
        End If
    End Function

    ''' <summary>
    ''' Add, edit and delete all check the same profile entry, so granting one grants all three.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        ' returns true if the user has appropriate permissions to add
        CanUserAdd = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        ' returns true if the user has appropriate permissions to edit
        CanUserEdit = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        ' returns true if the user has appropriate permissions to delete
        CanUserDelete = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        ' returns true if the user has appropriate permissions to view the connectivity
        CanUserViewConnectivity = SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        On Error GoTo DeleteError

        Dim strSQL As String

        If MsgBox("Do you really wish to delete the selected vehicle make?", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then
            ' Declining the prompt returns False without touching the database.
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()
        strSQL = "DELETE FROM tblvehiclemake WHERE ID = " & recordID
        ExecuteSQL(strSQL)
        TransactionCommit()
        DeleteRecord = True

        Exit Function

DeleteError:
        GeneralError("frmVehiclemake.DeleteRecord", Err.GetException)
        ' The rollback runs after GeneralError, so the error is reported before the transaction is
        ' undone.
        TransactionRollback()
        DeleteRecord = False
    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        ' edit just means save the ID, bring up the edit screen, and let the user do
        ' whatever

        EditActiveID = recordID
        frmEditVehicleMake.ShowDialog()
        EditRecord = EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Vehicle Make"
        frmPrintSetupData.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        ' used by the find function to populate the list box
        ' puts the names and IDs of all vehicle makes into the listbox

        On Error GoTo FillError

        Dim rdoList As SqlDataReader
        Dim strSQL As String
        Dim strList As String

        ' clear the listbox
        destList.Items.Clear()
        ' No row limit is applied here, so this is always reported as False.
        exceededMatches = False

        strSQL = "SELECT ID,MAKE FROM tblVehicleMake ORDER BY MAKE ASC"

        rdoList = CreateReader(strSQL)

        While rdoList.Read
            strList = rdoList("make")
            destList.Items.Add(New ListItemData(strList, rdoList("ID")))
        End While

        rdoList.Close()
        rdoList = Nothing
        Exit Sub

FillError:
        GeneralError("frm.FillListWithRecords", Err.GetException)
        ' be sure to clean up
        On Error Resume Next
        If rdoList IsNot Nothing Then
            rdoList.Close()
            rdoList = Nothing
        End If
    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        On Error GoTo FormatError

        Dim rdoMod As SqlDataReader
        Dim strSQL As String
        Dim strList As String

        strList = ""

        ' look up the record in the table
        strSQL = "SELECT ID,MAKE FROM tblVehicleMake WHERE ID = " & recordID
        rdoMod = CreateReader(strSQL)

        ' If no row matches, an empty name is returned. A failed lookup returns "Error" instead.
        If rdoMod.Read Then
            strList = rdoMod("make")
        End If

        rdoMod.Close()
        rdoMod = Nothing
        FormatRecordName = strList
        Exit Function

FormatError:
        GeneralError("frmAddVehicleMake.FormatRecordName", Err.GetException)
        ' be sure to clean up
        On Error Resume Next
        If rdoMod IsNot Nothing Then
            rdoMod.Close()
            rdoMod = Nothing
        End If
        FormatRecordName = "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        ' the text used to provide context for edits
        GetEditDescription = frmMainForm.lblTeacherRemark.Text
    End Function

    Public Overrides Function GetEditTitle() As String
        ' optional - specifies the title used when editing records
        GetEditTitle = "Vehicle Make"
    End Function

    Private Function SaveFormData() As Boolean
        Dim counter As Integer
        Dim ID As Integer = -1
        Dim strSQL As String

        ReDim General.ActiveID(Math.Max(0, Convert.ToInt32(NumericUpDown1.Value) - 1))
        ' Slot 0 stays -1 if the first insert fails, which is how callers see that nothing was
        ' saved.
        General.ActiveID(0) = -1
        On Error GoTo SaveError
        TransactionBegin()

        Me.Cursor = Cursors.WaitCursor

        If General.ActiveID(0) = -1 Then
            counter = 0
            For K As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls(K).GetType Is GetType(TextBox) Then

                    ' Blank rows are skipped and do not use up an ActiveID slot, so the IDs stay
                    ' packed from index 0.
                    If Trim(Me.Controls(K).Text) <> "" Then
                        ' All rows are inserted in one transaction, so a failure leaves none of
                        ' them in the table.
                        strSQL = "INSERT INTO tblVehicleMake (make) VALUES (" & General.DBText(Trim((Me.Controls(K).Text))) & ")"
                        ExecuteSQLReturn(strSQL)
                        ' The new ID is read back by matching the trimmed make text, not returned
                        ' by the insert.
                        strSQL = "SELECT MAX(ID) from tblVehicleMake where make=" & DBText(Trim(Me.Controls(K).Text))
                        ID = ExecuteSQLReturn(strSQL)
                        General.ActiveID(counter) = ID
                        counter = counter + 1
                    End If
                End If
            Next K
        End If

        TransactionCommit()
        Me.Cursor = Cursors.Default
        SaveFormData = True
        Exit Function

SaveError:
        General.ActiveID(0) = -1
        Me.Cursor = Cursors.Default
        GeneralError("frmAddVehicleMake.SaveFormData", Err.GetException)
        TransactionRollback()
        SaveFormData = False
    End Function

    Private Sub cmdCreate_Click(sender As Object, e As EventArgs)
        ' update the database with the new item
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Function ValidateFormData() As Boolean
        ' verifies that all data is valid.  Returns true if valid

        ' verify all make fields are filled
        On Error GoTo ValidateError

        Dim intCount, count As Integer

        intCount = Convert.ToInt32(NumericUpDown1.Value)
        For K As Integer = 0 To Me.Controls.Count - 1
            ' Stops at the first blank row, focuses it and highlights it yellow. Exit Function
            ' leaves the result False.
            If Me.Controls(K).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls(K).Text) = "" Then
                    MsgBox("Please supply Vehicle Make", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls(K).Focus()
                    Me.Controls(K).BackColor = System.Drawing.Color.Yellow
                    Exit Function
                End If
            End If
        Next K

        Return True

ValidateError:
        GeneralError("frmVehicleMake.ValidateFormData", Err.GetException)
        ValidateFormData = False
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Vehicle make", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") Then Me.Close()
    End Sub

    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        MsgBox("Vehicle Make added sucessfully", MsgBoxStyle.Information, "ElneTec")
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim frm As Form
        Dim txt As TextBox

        ' set form as a variable for active form    
        frm = Me.ActiveMdiChild
        Try
            ' set txt to the active control    
            txt = Me.ActiveControl
            ' ActiveControl is converted to TextBox. Any other control throws, and the Catch
            ' ignores it, so the button does nothing.
            If txt IsNot Nothing Then
                If txt.CanUndo Then
                    txt.Undo()
                End If
            End If
        Catch
            ' do nothing
        End Try
    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frm As Form
        Dim txt As TextBox

        ' set form as a variable for active form    
        frm = Me.ActiveMdiChild
        Try
            ' set txt to the active control    
            txt = Me.ActiveControl
            If txt IsNot Nothing Then
                If txt.CanUndo Then
                    txt.Undo()
                End If
            End If
        Catch
            ' do nothing
        End Try
    End Sub
    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim frm As Form
        Dim txt As TextBox

        ' set form as a variable for active form    
        frm = Me.ActiveMdiChild
        Try
            ' set txt to the active control    
            txt = Me.ActiveControl
            If txt IsNot Nothing Then
                If txt.SelectedText <> "" Then
                    txt.Cut()
                End If
            End If
        Catch
            ' do nothing
        End Try
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim frm As Form
        Dim txt As TextBox

        ' set form as a variable for active form    
        frm = Me.ActiveMdiChild
        Try
            ' set txt to the active control    
            txt = Me.ActiveControl

            If Not txt Is Nothing Then
                If txt.SelectionLength > 0 Then
                    Clipboard.SetDataObject(txt.SelectedText)
                End If
            End If
        Catch
            ' This message also appears when the active control is not a TextBox, because the
            ' conversion above throws.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        Dim txt As TextBox

        Try
            'set txt to active control
            txt = Me.ActiveControl

            Dim iData As IDataObject = Clipboard.GetDataObject()

            If iData.GetDataPresent(DataFormats.Text) Then
                If txt.SelectionLength > 0 Then
                    Dim response As DialogResult
                    response = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo)
                    ' Answering No moves the caret to the end of the selection, so the paste
                    ' inserts after the selected text instead of replacing it.
                    If response = DialogResult.No Then
                        'Move the current caret to be folling any selected block of text.
                        txt.SelectionStart = txt.SelectionStart + txt.SelectionLength()
                        txt.SelectionLength = 0
                    End If
                End If
                txt.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub


    ''' <summary>
    ''' MyBase.Load and Me.Load are the same event, so this handler and frmTeacherRemark_Load both
    ''' run on every load.
    ''' </summary>
    Private Sub frmAdmissionYear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' add the icon programatically to avoid resource leaks with VB
        Me.Icon = My.Resources.elnetec
        ' The caption is copied from the main form when this form loads, so it does not change
        ' while the form is open.
        lblRemarkType.Text = frmMainForm.lblTeacherRemark.Text
        '7/23/2008
        Me.BackColor = General.Theme
    End Sub

    Private Sub frmTeacherRemark_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' add the icon programatically to avoid resource leaks with VB
        Me.Icon = My.Resources.elnetec
        '7/23/2008
        Me.BackColor = General.Theme
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearControls()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' update the database with the new item
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only blanks the text. The number of rows and NumericUpDown1 stay as they are.
    ''' </summary>
    Private Sub ClearControls()
        For K As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls(K).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls(K).Text) <> "" Then
                    Me.Controls(K).Text = ""
                End If
            End If
        Next K
    End Sub

End Class
