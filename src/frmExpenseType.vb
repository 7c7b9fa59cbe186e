' Maintains the ExpenseType table through a BaseCodeForm subclass. The overridden list, name,
' delete and permission methods query or change rows by ID. Adding works from NumericUpDown1: one
' label and text box pair is built per requested expense, every box must be nonblank, and then
' each name is inserted inside one transaction while its new ID is collected into ActiveID, which
' AddRecord returns after the modal dialog closes. The toolbar's edit buttons act on whichever
' text box has focus. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text
Public Class frmExpenseType
    Inherits BaseCodeForm

    Dim StartingOver As Boolean
    Dim OrigLoginID As String
    ''' <summary>
    ''' Holds the ID being edited while frmEditExpense is shown; EditRecord returns whatever it
    ''' holds once that dialog closes.
    ''' </summary>
    Dim EditActiveID As Integer

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim tb As TextBox = New TextBox
        Dim lbl As Label = New Label

        Dim i As Integer, c As Integer

        ' c counts TextBox controls among the form's direct children, which is the number of
        ' expense rows currently shown.
        For i = 0 To Controls.Count - 1
            If Controls.Item(i).GetType Is GetType(TextBox) Then c += 1
        Next i

        If c < NumericUpDown1.Value Then

            tb.Left = 100
            tb.Width = 180
            tb.Text = ""

            ' Adds only the missing rows, so going from c=2 to 4 creates i=2 and i=3, labelled
            ' "Expense 3" and "Expense 4".
            For i = c To (CInt(NumericUpDown1.Value) - 1)
                tb = New TextBox
                lbl = New Label
                If i = 0 Then
                    tb.Top = 100
                    tb.TabIndex = 0
                Else
                    ' Each pass adds the text box and then the label, so Count-2 is the previous
                    ' row's text box and the new one sits 25 pixels below it.
                    tb.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                lbl.Left = 20
                lbl.Width = 80
                lbl.Text = "Expense " & i + 1
                ' The 3 pixel offset lines the label text up with the box.
                lbl.Top = tb.Top + 3

                tb.Left = 100
                tb.Width = 180
                tb.Text = ""

                Me.Controls.Add(tb)
                Me.Controls.Add(lbl)

                ' Every box added in this pass gets the spinner's value as its TabIndex.
                tb.TabIndex = NumericUpDown1.Value
            Next i
        Else
            ' Relies on the pairs being the last controls, with the label at i and its text box at
            ' i-1. The loop bounds are fixed when the loop starts, so with 10 controls, c=3 and
            ' value 1, i runs 9 then 7 and disposes indexes 9 to 6. Disposing removes each control
            ' from Controls, which is why the highest indexes go first.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (c - CInt(NumericUpDown1.Value)) Step -2
                Me.Controls.Item(i).Dispose()
                Me.Controls.Item(i - 1).Dispose()
            Next i
        End If
        stbSave.Enabled = True
    End Sub


    ''' <summary>
    ''' ActiveID(0) stays -1 unless a save replaces the array, so a caller can tell that nothing was
    ''' saved. The array is returned whatever DialogResult is.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1
        MyBase.ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If
    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting expense types all depend on the ManageUsers permission.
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
    ''' Asks first, then deletes the single row inside a transaction. Any error rolls back and
    ''' returns False.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim SQL As String

        On Error GoTo Error_Handler

        ' Answering No returns False without touching the database.
        If MsgBox("Do you really wish to delete the selected expense record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()

        SQL = "DELETE FROM ExpenseType WHERE ID = " & recordID
        ExecuteSQL(SQL)

        TransactionCommit()
        DeleteRecord = True

        Exit Function

Error_Handler:
        GeneralError("Expense.DeleteRecord", Err.GetException())
        TransactionRollback()
        DeleteRecord = False

    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditExpense.ShowDialog()
        EditRecord = EditActiveID
    End Function

    ''' <summary>
    ''' The report kind is passed through the Tag of the non-modal setup form. No value is assigned,
    ''' so the Integer default 0 is returned.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Expense Type"
        frmPrintSetupData.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader
        Dim sName As String

        On Error GoTo Error_Handler

        destList.Items.Clear()
        ' No row limit is applied, so the list is never reported as truncated.
        exceededMatches = False

        SQL = "SELECT ID, CategoryName FROM ExpenseType ORDER BY CategoryName"

        rs = CreateReader(SQL)

        While rs.Read
            sName = rs("CategoryName")
            destList.Items.Add(New ListItemData(sName, rs("ID")))
        End While


        rs.Close()
        rs = Nothing

        Exit Sub

Error_Handler:
        GeneralError("ExpenseType.FillListWithRecords", Err.GetException())

        ' Resume Next stops a failure while closing the reader from re-entering this handler.
        On Error Resume Next

        If Not rs Is Nothing Then
            rs.Close()
            rs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns "" when no row has the ID and "Error" when the query fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String

        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader
        Dim retval As String

        On Error GoTo Error_Handler

        retval = ""

        SQL = "SELECT ID,CategoryName FROM ExpenseType WHERE ID = " & recordID

        rs = CreateReader(SQL)

        If rs.Read Then
            retval = rs("CategoryName")
        End If

        rs.Close()
        rs = Nothing

        FormatRecordName = retval

        Exit Function

Error_Handler:
        GeneralError("ExpenseType.FormatRecordName", Err.GetException())

        On Error Resume Next

        If Not rs Is Nothing Then
            rs.Close()
            rs = Nothing
        End If

        FormatRecordName = "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Expense type that the school currently has."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Expense Type"
    End Function

    Private Function SaveFormData() As Boolean

        Dim SQL As String
        Dim parentID As Integer
        parentID = -1

        ' One slot per row, e.g. spinner 3 gives indexes 0 to 2. Math.Max keeps the upper bound at
        ' 0 or more when the spinner is 0.
        ReDim ActiveID(Math.Max(0, NumericUpDown1.Value - 1))

        ' The -1 marker makes the insert branch below run on every save.
        ActiveID(0) = -1
        On Error GoTo Error_Handler
        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()

        SaveFormData = True
        If ActiveID(0) = -1 Then
            Dim c As Integer = 0
            ' Text boxes are visited in Controls order and blank ones are skipped, so c only
            ' advances for rows that were inserted.
            For i As Integer = 0 To Controls.Count - 1

                If Controls.Item(i).GetType Is GetType(TextBox) Then
                    If Trim(Controls.Item(i).Text) <> "" Then
                        SQL = "INSERT INTO ExpenseType (CategoryName) VALUES (" & DBText(Trim(Controls.Item(i).Text)) & ")"

                        ExecuteSQLReturn(SQL)

                        ' The ID is read back as the largest one with this name, so when names
                        ' repeat the newest row's ID is used.
                        SQL = "SELECT MAX(ID) from ExpenseType where CategoryName=" & DBText(Trim(Controls.Item(i).Text))
                        parentID = ExecuteSQLReturn(SQL)
                        ActiveID(c) = parentID
                        c += 1
                    End If

                End If
            Next
        End If
        TransactionCommit()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Exit Function

Error_Handler:

        Me.Cursor = System.Windows.Forms.Cursors.Default
        GeneralError("frmExpenseType.SaveFormData", Err.GetException())
        TransactionRollback()
        SaveFormData = False
    End Function

    ''' <summary>
    ''' Setting DialogResult to OK closes the modal dialog after a successful save.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stops at the first blank text box, then focuses it and colours it yellow.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        On Error GoTo Error_Handler
        Dim x As Integer
        x = NumericUpDown1.Value

        For i As Integer = 0 To Controls.Count - 1
            If Controls.Item(i).GetType Is GetType(TextBox) Then
                If Trim(Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply ExpenseType", MsgBoxStyle.Exclamation, "ElneTec")
                    Controls.Item(i).Focus()
                    Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next
        Return True

Error_Handler:
        GeneralError("ExpenseType.ValidateFormData", Err.GetException())
        Return False
    End Function

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Asks for confirmation before closing without saving.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Expense Type", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "ElneTec") Then
            Me.Close()
        End If
    End Sub

    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub

        ' Closing a modal form sets DialogResult to Cancel, but AddRecord still returns the IDs
        ' that SaveFormData stored.
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim activeFrm As Form

        activeFrm = Me.ActiveMdiChild

        Try
            Dim TextBoxClicked As TextBox

            ' CType throws when the focused control is not a TextBox, and the empty Catch then
            ' makes the button do nothing.
            TextBoxClicked = CType(ActiveControl, TextBox)

            If TextBoxClicked IsNot Nothing Then
                If TextBoxClicked.CanUndo Then
                    TextBoxClicked.Undo()
                End If
            End If

        Catch
        End Try
    End Sub


    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim activeFrm As Form

        activeFrm = Me.ActiveMdiChild

        Try
            Dim TextBoxClicked As TextBox
            TextBoxClicked = CType(ActiveControl, TextBox)

            If TextBoxClicked IsNot Nothing Then
                ' Calling Undo again on a TextBox reverses the previous undo, which is how this
                ' acts as redo.
                If TextBoxClicked.CanUndo Then
                    TextBoxClicked.Undo()
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim activeFrm As Form

        activeFrm = Me.ActiveMdiChild

        Try
            Dim TextBoxClicked As TextBox
            TextBoxClicked = CType(ActiveControl, TextBox)

            If TextBoxClicked IsNot Nothing Then
                ' Cuts only when text is selected.
                If TextBoxClicked.SelectedText <> "" Then
                    TextBoxClicked.Cut()
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim activeFrm As Form

        activeFrm = Me.ActiveMdiChild

        Try
            Dim TextBoxClicked As TextBox
            TextBoxClicked = CType(ActiveControl, TextBox)

            If TextBoxClicked IsNot Nothing Then
                If TextBoxClicked.SelectionLength > 0 Then
                    ' Only the selected text goes on the clipboard. A focused control that is not
                    ' a text box raises the message below.
                    Clipboard.SetDataObject(TextBoxClicked.SelectedText)
                End If
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            ' The implicit conversion throws when the focused control is not a TextBox, and that
            ' leads to the message in Catch.
            Dim tb As TextBox = ActiveControl

            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                If tb.SelectionLength > 0 Then
                    ' Answering No moves the caret to the end of the selection and clears it, so
                    ' the paste is inserted after the selection instead of replacing it.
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

    Private Sub frmExpenseType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The icon and background come from shared resources and the application's Theme colour.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

End Class
