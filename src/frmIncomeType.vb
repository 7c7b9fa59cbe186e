' Lets the user add several income type names at once and implements the record operations of the
' BaseCodeForm base class for tblIncomeType. The NumericUpDown control sets how many label and
' TextBox rows the form builds at run time. Saving runs ValidateFormData and then SaveFormData,
' which inserts each non-blank TextBox in a single transaction and stores the new IDs in ActiveID.
' The base-class overrides gate actions on SecurityProfile and read, delete or name rows with SQL.
' The toolbar buttons work on whichever TextBox has focus. Option Compare Text makes string
' comparisons in this file case-insensitive.
Option Compare Text

Public Class frmIncomeType
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String
    Private EditActiveID As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Counts every TextBox on the form and compares that count with the spinner value. It then
    ''' appends or removes label and TextBox pairs until the two match. For example, going from 0 to
    ''' 3 adds boxes at Top 100, 125 and 150, with each label 3 pixels lower.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim tbx As New TextBox
        Dim lbl As New Label
        Dim i, Cnt As Integer

        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).[GetType]() Is GetType(TextBox) Then
                Cnt = Cnt + 1
            End If
        Next

        If Cnt < NumericUpDown1.Value Then
            tbx.Left = 100
            tbx.Width = 180
            tbx.Text = ""
            For i = Cnt To Convert.ToInt32(NumericUpDown1.Value) - 1
                tbx = New TextBox
                lbl = New Label
                If i = 0 Then
                    tbx.Top = 100
                    tbx.TabIndex = 0
                Else
                    ' After each pass adds a TextBox and then a Label, Count - 2 is the last
                    ' TextBox, so the new row goes 25 pixels below it.
                    tbx.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If
                lbl.Left = 20
                lbl.Width = 80
                lbl.Text = "Income " & CStr(i + 1)
                lbl.Top = tbx.Top + 3

                tbx.Left = 100
                tbx.Width = 180
                tbx.Text = ""

                Me.Controls.Add(tbx)
                Me.Controls.Add(lbl)
                ' Every row added in this pass gets the same TabIndex, equal to the requested
                ' count.
                tbx.TabIndex = Convert.ToInt32(NumericUpDown1.Value)

            Next i
        Else
            'delete tb
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (Cnt - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls(i))
                Me.Controls.Remove(Me.Controls(i - 1))
            Next
        End If
        ' Any change to the row count enables the save button.
        stbSave.Enabled = True
    End Sub
    Public Overrides Function AddRecord() As Object
        ' Slot 0 set to -1 means nothing was saved. Both dialog outcomes return the array, so
        ' callers must test that slot.
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1
        ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If
    End Function

    ''' <summary>
    ''' Add, edit and delete all need the ManageUsers right. Only the connectivity view uses
    ''' ManageUserConnectivity.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    Public Overrides Function DeleteRecord(recordID As Integer) As Boolean

        On Error GoTo DoError

        Dim SQL As String

        ' Any answer other than Yes leaves through Exit Function, so the result is the default
        ' False.
        If MsgBox("Do you really wish to delete the selected income record?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            Exit Function
        End If

        TransactionBegin()

        SQL = "DELETE FROM tblIncomeType " & "WHERE ID = " & recordID

        ExecuteSQL(SQL)

        TransactionCommit()

        Return True


DoError:

        ' On any failure the error is logged and the transaction rolled back, so the row stays.
        GeneralError("Expense.DeleteRecord", Err.GetException)

        TransactionRollback()

        Return False
    End Function

    Public Overrides Function EditRecord(recordID As Integer) As Integer
        ' Nothing between here and the Return assigns the private field, so the incoming recordID
        ' comes back.
        EditActiveID = recordID
        frmEditIncomeType.ShowDialog()
        Return EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer
        ' The Tag tells the print setup form which data set to use. The form opens non-modally and
        ' the function returns the Integer default of 0.
        frmPrintSetupData.Tag = "Income Type"
        frmPrintSetupData.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        On Error GoTo DoError

        Dim SQL As String
        Dim rsData As SqlClient.SqlDataReader
        Dim recName As String

        destList.Items.Clear()
        ' The query has no row limit and this flag is never set to True, so every income type
        ' loads, sorted by name.
        exceededMatches = False

        SQL = "SELECT ID, CategoryName FROM tblIncomeType " & "ORDER BY CategoryName"

        rsData = CreateReader(SQL)

        Do While rsData.Read
            recName = rsData.Item("CategoryName")

            ' Each list item carries both the display name and the row ID, so callers can map a
            ' selection back to the table.
            destList.Items.Add(New ListItemData(recName, rsData.Item("ID")))
        Loop

        rsData.Close()
        rsData = Nothing

        Exit Sub

DoError:

        GeneralError("IncomeType.FillListWithRecords", Err.GetException)

        ' Resume Next stops a failure while closing the reader from re-entering the handler.
        On Error Resume Next

        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
    End Sub

    Public Overrides Function FormatRecordName(recordID As Integer) As String

        On Error GoTo DoError

        Dim retval As String = ""
        Dim ReportSQL As String
        Dim rsData As SqlClient.SqlDataReader

        ReportSQL = "SELECT ID,CategoryName FROM tblIncomeType " & "WHERE ID = " & recordID

        rsData = CreateReader(ReportSQL)

        ' A missing ID returns an empty string, while a database error returns the literal
        ' "Error".
        If rsData.Read Then
            retval = rsData.Item("CategoryName")
        End If

        rsData.Close()
        rsData = Nothing
        Return retval

DoError:

        GeneralError("IncomeType.FormatRecordName", Err.GetException)

        On Error Resume Next

        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If

        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Income type that the school has created."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Income Type"
    End Function

    Private Function SaveFormData() As Boolean
        Dim SQL As String
        Dim NewID As Integer = -1
        ' Resizes ActiveID to the spinner value with a minimum of one slot. For example, a value
        ' of 3 gives slots 0 to 2.
        ReDim ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        ActiveID(0) = -1
        On Error GoTo DoError

        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()

        ' Slot 0 was just set to -1, so the insert branch runs.
        If ActiveID(0) = -1 Then
            Dim cnt As Integer = 0
            For i = 0 To Me.Controls.Count - 1
                If Me.Controls(i).[GetType]() Is GetType(TextBox) Then
                    ' Blank boxes are skipped. cnt only advances on an insert, so IDs fill the
                    ' leading slots in control order.
                    If Not Trim(Controls(i).Text) = "" Then
                        SQL = "INSERT INTO tblIncomeType (CategoryName)" &
                    " VALUES (" &
                          DBText(Trim(Controls(i).Text)) & ")"


                        ExecuteSQLReturn(SQL)

                        ' The new ID is read back by CategoryName, taking the highest ID so the
                        ' row just inserted is returned even when the name already exists.
                        SQL = "SELECT MAX(ID) from tblIncomeType where CategoryName=" & DBText(Trim(Controls(i).Text))

                        NewID = ExecuteSQLReturn(SQL)
                        ActiveID(cnt) = NewID
                        cnt += 1
                    End If
                End If
            Next

        End If

        ' The commit comes after every insert, so one failure rolls back all rows from this save.
        ' The cursor is reset on both paths.
        TransactionCommit()
        Me.Cursor = Cursors.Default

        Return True

DoError:

        Me.Cursor = Cursors.Default

        GeneralError("frmIncomeType.SaveFormData", Err.GetException)
        TransactionRollback()

        Return False
    End Function

    Private Sub cmdCreate_Click(sender As Object, e As EventArgs)

        ' Validation must pass before saving. Setting DialogResult to OK then closes the modal
        ' form.
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Function ValidateFormData() As Boolean
        On Error GoTo DoError

        Dim i, Cnt As Integer
        Cnt = Convert.ToInt32(NumericUpDown1.Value)
        ' Checks every TextBox regardless of Cnt. The first blank one gets focus, turns yellow and
        ' stops the save.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).[GetType]() Is GetType(TextBox) Then
                If Trim(Controls(i).Text) = "" Then
                    MsgBox("Please supply tblIncomeType", MsgBoxStyle.Exclamation, "ElneTec")
                    Controls(i).Focus()
                    Controls(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next

        Return True

DoError:

        GeneralError("ValidateFormData", Err.GetException)

        Return False
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs)
        ' Closes only after the user confirms.
        If vbYes = MsgBox("Do you want to exit Add Income Type", vbQuestion Or vbYesNo Or vbCritical, "ElneTec") Then Me.Close()
    End Sub

    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        ' Same validate-then-save order as cmdCreate_Click, but a successful save closes the form
        ' with Close.
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click

        Dim frmA As Form = ActiveMdiChild
        Try
            ' If the active control is not a TextBox, the implicit cast throws and the empty Catch
            ' ignores the click.
            Dim txb As TextBox = Me.ActiveControl
            If Not txb Is Nothing Then
                If txb.CanUndo Then
                    txb.Undo()
                End If
            End If
        Catch
        End Try

    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frmA As Form = ActiveMdiChild
        Try
            Dim txb As TextBox = Me.ActiveControl
            If Not txb Is Nothing Then
                ' A TextBox keeps one undo step, and undoing again reverses the last Undo.
                If txb.CanUndo Then txb.Undo()
            End If

        Catch
        End Try

    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click

        Dim frmA As Form = ActiveMdiChild
        Try
            Dim txb As TextBox = Me.ActiveControl
            If Not txb Is Nothing Then
                ' Cut runs only when text is selected.
                If txb.SelectedText <> "" Then txb.Cut()
            End If
        Catch
        End Try

    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim frmA As Form = ActiveMdiChild
        Try
            Dim txb As TextBox = Me.ActiveControl
            If Not txb Is Nothing Then
                If txb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(txb.SelectedText)
                End If
            End If
        Catch
            ' Reached when the focused control cannot be treated as a TextBox.
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click

        'Paste from the Clipboard
        Try
            Dim txb As TextBox = Me.ActiveControl

            Dim data As IDataObject = Clipboard.GetDataObject()
            ' Nothing happens unless the clipboard holds text.
            If (data.GetDataPresent(DataFormats.Text)) Then


                If txb.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Answering No moves the caret to the end of the selection, so the paste
                        ' inserts instead of replacing. For example, start 2 and length 3 puts the
                        ' caret at 5.
                        txb.SelectionStart = txb.SelectionStart + txb.SelectionLength
                        txb.SelectionLength = 0
                    End If
                End If


                txb.Paste()


            End If
        Catch

            ' Catches a failed cast or a missing TextBox.
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    Private Sub frmIncomeType_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Applies the application icon and the shared Theme colour when the form loads.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

End Class
