' Lets the user add several houses in one pass and also supplies the record-management overrides
' (permissions, listing, name lookup, delete, edit and print) for house records. Changing
' NumericUpDown1 adds or removes label/TextBox pairs so that there is one name box per house.
' Saving first validates that every box has text. It then inserts each name into the HOUSE table
' inside a single transaction and records the new IDs in the shared General.ActiveID array, which
' AddRecord sizes before the dialog opens and returns once it closes. Option Compare Text makes
' the string comparisons in this file case-insensitive.
Option Compare Text

Public Class frmHouses
    Private StartingOver As Boolean
    Private OrigLoginID As String
    Private EditActiveID As Integer

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim mytextBox As New TextBox
        Dim myLabel As New Label

        Dim i As Integer
        Dim intTextBoxCount As Integer

        ' Counts every TextBox on the form, not just the ones this handler created, so this count
        ' is what the requested number is compared against.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                intTextBoxCount += 1
            End If
        Next i

        ' An equal count falls into the Else branch, where the loop runs from Count-1 to Count
        ' with Step -2, so it makes no passes and nothing is removed.
        If intTextBoxCount < NumericUpDown1.Value Then
            mytextBox.Left = 100
            mytextBox.Width = 180
            mytextBox.Text = ""

            ' Boxes and labels are added as pairs, box first and label second, so the growth
            ' starts at the current count and each pass adds one pair.
            For i = intTextBoxCount To Convert.ToInt32(NumericUpDown1.Value) - 1
                mytextBox = New TextBox
                myLabel = New Label
                If i = 0 Then
                    mytextBox.Top = 100
                    mytextBox.TabIndex = 0
                Else
                    ' The last control added is the previous label, so Count-2 is the previous
                    ' TextBox. For example, growing from 0 to 3 places the boxes at tops 100, 125
                    ' and 150, with each label 3 pixels lower.
                    mytextBox.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                End If
                myLabel.Left = 20
                myLabel.Width = 80
                myLabel.Text = "House " & i + 1
                myLabel.Top = mytextBox.Top + 3
                mytextBox.Left = 100
                mytextBox.Width = 180
                mytextBox.Text = ""
                Me.Controls.Add(mytextBox)
                Me.Controls.Add(myLabel)

                mytextBox.TabIndex = NumericUpDown1.Value
            Next
        Else
            ' The loop bounds are evaluated once, before the first pass. Going from 3 boxes to 1
            ' gives a range from Count-1 down to Count-4 in steps of 2, which is two passes. Each
            ' pass removes the last control, a label, and then the one before it, its TextBox.
            ' This relies on the newest pairs sitting at the end of the Controls collection.
            For i = (Me.Controls.Count - 1) To (Me.Controls.Count - (2 * (intTextBoxCount - CInt(NumericUpDown1.Value)))) Step -2
                Me.Controls.Remove(Me.Controls.Item(i))
                Me.Controls.Remove(Me.Controls.Item(i - 1))
            Next
        End If
        stbSave.Enabled = True
    End Sub

    Public Overrides Function AddRecord() As Object
        ' Sizes the shared ID array to Value+1 elements. Element 0 set to -1 means no house has
        ' been saved yet.
        ReDim General.ActiveID(CInt(NumericUpDown1.Value))
        General.ActiveID(0) = -1

        ShowDialog()

        ' Both branches return the same array, so the caller gets any IDs that SaveFormData wrote
        ' even when the dialog closes without an OK result. The caller can check element 0 for -1.
        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            Return General.ActiveID
        Else
            Return General.ActiveID
        End If

    End Function

    ''' <summary>
    ''' Adding, editing and deleting houses all depend on the ManageUsers flag. Viewing connectivity
    ''' depends on a separate flag.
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


    Public Overrides Function DeleteRecord(recordID As Integer) As Boolean
        On Error GoTo DiaErr1
        Dim SQL As String

        ' Any answer other than Yes returns False before the transaction starts, so nothing needs
        ' to be rolled back.
        If MsgBox("Do you really wish to delete the selected house record?", vbQuestion + vbYesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If

        General.TransactionBegin()

        SQL = "DELETE FROM HOUSE WHERE ID = " & recordID
        General.ExecuteSQL(SQL)

        General.TransactionCommit()

        DeleteRecord = True

        Exit Function
' Reaching this point after TransactionBegin means the delete is undone. The caller is told that
' nothing was removed.
DiaErr1:
        General.GeneralError("House.DeleteRecord", Err.GetException())


        General.TransactionRollback()
        DeleteRecord = False

    End Function

    Public Overrides Function EditRecord(recordID As Integer) As Integer
        ' The ID is kept in a private field while the edit dialog is open modally, and that stored
        ' value is what gets returned.
        Me.EditActiveID = recordID
        frmEditHouse.ShowDialog()
        Return EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer
        ' The viewer is shown non-modally. Because the function has no Return, it yields the
        ' Integer default of 0.
        ReportBuiltinViewer.Tag = "House"
        ReportBuiltinViewer.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        On Error GoTo DiaErr1

        Dim SQL As String

        Dim rs As SqlClient.SqlDataReader
        Dim strName As String
        Dim itemData As ListItemData

        destList.Items.Clear()
        ' The list is never capped, so the overflow flag is always cleared.
        exceededMatches = False

        ' Rows with ID 9 and ID 11 are left out. The rest are sorted by name, and each is stored
        ' as a ListItemData pairing the name with its ID.
        SQL = "SELECT ID, HOUSENAME FROM HOUSE WHERE ID <> 11 AND ID <> 9 ORDER BY HOUSENAME"
        rs = General.CreateReader(SQL)
        While rs.Read
            strName = rs("housename")
            itemData = New ListItemData(strName, rs("ID"))
            destList.Items.Add(itemData)
        End While

        rs.Close()
        rs = Nothing

        Exit Sub

DiaErr1:
        General.GeneralError("House.FillListWithRecords", Err.GetException())

        ' Once the error is reported, any further failure while closing the reader is ignored so
        ' that cleanup can finish.
        On Error Resume Next

        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing

    End Sub

    Public Overrides Function FormatRecordName(recordID As Integer) As String
        On Error GoTo DiaErr1

        Dim SQL As String

        Dim rs As SqlClient.SqlDataReader
        Dim strName As String = ""

        SQL = "SELECT ID,HOUSENAME FROM HOUSE WHERE ID = " & recordID

        rs = General.CreateReader(SQL)

        ' When no row matches, an empty string is returned. The string "Error" is returned only
        ' when an exception occurs.
        If rs.Read Then
            strName = rs("housename")
        End If

        rs.Close()
        rs = Nothing

        Return strName
        Exit Function

DiaErr1:
        General.GeneralError("House.FormatRecordName", Err.GetException())

        On Error Resume Next

        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing

        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Houses that the school is currently has."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Houses"
    End Function

    Private Function SaveFormData() As Boolean
        Dim SQL As String
        Dim intID As Integer = -1
        ' The upper bound is Value-1, never less than 0, so the array holds Value elements. For
        ' example, 3 houses gives indices 0 to 2.
        ReDim General.ActiveID(Math.Max(0, CInt(NumericUpDown1.Value - 1)))
        General.ActiveID(0) = -1
        On Error GoTo DiaErr1

        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()

        ' Element 0 was set to -1 just above, so the insert block runs on every call.
        If General.ActiveID(0) = -1 Then
            Dim lngIndex As Integer = 0
            For i = 0 To Me.Controls.Count - 1
                If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                    ' Blank boxes are skipped and do not use up a slot in ActiveID, so the IDs are
                    ' packed from index 0 in control order.
                    If Trim(Me.Controls.Item(i).Text) <> "" Then
                        SQL = "INSERT INTO HOUSE (housename) VALUES (" & General.DBText(Trim(Me.Controls.Item(i).Text)) & ")"
                        General.ExecuteSQLReturn(SQL)
                        ' Looks up the new row's ID by name inside the same transaction, taking
                        ' the highest ID that carries that name.
                        SQL = "SELECT MAX(ID) from HOUSE where housename=" & General.DBText(Trim(Me.Controls.Item(i).Text))
                        intID = General.ExecuteSQLReturn(SQL)
                        General.ActiveID(lngIndex) = intID
                        lngIndex += 1
                    End If
                End If
            Next
        End If

        General.TransactionCommit()
        Me.Cursor = Cursors.Default


        SaveFormData = True
        Exit Function
' Restores the cursor before the error dialog appears, then rolls back all inserts made in this
' call, so a partial save leaves no rows behind.
DiaErr1:
        Me.Cursor = Cursors.Default
        General.GeneralError("Houses.SaveFormData", Err.GetException())
        General.TransactionRollback()
        SaveFormData = False
    End Function

    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.ValidateFormData() Then Exit Sub
        If Not Me.SaveFormData() Then Exit Sub
        ' Setting DialogResult on a form shown with ShowDialog closes it, and AddRecord then sees
        ' OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Function ValidateFormData() As Boolean
        On Error GoTo DiaErr1

        Dim intTextBoxCount As Integer
        intTextBoxCount = NumericUpDown1.Value

        For i = 0 To Me.Controls.Count - 1

            If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                ' Stops at the first blank box in Controls order. It moves focus there and
                ' highlights the box yellow; the highlight is never cleared in this file.
                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply the name for House", vbExclamation + vbOKOnly, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If
            End If

        Next

        Return True
        Exit Function

DiaErr1:
        General.GeneralError("Houses.ValidateFormData", Err.GetException())
        Return False

    End Function

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs)

        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add House", vbCritical + vbQuestion + vbYesNo, "ElneTec") Then
            Me.Close()
        End If

    End Sub

    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If Not Me.ValidateFormData() Then Exit Sub
        If Not Me.SaveFormData() Then Exit Sub
        ' Close on a modal form leaves DialogResult as Cancel, but AddRecord returns the saved IDs
        ' anyway.
        MsgBox("House(s) added sucessfully", vbInformation + vbOKOnly, "ElneTec")
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim aTextBox As TextBox
        Try
            ' When the active control is not a TextBox, this cast throws, and the empty Catch
            ' turns the click into a no-op.
            aTextBox = Me.ActiveControl
            If Not (aTextBox Is Nothing) Then
                If aTextBox.CanUndo Then aTextBox.Undo()
            End If
        Catch
        End Try
    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim aTextBox As TextBox
        Try
            aTextBox = Me.ActiveControl
            If Not (aTextBox Is Nothing) Then
                If aTextBox.CanUndo Then aTextBox.Undo()
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim aTextBox As TextBox
        Try
            aTextBox = Me.ActiveControl
            If Not (aTextBox Is Nothing) Then
                ' Cut is attempted only when text is selected, so an empty selection leaves the
                ' clipboard unchanged.
                If aTextBox.SelectedText <> "" Then aTextBox.Cut()
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim aTextBox As TextBox
        Try
            aTextBox = Me.ActiveControl
            If Not (aTextBox Is Nothing) Then
                ' Only the selected text is placed on the clipboard. A failed cast shows the
                ' message in the Catch block instead.
                If aTextBox.SelectionLength > 0 Then Clipboard.SetDataObject(aTextBox.SelectedText)
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        Try
            Dim aTextBox As TextBox
            aTextBox = Me.ActiveControl
            ' Pastes only when the clipboard holds text. If no control is active, the reference is
            ' Nothing and the resulting exception shows the message.
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                If aTextBox.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", _
                            MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ' When the user says No, the caret moves to the end of the selection and
                        ' the selection collapses, so the paste is inserted after the selection
                        ' rather than replacing it.
                        aTextBox.SelectionStart = aTextBox.SelectionStart + aTextBox.SelectionLength
                        aTextBox.SelectionLength = 0
                    End If
                End If
                aTextBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmHouses_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Applies the application icon and the shared theme colour each time the form loads.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
    End Sub
End Class
