' Lets the user type one or more admission years into label and text box pairs created at run
' time, and stores each one as a row of tblAcademicYear. The NumericUpDown1 spinner decides how
' many pairs are on the form. Validation requires every text box to be non-empty; the save then
' inserts each trimmed value inside one transaction and collects the new IDs into ActiveID. The
' base-form overrides let a caller add records by showing this dialog, pass editing to
' frmModifyAdmissionYr, delete by ID, and list or name years read back from the same table. Option
' Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Imports System.Windows.Forms.DialogResult
Imports System.Data.SqlClient

Public Class frmEditAdmissionYr
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String

    ''' <summary>
    ''' Holds the ID passed to EditRecord, which returns this field's value once
    ''' frmModifyAdmissionYr has closed.
    ''' </summary>
    Private EditActiveID As Integer

    ' Dynamically add code to check value input
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim txtbox As New TextBox
        Dim label As New Label
        Dim i, ctr As Integer

        ' Counts every TextBox directly on the form, so any other text box placed on it would also
        ' be counted in ctr.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                ctr = ctr + 1
            End If
        Next

        'Dynamically add code to check input
        ' calculate the no of text to add
        If ctr < NumericUpDown1.Value Then
            txtbox.Left = 100
            txtbox.Width = 180
            txtbox.Text = ""
            For i = ctr To CInt(NumericUpDown1.Value) - 1
                txtbox = New TextBox()
                label = New Label()
                If i = 0 Then
                    txtbox.Top = 100
                    txtbox.TabIndex = 0
                Else
                    ' Each text box is added just before its label, so Controls(Count - 2) is the
                    ' previous text box and the new box goes 25 pixels below it.
                    txtbox.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If
                label.Left = 20
                label.Width = 80
                label.Text = "Admission Year " & i + 1
                label.Top = txtbox.Top + 3
                txtbox.Left = 100
                txtbox.Width = 180
                txtbox.Text = ""
                Me.Controls.Add(txtbox)
                Me.Controls.Add(label)
                ' Every box added in one pass gets the spinner value as its tab index, which
                ' replaces the 0 set for the first box.
                txtbox.TabIndex = NumericUpDown1.Value
            Next i
        Else
            'calculate the no of text to remove
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (ctr - CInt(NumericUpDown1.Value)) Step -2
                Me.Controls(i).Dispose()
                Me.Controls(i - 1).Dispose()
            Next i
        End If

        ' Any change to the number of boxes enables saving.
        stbSave.Enabled = True

    End Sub

    Public Overrides Function AddRecord() As Object
        ' Sizes ActiveID to the spinner value plus one and sets slot 0 to -1 before the modal
        ' dialog runs; both result branches return the same array.
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1

        ShowDialog()

        If DialogResult = Windows.Forms.DialogResult.OK Then
            AddRecord = ActiveID
        Else
            AddRecord = ActiveID
        End If
    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting all depend on the ManageUsers right.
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

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        ' Any run-time error jumps to DiaErr1, which reports it, rolls back the transaction and
        ' returns False.
        On Error GoTo DiaErr1
        ' Returns False without touching the database unless the user answers Yes.
        If MsgBox("Do you really wish to delete the selected Admission Year record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()

        Dim SQL As String
        SQL = "DELETE FROM tblAcademicYear WHERE ID = " & recordID
        ExecuteSQL(SQL)

        TransactionCommit()
        DeleteRecord = True

        Exit Function

DiaErr1:
        GeneralError("frmAcademicYear.DeleteRecord", Err.GetException)
        TransactionRollback()
        DeleteRecord = False
        Exit Function
    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmModifyAdmissionYr.ShowDialog()
        EditRecord = EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer
        ' The Tag tells frmPrintSetupData which setup list to print; the form is shown modelessly
        ' and 0 is returned at once.
        frmPrintSetupData.Tag = "Admission Year"
        frmPrintSetupData.Show()
        PrintRecord = 0
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        On Error GoTo DiaErr1
        Dim rsTemp As SqlClient.SqlDataReader
        Dim recordID As Integer
        Dim recordName As String
        Dim SQL As String

        destList.Items.Clear()
        exceededMatches = False

        ' Years are sorted in descending order of their AcademicYear values. Every row is loaded,
        ' so exceededMatches stays False.
        SQL = "SELECT ID, AcademicYear FROM tblAcademicYear ORDER BY AcademicYear DESC"

        rsTemp = CreateReader(SQL)

        Do While rsTemp.Read()
            recordName = rsTemp("AcademicYear")
            recordID = rsTemp("ID")
            destList.Items.Add(New ListItemData(recordName, recordID))
        Loop

        rsTemp.Close()
        rsTemp = Nothing
        Exit Sub

DiaErr1:
        GeneralError("frmAdmissionYear.FillListWithRecords", Err.GetException)
        ' Errors raised during cleanup are ignored, so closing the reader cannot start the handler
        ' again.
        On Error Resume Next
        If rsTemp Is Nothing = False Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        On Error GoTo DiaErr1
        Dim rsTemp As SqlClient.SqlDataReader
        Dim SQL As String

        ' The result is an empty string when no row has the ID, and "Error" when the query fails.
        FormatRecordName = ""
        SQL = "SELECT ID,AcademicYear FROM tblAcademicYear WHERE ID = " & recordID

        rsTemp = CreateReader(SQL)

        If rsTemp.Read() Then
            FormatRecordName = rsTemp("AcademicYear")
        End If

        rsTemp.Close()
        rsTemp = Nothing
        Exit Function

DiaErr1:
        GeneralError("frmAdmissionYear.FormatRecordName", Err.GetException)
        On Error Resume Next
        If rsTemp Is Nothing = False Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
        FormatRecordName = "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Admission Year available."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Admission Year"
    End Function

    Private Function SaveFormData() As Boolean
        On Error GoTo DiaErr1
        Dim ctr As Integer
        Dim SQL As String
        Dim catId As Integer = -1
        ' Gives ActiveID one slot per box; e.g. Value 3 gives indices 0 to 2.
        ReDim ActiveID(NumericUpDown1.Value - 1)
        ActiveID(0) = -1

        Cursor = System.Windows.Forms.Cursors.WaitCursor

        If ActiveID(0) = -1 Then

            ctr = 0
            TransactionBegin()
            ' Controls are walked in the order they were added, so the entries in ActiveID follow
            ' the boxes from top to bottom.
            For i As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls(i).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls(i).Text) <> "" Then
                        SQL = "INSERT INTO tblAcademicYear " & "(AcademicYear) " & "VALUES (" & DBText(Trim(Me.Controls(i).Text)) & ")"
                        ExecuteSQLReturn(SQL)
                        ' Reads the new ID back as the highest ID carrying exactly this year text,
                        ' inside the same transaction as the insert.
                        SQL = "SELECT MAX(ID) from tblAcademicYear where AcademicYear=" & DBText(Trim(Me.Controls(i).Text))
                        catId = ExecuteSQLReturn(SQL)
                        ' ctr advances only for non-empty boxes, so ActiveID fills from index 0
                        ' with no gaps.
                        ActiveID(ctr) = catId
                        ctr = ctr + 1
                    End If
                End If
            Next
            TransactionCommit()
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        Return True
' Reached only on error: the cursor is restored, the error is reported, the transaction is rolled
' back and the function returns its default, False.
DiaErr1:
        Cursor = System.Windows.Forms.Cursors.Default
        GeneralError("frmAdmissionYear.SaveFormData", Err.GetException)
        TransactionRollback()
    End Function

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets DialogResult to OK only after validation and saving both succeed; setting it closes
        ' a modal dialog.
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        'Close form
        Me.DialogResult = OK
    End Sub

    Private Function ValidateFormData() As Boolean
        On Error GoTo DiaErr1
        Dim ctr As Integer

        ctr = NumericUpDown1.Value

        For ctr = 0 To Me.Controls.Count - 1
            If Me.Controls(ctr).GetType Is GetType(TextBox) Then
                ' Stops at the first blank box, focusing it and turning it yellow; this method
                ' never resets the colour of boxes highlighted on earlier attempts.
                If Trim(Me.Controls(ctr).Text) = "" Then
                    MsgBox("Please supply Admission year", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls(ctr).Focus()
                    Me.Controls(ctr).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next

        Return True
DiaErr1:
        GeneralError("frmAdmissionYear.ValidateFormData", Err.GetException)
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Style flags are added together to combine the Yes/No buttons with the icon; the form
        ' closes only on Yes.
        If Microsoft.VisualBasic.MsgBoxResult.Yes = MsgBox("Do you want to exit Add Admission Year", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "ElneTec") Then
            Me.Close()
        End If

    End Sub

    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        ' Runs the same validation and save as cmdCreate_Click but closes the form instead of
        ' setting DialogResult.
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        'Close form
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim obj As Form

        obj = Me.ActiveMdiChild

        Try
            Dim txb As TextBox
            ' Assigning ActiveControl to a TextBox variable throws when another kind of control
            ' has focus; the empty Catch then ends the click with no effect.
            txb = Me.ActiveControl
            If Not txb Is Nothing Then
                If txb.CanUndo Then
                    txb.Undo()
                End If
            End If

            Exit Sub
        Catch
        End Try
    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim obj As Form

        obj = Me.ActiveMdiChild

        Try
            Dim txb As TextBox
            txb = Me.ActiveControl
            If Not txb Is Nothing Then
                ' Checks CanUndo and calls Undo on the focused text box, the same steps as
                ' stbUndo_Click.
                If txb.CanUndo Then
                    txb.Undo()
                End If
            End If

            Exit Sub
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim obj As Form
        obj = Me.ActiveMdiChild

        Try
            Dim txb As TextBox
            txb = Me.ActiveControl
            If Not txb Is Nothing Then
                ' Cut runs only when there is selected text.
                If txb.SelectedText <> "" Then
                    txb.Cut()
                End If
            End If

            Exit Sub
        Catch
        End Try

    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim obj As Form
        obj = Me.ActiveMdiChild

        Try
            Dim txb As TextBox
            txb = Me.ActiveControl

            If Not txb Is Nothing Then
                If txb.SelectionLength > 0 Then
                    ' Puts only the selected text on the clipboard; nothing is copied when there
                    ' is no selection.
                    Clipboard.SetDataObject(txb.SelectedText)
                End If
            End If

            Exit Sub
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        Try
            Dim tb As TextBox = Me.ActiveControl

            Dim iData As IDataObject = Clipboard.GetDataObject()

            ' When the clipboard holds text and some is selected, answering No moves the caret
            ' past the selection, so Paste inserts after it instead of replacing it.
            If (iData.GetDataPresent(DataFormats.Text)) Then
                If tb.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        tb.SelectionStart = tb.SelectionStart + tb.SelectionLength
                        tb.SelectionLength = 0
                    End If
                End If

                tb.Paste()
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmAdmissionYear_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Applies the application icon and the shared Theme colour when the form loads.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub
End Class
