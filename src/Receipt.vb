Imports System.Data.SqlClient

''' <summary>
''' Receive Fees (Accounts menu, toolbar Receipt): a payment against a student's termly bill, previewed and
''' printed by frmReceiptPreview. Written from what its callers use (ReportBuiltinViewer's TermReceipt,
''' frmReceiptPreview); the amount due is the student's Totalbill balance.
''' </summary>
Public Class Receipt
    Inherits Form

    ''' <summary>
    ''' Filled in Receipt_Load with one ListItemData per shown class. Choosing an entry refills the
    ''' student list through cboClass_SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents cboClass As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 250}
    ''' <summary>
    ''' The two columns are the ID and then the name. With MultiSelect off, SelectedItems holds at
    ''' most one item, which is why the selection handler reads only index 0.
    ''' </summary>
    Friend WithEvents lsbStudent As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .Size = New Size(300, 200)}
    ''' <summary>
    ''' lblStudentID carries the chosen student's ID into every later query, and btnPreview_Click
    ''' treats a blank one as no student picked.
    ''' </summary>
    Friend lblStudentID As New Label, lblName As New Label With {.Width = 250}, lblPhoneSMS As New Label
    ''' <summary>
    ''' The due box is filled from Totalbill and is read-only. The paid box is typed in and is
    ''' checked only through Val before the preview opens.
    ''' </summary>
    Friend rtbAmountDue As New RichTextBox With {.ReadOnly = True, .Height = 24}, rtbAmountPaid As New RichTextBox With {.Height = 24}
    Friend cboDescription As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 250}
    Friend dtpReceivedDate As New DateTimePicker
    Friend txtCash As New TextBox With {.Text = "Cash"}, txtCheque As New TextBox, txtPostalOrder As New TextBox, txtPayInSlip As New TextBox
    Friend WithEvents btnPreview As New Button With {.Text = "Preview Receipt", .AutoSize = True}

    Public Sub New()
        Text = "Receive Fees"
        Size = New Size(640, 640)
        lsbStudent.Columns.Add("Student ID", 90)
        lsbStudent.Columns.Add("Name", 200)
        ' A top-down flow stacks the controls in the order of the array below, so that order is
        ' the form's layout.
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        panel.Controls.AddRange(New Control() {cboClass, lsbStudent, lblStudentID, lblName, New Label With {.Text = "Amount due"}, rtbAmountDue,
            New Label With {.Text = "Amount paid"}, rtbAmountPaid, cboDescription, dtpReceivedDate,
            New Label With {.Text = "Payment mode: cash / cheque / postal order / pay-in slip", .AutoSize = True}, txtCash, txtCheque, txtPostalOrder, txtPayInSlip, btnPreview})
        Controls.Add(panel)
    End Sub

    ''' <summary>Runs sql with values as @p0, @p1, ... inside the open transaction, if any, and returns its rows.</summary>
    Friend Shared Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' Values bind by position: Query(sql, "S001", 5) binds "S001" to @p0 and 5 to @p1, each
        ' typed by AddWithValue from its runtime value.
        Dim rows As New DataTable
        Using cmd As New SqlCommand(sql, HyperplusDB, HoldTransaction)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using adapter As New SqlDataAdapter(cmd)
                ' Fill opens the connection if it is closed and closes it again afterwards. Each
                ' call returns a new table.
                adapter.Fill(rows)
            End Using
        End Using
        Return rows
    End Function

    Private Sub Receipt_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = My.Settings.ColorSetting
        ' Only classes flagged ISSHOW 'Yes' are offered, sorted by name, and each item is built
        ' from CLASSNAME and classID.
        For Each r As DataRow In Query("SELECT classID, CLASSNAME FROM CLASS WHERE ISSHOW='Yes' ORDER BY CLASSNAME").Rows
            cboClass.Items.Add(New ListItemData(CStr(r(1)), CInt(r(0))))
        Next
        For Each r As DataRow In Query("SELECT DescriptionText FROM ReceiptDescription").Rows
            cboDescription.Items.Add(CStr(r(0)))
        Next
    End Sub

    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboClass.SelectedIndexChanged
        ' Clearing first makes a new class replace the list instead of adding to it.
        lsbStudent.Items.Clear()
        For Each r As DataRow In Query("SELECT student_id, firstname, lastname FROM Student WHERE class=@p0 ORDER BY lastname", DBCombo(cboClass)).Rows
            lsbStudent.Items.Add(CStr(r(0))).SubItems.Add(r(1) & " " & r(2))
        Next
    End Sub

    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        ' Moving from one row to another first raises this event with nothing selected. Returning
        ' here keeps the labels until the new row arrives.
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        lblStudentID.Text = lsbStudent.SelectedItems(0).Text
        lblName.Text = lsbStudent.SelectedItems(0).SubItems(1).Text
        ' Rows(0) expects the student row to exist. Convert.ToString turns a null PhoneSMS into an
        ' empty string.
        lblPhoneSMS.Text = Convert.ToString(Query("SELECT PhoneSMS FROM Student WHERE student_id=@p0", lblStudentID.Text).Rows(0)(0))
        ' A null amountpaid counts as 0. With feedue 5000, a null amountpaid gives 5000.00 and
        ' 1200 paid gives 3800.00. Only the first matching row is shown.
        Dim due As DataTable = Query("SELECT feedue - CASE WHEN amountpaid IS NULL THEN 0 ELSE amountpaid END FROM Totalbill WHERE studentid=@p0", lblStudentID.Text)
        rtbAmountDue.Text = If(due.Rows.Count = 0, "", Format(due.Rows(0)(0), "0.00"))
        ' Cleared so that an amount typed for the previous student is not carried over.
        rtbAmountPaid.Text = ""
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
        If Trim(lblStudentID.Text) = "" Then
            MsgBox("Please select student", MsgBoxStyle.Exclamation, "ElneTec")
        ElseIf Val(rtbAmountPaid.Text) = 0 Then
            MsgBox("Please supply amount been paid", MsgBoxStyle.Exclamation, "ElneTec")
        ElseIf cboDescription.SelectedIndex = -1 Then
            MsgBox("Please selected receipt description", MsgBoxStyle.Exclamation, "ElneTec")
        Else
            frmReceiptPreview.Tag = "New"
            ' ShowDialog blocks, so the due amount is read again only after the preview closes.
            frmReceiptPreview.ShowDialog()
            ' What is due after the payment, as when the student is picked again.
            lsbStudent_SelectedIndexChanged(lsbStudent, EventArgs.Empty)
        End If
    End Sub
End Class
