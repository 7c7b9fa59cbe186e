' Lets the user enter several residential area names at once and stores each one as a new row in
' tblResidentialArea. NumericUpDown1 sets how many label and TextBox rows exist, and those rows
' are generated at run time. Saving first checks that every TextBox is filled, then inserts the
' names in one transaction and writes the new IDs into General.ActiveID, which AddRecord returns
' to its caller. The overridden list hooks (list fill, name lookup, edit, delete, permission
' checks) act directly on the same table. The toolbar edit buttons work on whichever TextBox has
' focus.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient


Public Class frmResidentialArea
    ''' <summary>
    ''' Counts the TextBoxes on the form into J, then adds or removes rows until the count matches
    ''' the new value. This relies on each generated TextBox being followed at once by its label in
    ''' Controls, so every row fills the last two slots. For example, going from J=2 to a value of 4
    ''' adds "Location 3" and then "Location 4".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        Dim textlist As TextBox = New TextBox()
        Dim labellist As Label = New Label()
        Dim I, J As Integer
        ' J counts every TextBox on the form, so it equals the number of location rows only when
        ' the form holds no other TextBoxes.
        For I = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(I).GetType() Is GetType(System.Windows.Forms.TextBox) Then
                J += 1
            End If
        Next
        If J < Me.NumericUpDown1.Value Then
            textlist.Left = 100
            textlist.Width = 180
            textlist.Text = ""
            For I = J To Convert.ToInt32(Me.NumericUpDown1.Value) - 1
                textlist = New TextBox()
                labellist = New Label()
                ' The first row sits at Top 100. For later rows, Controls.Count - 2 is the
                ' previous row's TextBox, because the last item added was its label, so each new
                ' row goes 25 pixels lower.
                If I = 0 Then
                    textlist.Top = 100
                    textlist.TabIndex = 0
                Else
                    textlist.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                End If
                labellist.Left = 20
                labellist.Width = 80
                labellist.Text = "Location " & (I + 1)
                labellist.Top = textlist.Top + 3
                textlist.Left = 100
                textlist.Width = 180
                textlist.Text = ""
                Me.Controls.Add(textlist)
                Me.Controls.Add(labellist)
                ' Every box added in this pass gets the same TabIndex, equal to the new count.
                textlist.TabIndex = Convert.ToInt32(Me.NumericUpDown1.Value)
            Next I
        Else
            For I = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (J - Convert.ToInt32(Me.NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls.Item(I))
                Me.Controls.Remove(Me.Controls.Item(I - 1))
            Next I
        End If
        Me.stbSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Holds the ID passed to EditRecord, and EditRecord returns its value once the edit dialog
    ''' closes.
    ''' </summary>
    Private EditActiveID As Integer
    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' Sizes ActiveID to Value+1 elements and marks element 0 as -1 before showing the form
    ''' modally. Both branches return the array, so the result does not depend on the dialog
    ''' outcome. If nothing was saved, element 0 is still -1. SaveFormData re-dimensions the array,
    ''' so after a save the caller gets the IDs stored there.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim General.ActiveID(Convert.ToInt32(Me.NumericUpDown1.Value))
        General.ActiveID(0) = -1
        ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            AddRecord = General.ActiveID
        Else
            AddRecord = General.ActiveID
        End If

    End Function
    ''' <summary>
    ''' Add, edit and delete are all gated by the ManageUsers profile flag. Connectivity uses
    ''' ManageUserConnectivity instead.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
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
    Public Overrides Function DeleteRecord(recordID As Integer) As Boolean
        'Function returns True if the record was successfully deleted.

        On Error GoTo HandleErr
        Dim strSQL As String

        ' Answering No leaves before any transaction starts and returns the default False.
        If MsgBox("Do you really wish to delete the selected record?", vbYesNo + vbQuestion, "ElneTec") = vbNo Then Exit Function

        General.TransactionBegin()


        strSQL = "DELETE FROM tblResidentialArea " _
              & "WHERE ID = " & recordID
        General.ExecuteSQL(strSQL)

        General.TransactionCommit()

        DeleteRecord = True
        Exit Function

' The error is reported before the rollback, and the caller then sees False.
HandleErr:
        General.GeneralError("Residential Area.DeleteRecord", Err.GetException)

        General.TransactionRollback()

        DeleteRecord = False
    End Function
    Public Overrides Function EditRecord(recordID As Integer) As Integer
        Me.EditActiveID = recordID
        frmEditResidentialArea.ShowDialog()
        EditRecord = Me.EditActiveID

    End Function
    ''' <summary>
    ''' Shows the print setup form without waiting, with its Tag set to this data type. No value is
    ''' assigned, so the function returns 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Residential Area"
        frmPrintSetupData.Show()
    End Function
    ''' <summary>
    ''' Fills the list with every area sorted by name, each item pairing the name with its ID.
    ''' exceededMatches is only ever set to False here, because no limit is applied.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim strText As String

        On Error GoTo HandleErr

        destList.Items.Clear()
        exceededMatches = False

        strSQL = "SELECT ID, AreaName FROM tblResidentialArea ORDER BY AreaName"
        objReader = General.CreateReader(strSQL)

        Do While objReader.Read
            strText = objReader("AreaName")
            destList.Items.Add(New ListItemData(strText, objReader("ID")))
        Loop

        objReader.Close()
        objReader = Nothing


        Exit Sub

HandleErr:
        General.GeneralError("Residentials Area.FillListWithRecords", Err.GetException)

        ' Resume Next keeps a failure while closing the reader from raising again inside the
        ' handler.
        On Error Resume Next
        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns the AreaName for the ID, an empty string when no row matches, or "Error" when the
    ''' query fails. The Return before HandleErr keeps the success path out of the handler.
    ''' </summary>
    Public Overrides Function FormatRecordName(recordID As Integer) As String
        Dim result As String
        Dim strSQL As String
        Dim objReader As SqlDataReader

        On Error GoTo HandleErr

        result = ""

        strSQL = "SELECT ID,AreaName FROM tblResidentialArea WHERE ID = " & recordID
        objReader = General.CreateReader(strSQL)
        If objReader.Read Then

            result = objReader("AreaName")
        End If
        objReader.Close()
        objReader = Nothing

        Return result
HandleErr:

        General.GeneralError("Residential Area.FormatRecordName", Err.GetException)

        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

        Return "Error"
    End Function
    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Residential Area currently avaliable."
    End Function
    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Residential Area"
    End Function
    Private Function SaveFormData() As Boolean
        Dim strSql As String
        Dim lngNewID As Integer
        lngNewID = -1

        ' This gives Value elements (at least one), indexes 0 to Value-1. Setting element 0 to -1 makes the
        ' insert branch below run on every call.
        ReDim General.ActiveID(Math.Max(0, Convert.ToInt32(Me.NumericUpDown1.Value - 1)))
        General.ActiveID(0) = -1

        On Error GoTo HandleErr

        Me.Cursor = Cursors.WaitCursor
        ' All inserts share one transaction, so an error on any row rolls back the rows inserted
        ' before it.
        General.TransactionBegin()

        If General.ActiveID(0) = -1 Then
            Dim J As Integer = 0
            For I As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls.Item(I).GetType Is GetType(System.Windows.Forms.TextBox) Then
                    If Trim(Me.Controls.Item(I).Text) <> "" Then
                        strSql = "INSERT INTO tblResidentialArea " _
                        & "(AreaName) " _
                        & "VALUES " _
                        & "(" & General.DBText(Trim(Me.Controls.Item(I).Text)) & ")"
                        General.ExecuteSQLReturn(strSql)

                        ' The new ID is read back as the newest row with the trimmed name just inserted.
                        strSql = "SELECT MAX(ID) from tblResidentialArea where AreaName=" & General.DBText(Trim(Me.Controls.Item(I).Text))
                        lngNewID = General.ExecuteSQLReturn(strSql)
                        ' J advances only when a row is stored, so the IDs fill ActiveID from
                        ' index 0 without gaps. Three filled boxes give IDs in elements 0 to 2.
                        General.ActiveID(J) = lngNewID
                        J = J + 1
                    End If
                End If
            Next I
        End If
        General.TransactionCommit()

        Me.Cursor = Cursors.Default
        SaveFormData = True
        Exit Function

HandleErr:
        ' The wait cursor set before the transaction is reset on the error path as well.
        Me.Cursor = Cursors.Default
        General.GeneralError("Residential Area.SaveFormData", Err.GetException)
        General.TransactionRollback()

        SaveFormData = False
    End Function

    ''' <summary>
    ''' Blanks every TextBox on the form but keeps the generated rows. It is used on load and by the
    ''' Clear button.
    ''' </summary>
    Private Sub ClearControls()
        For I As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(I).GetType Is GetType(System.Windows.Forms.TextBox) Then
                If Trim(Me.Controls.Item(I).Text) <> "" Then
                    Me.Controls.Item(I).Text = ""
                End If
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Sets DialogResult to OK only after both validation and saving succeed.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Stops at the first blank TextBox in control order, focuses it, turns it yellow and returns
    ''' False. A form with no TextBoxes passes. If an error occurs, the error is reported and the
    ''' default False is returned.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        On Error GoTo HandleErr

        Dim J As Integer = Convert.ToInt32(Me.NumericUpDown1.Value)


        For I As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(I).GetType Is GetType(System.Windows.Forms.TextBox) Then
                If Trim(Me.Controls.Item(I).Text) = "" Then
                    MsgBox("Please supply Residential Area", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(I).Focus()
                    Me.Controls.Item(I).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next I
        Return True
HandleErr:
        General.GeneralError("Residential Area.ValidateFormData", Err.GetException)
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same sequence as btnSave: the form closes only when validation and saving both succeed.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click

        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.Close()

    End Sub

    ''' <summary>
    ''' With Option Strict Off, a focused control that is not a TextBox makes the assignment throw.
    ''' The empty Catch swallows that, so the button then does nothing.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim frm As Form = Me.ActiveMdiChild

        Try
            Dim tb As TextBox = Me.ActiveControl

            If tb IsNot Nothing Then
                If tb.CanUndo Then
                    tb.Undo()
                End If
            End If
        Catch
        End Try


    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim frm As Form = Me.ActiveMdiChild

        Try
            Dim tb As TextBox = Me.ActiveControl
            If tb IsNot Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If tb.CanUndo Then tb.Undo()
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim frm As Form = Me.ActiveMdiChild

        Try
            Dim tb As TextBox = Me.ActiveControl

            If tb IsNot Nothing Then
                ' Cut only runs when some text is selected, which leaves the clipboard alone
                ' otherwise.
                If tb.SelectedText <> "" Then
                    tb.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Places only the selected text on the clipboard. A failed cast or clipboard call shows the
    ''' TextBox prompt.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click

        Dim frm As Form = Me.ActiveMdiChild

        Try
            Dim tb As TextBox = Me.ActiveControl

            If tb IsNot Nothing Then
                If tb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(tb.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' When a selection exists, answering No moves the caret to the end of the selection and clears
    ''' it, so Paste inserts the text there instead of replacing the selection. With no focused
    ''' control, tb is Nothing and the resulting exception shows the prompt.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            Dim tb As TextBox = Me.ActiveControl
            Dim iData As IDataObject = Clipboard.GetDataObject()
            If iData.GetDataPresent(DataFormats.Text) Then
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

    ''' <summary>
    ''' Applies the icon and theme colour, then blanks any TextBoxes present at load.
    ''' </summary>
    Private Sub frmResidentialArea_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ClearControls()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ClearControls()

    End Sub

    ''' <summary>
    ''' Validates, saves and closes, stopping at the first step that fails.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.Close()

    End Sub
End Class
