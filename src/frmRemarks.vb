Option Compare Text

Public Class frmRemarks
    Inherits BaseCodeForm

    Dim StartingOver As Boolean 'flag to indicate that command button cmdStartOver was clicked
    Dim OrigLoginID As String 'orignal user logged in (this form is accessed by both operator and administrator)
    Dim EditActiveID As Integer ' Hold Active ID value in Edit Mode

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim NewWidget As New TextBox
        Dim NewLabel As New Label
        Dim n As Integer
        Dim count As Integer

        ' Only direct children of the form are counted, so the NumericUpDown inside GroupBox1 is
        ' never included.
        For n = 0 To Controls.Count - 1
            If Controls(n).GetType Is GetType(TextBox) Then
                count += 1
            End If
        Next

        If count < NumericUpDown1.Value Then

            NewWidget.Left = 100
            NewWidget.Width = 180
            NewWidget.Text = ""
            ' Value is a Decimal, so it is converted before being used as a loop bound. New boxes
            ' continue from the existing count, and existing text is kept.
            For n = count To Convert.ToInt32(NumericUpDown1.Value) - 1
                NewWidget = New TextBox
                NewLabel = New Label
                ' The first remark always starts at a fixed top of 100.
                If n = 0 Then
                    NewWidget.Top = 100
                    NewWidget.TabIndex = 0
                Else
                    ' Because every TextBox is added just before its Label, Controls(Count - 2) is
                    ' the last TextBox added, and each new box goes 25 pixels below it.
                    NewWidget.Top = Controls(Controls.Count - 2).Top + 25
                End If
                NewLabel.Left = 20
                NewLabel.Width = 80
                NewLabel.Text = "Remark " & (n + 1)
                NewLabel.Top = NewWidget.Top + 3

                NewWidget.Left = 100
                NewWidget.Width = 180
                NewWidget.Text = ""
                Me.Controls.Add(NewWidget)
                Me.Controls.Add(NewLabel)
                NewWidget.TabIndex = Convert.ToInt32(NumericUpDown1.Value)
            Next

        Else

            ' Each remark was added as a TextBox followed by its Label, so stepping down by two
            ' from the end removes one Label and its TextBox per pass. VB reads the loop bounds
            ' once, so shrinking Controls does not shift them. For example, 3 boxes cut to 1 gives
            ' n = Count-1 and Count-3, which removes two pairs.
            For n = Controls.Count - 1 To Controls.Count - 2 * (count - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Controls(n))
                Me.Controls.Remove(Controls(n - 1))
            Next
        End If

        ' Save becomes available after any change in the number of remarks.
        stbSave.Enabled = True
    End Sub
    Public Overrides Function AddRecord() As Object

        'Insert records into tblRemarkValues table then return the autoincrement ID values
        'The first ID is -1 if no record was added.

        ReDim General.ActiveID(NumericUpDown1.Value)
        General.ActiveID(0) = -1

        ShowDialog()

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Both dialog results return the same array, so callers must check slot 0 for -1.
            Return (General.ActiveID)
        Else
            Return (General.ActiveID)
        End If

    End Function

    Public Overrides Function CanUserAdd() As Boolean

        'Return true if currently logged in user can add new remarks to the table
        Return (General.SecurityProfile(LibrarySecurity.ManageUsers))

    End Function

    Public Overrides Function CanUserEdit() As Boolean

        'Return true if currently logged in user can edit an existing remark in the tblRemarkValues table
        Return (General.SecurityProfile(LibrarySecurity.ManageUsers))

    End Function

    Public Overrides Function CanUserDelete() As Boolean

        'Return true if currently logged in user can delete an existing remark from the tblRemarkValues table
        Return (General.SecurityProfile(LibrarySecurity.ManageUsers))

    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean

        'Return true if currently logged in user can view which parent tables refer to this even
        'if they do not have permission to modify the parent tables
        Return (General.SecurityProfile(LibrarySecurity.ManageUserConnectivity))

    End Function

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean

        'Delete record with the ID value stored in recordID.
        'Returning FALSE will cause the form to stop closing
        On Error GoTo LocalErr

        'Confirm
        If MsgBox("Do you really wish to delete the selected remark values?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            Return False
        End If

        ' The confirmation comes before the transaction starts, so declining opens no transaction.
        Call General.TransactionBegin()

        'Delete the selected remark value
        Dim Sql As String = "DELETE FROM tblRemarkValues WHERE ID = " & recordID
        Call General.ExecuteSQL(Sql)

        Call General.TransactionCommit()
        Return True

LocalErr:
        Call General.GeneralError("frmRemark.DeleteRecord", Err.GetException)
        ' The rollback runs after the error is reported, and False keeps the form from closing.
        Call General.TransactionRollback()
        Return False

    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        'Edit record with the ID value stored in recordID. 
        'Return -1 if record was not edited. This will cause the form to be closed.
        'Return the new value of id if the record is successfully modified. If the ID value has changed
        'the form will update the form's Tag property to reflect the new ID of the record.

        EditActiveID = recordID
        frmModifyAdmissionYr.ShowDialog()
        Return EditActiveID

    End Function

    Public Overrides Function PrintRecord() As Integer

        'Show the print setup form for the setup data.

        frmPrintSetupData.Tag = "Remark Values"
        frmPrintSetupData.Show()

    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)

        'This sub loads the destList listbox with the records from the tblRemarkValues table.


        On Error GoTo LocalErr

        Dim recID As Integer
        Dim Sql As String

        Dim rs As SqlClient.SqlDataReader

        Dim recName As String

        destList.Items.Clear()
        ' This is always reported as False because every row is loaded.
        exceededMatches = False

        ' Rows are listed by remark text in descending order.
        Sql = "SELECT ID,Remark_Data FROM tblRemarkValues ORDER BY Remark_Data DESC" 'get all the Remark names

        rs = General.CreateReader(Sql)

        'Run the query and add each match
        Do While rs.Read()

            recName = rs("Remark_Data")
            recID = rs("ID")
            destList.Items.Add(New ListItemData(recName, recID))

        Loop

        'Clean up
        rs.Close()
        rs = Nothing

        Exit Sub

LocalErr:
        Call General.GeneralError("frmRemark.FillListWithRecords", Err.GetException)
        On Error Resume Next
        If rs IsNot Nothing Then
            rs.Close()
            rs = Nothing
        End If

    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String

        'Lookup and return the name of the record id used as this form's key

        On Error GoTo LocalErr

        Dim Sql As String
        Dim rs As SqlClient.SqlDataReader
        Dim recName As String


        'Default the record name to empty
        recName = ""

        'Extract the record name from the database

        Sql = "SELECT ID,Remark_Data FROM tblRemarkValues WHERE ID = " & recordID
        rs = General.CreateReader(Sql)
        ' With no matching row, the empty default is returned. A failed lookup returns "Error"
        ' instead.
        If rs.Read Then
            recName = rs("Remark_Data")
        End If

        'Clean up
        rs.Close()
        rs = Nothing

        Return recName

LocalErr:
        Call General.GeneralError("frmRemark.FormatRecordName", Err.GetException)
        On Error Resume Next
        If rs IsNot Nothing Then
            rs.Close()
            rs = Nothing
        End If
        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String

        'Return a simple (user friendly singular name of the table/record)
        Return ("These are the Remarks available.")

    End Function

    Public Overrides Function GetEditTitle() As String

        'Return a basic name of the form (for display in the title bar, etc.)
        Return ("Remark")

    End Function
    Private Function SaveFormData() As Boolean

        'Save the entered remarks to the table
        Dim RecID As Integer
        Dim Sql As String

        RecID = -1 ' mean no value is inserted

        ' The upper bound is Value - 1, so this holds exactly one slot per requested remark.
        ReDim General.ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        General.ActiveID(0) = -1

        On Error GoTo LocalErr

        Me.Cursor = Cursors.WaitCursor

        Call General.TransactionBegin()

        If General.ActiveID(0) = -1 Then
            Dim count As Integer = 0

            ' Controls is walked in its current order, which is the order the boxes were created.
            For rpt = 0 To (Controls.Count - 1)
                If Controls(rpt).GetType Is GetType(TextBox) Then
                    If Trim(Controls(rpt).Text) <> "" Then

                        Sql = "INSERT INTO tblRemarkValues (Remark_Data) VALUES (" & General.DBText(Trim(Controls(rpt).Text)) & ")"

                        Call General.ExecuteSQLReturn(Sql)
                        ' The new ID is read back as the newest row matching the remark text just inserted.
                        Sql = "SELECT MAX(ID) from tblRemarkValues where Remark_Data=" & General.DBText(Trim(Controls(rpt).Text))

                        RecID = General.ExecuteSQLReturn(Sql)

                        ' count advances only for non-blank boxes, so the IDs are packed in
                        ' control order with no gaps.
                        General.ActiveID(count) = RecID

                        count += 1
                    End If
                End If
            Next
        End If
        Call General.TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True

LocalErr:
        Me.Cursor = Cursors.Default
        Call General.GeneralError("frmRemark.SaveFormData", Err.GetException)
        Call General.TransactionRollback()
        General.ActiveID(0) = -1
        Return False

    End Function
    Private Sub cmdCreate_Click(sender As Object, e As EventArgs)

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Function ValidateFormData() As Boolean


        'Validate the form's data. The procedure shows an error message to the user
        'when a remark is empty.

        On Error GoTo LocalErr

        Dim countRemarks As Integer

        countRemarks = NumericUpDown1.Value

        For rpt = 0 To (Controls.Count - 1)
            If Controls(rpt).GetType Is GetType(TextBox) Then
                ' Trim makes whitespace-only text count as empty. The check stops at the first
                ' empty box and marks it yellow.
                If Trim(Controls(rpt).Text) = "" Then
                    MsgBox("Please supply remark", vbExclamation, "ElneTec")
                    Controls(rpt).Focus()
                    Controls(rpt).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next

        Return True
LocalErr:
        Call General.GeneralError("frmRemark.ValidateFormData", Err.GetException)
        Return False
    End Function
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs)

        ' When the user answers No, the dialog stays open with its entries kept.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Remark value", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") Then
            Me.Close()
        End If
    End Sub
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If
        MsgBox("Remark(s) added sucessfully", vbInformation, "ElneTec")
        Me.Close()

    End Sub
    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim frmStud As Form = Me.ActiveMdiChild

        Try
            ' Assigning ActiveControl to a TextBox throws when focus is on another control, and
            ' the empty Catch ignores it.
            Dim T As TextBox = Me.ActiveControl
            If T IsNot Nothing Then
                If T.CanUndo Then T.Undo()
            End If
        Catch
        End Try
    End Sub
    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frmCol As Form
        frmCol = Me.ActiveMdiChild
        Try
            Dim T As TextBox = Me.ActiveControl
            If T IsNot Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If T.CanUndo Then T.Undo()
            End If
        Catch

        End Try
    End Sub
    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim frmCol As Form = Me.ActiveMdiChild

        'Cut the selected text in the control and paste it into the Clipboard.
        Try
            Dim T As TextBox = Me.ActiveControl
            If T IsNot Nothing Then
                If T.SelectedText <> "" Then T.Cut()
            End If

        Catch
        End Try
    End Sub
    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        'Copy the selected text to the Clipboard.
        Dim frmCol As Form = Me.ActiveMdiChild

        Try
            ' If the focused control is not a TextBox, the cast fails and the Catch shows the
            ' message.
            Dim T As TextBox = Me.ActiveControl
            If T IsNot Nothing Then
                If (T.SelectionLength > 0) Then
                    Clipboard.SetDataObject(T.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        'Paste the clipboard text into the active TextBox.
        Try

            ' Clipboard content that is not text is ignored, and the box is left unchanged.
            Dim T As TextBox = Me.ActiveControl
            Dim iData As IDataObject = Clipboard.GetDataObject()

            'Pastes the text into a TextBox.
            If iData.GetDataPresent(DataFormats.Text) Then
                If (T.SelectionLength > 0) Then

                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        'Insertion point moves to end of selection before pasting.
                        T.SelectionStart = T.SelectionStart + T.SelectionLength()
                        T.SelectionLength = 0
                    End If

                End If
                T.Paste()

            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmRemarks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
    End Sub
End Class
