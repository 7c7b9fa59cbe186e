' Lets a cashier find a student in the oldstudents table, see the balance left on their bill, and
' record a payment split across cash, cheque, postal order/draft and pay-in slip. The search
' handlers and GetStudentInClass fill lsbStudent with an ID and a name. Selecting a row runs
' GetStudentDetail, which clears the form, fills the payer name and relists every student sharing
' that parent, and then FeeDue, which shows the balance and sets whether Save is enabled. The
' Preview button runs FindBill and then ValidateFormData before it opens the receipt preview.
' Database methods catch their own exceptions and report them through the error logger and
' SendEmail, or through GeneralError in GetStudentDetail.
Option Compare Text

Imports System.Drawing.Printing.PageSettings
Imports System.Data.SqlClient

Imports System.Math
Imports System.Drawing

Public Class frmReceiveFeeOldStudent

    Private documentContents As String
    Dim strlist As New List(Of String)
    Dim stringToPrint As String
    Dim cboClassTextArray() As String
    Dim cboAcademicYearTextArray() As String
    Dim cboParentIDTextArray() As String
    Dim intStudentID As Integer
    Dim intParentID As Integer
    ''' <summary>
    ''' Used by the Catch blocks of the database methods to log the message and stack trace before
    ''' the same text is passed to SendEmail.
    ''' </summary>
    Private el As New ErrorLogger

    Private Sub frmReceiveFeeOldStudent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.ColorSetting


        ' txtCash is set directly because ClearControlsOnForm resets the cheque and postal-order
        ' boxes but leaves chkCash and txtCash as they are.
        Call Me.ClearControlsOnForm()
        txtCash.Text = "Cash"
    End Sub

    ''' <summary>
    ''' Lists the students of one class, ordered by last name. Each row's text is the student_id and
    ''' its subitem is first, middle and last name joined by spaces.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As Object)

        Dim lstItem As ListViewItem
        Dim sql As String
        Dim reader As SqlDataReader

        Try
            lsbStudent.Items.Clear()

            ' The class name is trimmed and each single quote is doubled so that it stays inside
            ' the SQL literal; for example Form 1'A becomes 'Form 1''A'.
            sql = "SELECT student_id,firstname,middlenames,lastname" & " " & _
                                "FROM oldstudents" & " " & _
                                "WHERE class='" & Trim(classname).Replace("'", "''") & "'" & " " & _
                                "ORDER BY lastname asc"

            reader = CreateReader(sql)

            While reader.Read
                lstItem = lsbStudent.Items.Add(DBGetText(reader("student_id")))
                lstItem.SubItems.Add(reader("FirstName").ToString & " " & reader("middlenames").ToString & " " & reader("LastName").ToString)
            End While

            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' The reader is closed before logging so a failed read does not leave it open.
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim _ErrorMessage As String
            _ErrorMessage = ex.Message & vbNewLine _
                               & ex.StackTrace & vbNewLine & "Error"
            Call SendEmail(_ErrorMessage)
        End Try
        End Sub


    ''' <summary>
    ''' Moving the selection loads the chosen student. GetStudentDetail must run before FeeDue,
    ''' because GetStudentDetail calls ClearControlsOnForm, which empties rtbAmountDue; in the
    ''' reverse order the balance would be wiped.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim items As ListViewItem
        Dim currentItem As String
        Dim selectedItemCollection As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems()

        ' The navigation buttons are enabled as soon as the selection changes, even when that
        ' change leaves nothing selected.
        btnNext.Enabled = True
        btnPrevious.Enabled = True

        If selectedItemCollection.Count > 0 Then
            ' With several rows selected, the labels end up holding the last item in the
            ' collection, and that ID is the one passed on.
            For Each itms As ListViewItem In selectedItemCollection
                items = itms
                currentItem = items.Text
                lblStudentID.Text = currentItem
                lblName.Text = items.SubItems(1).Text
            Next

            Call GetStudentDetail(currentItem)
            Call FeeDue(currentItem)
        End If

    End Sub

    ''' <summary>
    ''' Shows the outstanding balance for one student from TotalBill and flags a credit. A NULL
    ''' FeeDue or AmountPaid counts as 0. If no row matches, the loop never runs, so rtbAmountDue
    ''' keeps its current text and tsbSave keeps its current state.
    ''' </summary>
    Private Sub FeeDue(ByVal stud_ID As Object)
        Dim sql As String
        Dim reader As SqlDataReader
        Try
            ' The difference is worked out in SQL; for example, FeeDue 500 with AmountPaid 650
            ' gives -150.
            sql = "SELECT CASE WHEN FeeDue IS NOT NULL THEN FeeDue ELSE 0 END - CASE WHEN AmountPaid IS NOT NULL THEN AmountPaid ELSE 0 END AS FeeDue FROM TotalBill WHERE StudentID=" & DBText(stud_ID)
            reader = CreateReader(sql)

            While reader.Read
                ' Only the magnitude is shown, so -150 appears as 150, and the sign is carried by
                ' lblCredit below.
                rtbAmountDue.Text = Math.Abs(DBGetDecimal(reader("FeeDue")))

                Dim fromDBText As Object = DBGetDecimal(reader("FeeDue"))
                Dim fromDB As Double = Val(fromDBText)

                If fromDB < 0 Then
                    lblCredit.Text = "Credit"
                Else
                    lblCredit.Text = ""
                End If

                ' Save is enabled from the displayed absolute amount, so a credit of 150 enables
                ' it as well. Only an exact zero balance, such as 500 billed and 500 paid,
                ' disables it.
                Dim _AmountDue As Double = Val(rtbAmountDue.Text)

                If _AmountDue = 0 Then
                    tsbSave.Enabled = False
                Else

                    tsbSave.Enabled = True

                End If

            End While

            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim _ErrorMessage As String
            _ErrorMessage = ex.Message & vbNewLine _
                               & ex.StackTrace & vbNewLine & "Error"
            Call SendEmail(_ErrorMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form and fills the payer name from the student's first and last name, leaving out
    ''' middle names. It then replaces the list with all students of the same parent. Any error
    ''' jumps to L0.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID As Object)
        Dim sql As String
        Dim reader As SqlDataReader
        Dim _parentID As Integer
        Dim _ReceivedFrom As String
        On Error GoTo L0

        ' This clears lsbStudent as well, which is why GetStudentRelatedToParent has to rebuild
        ' the list afterwards.
        Call ClearControlsOnForm()

        sql = "SELECT parentid,firstname,lastname" & " " & _
              "FROM oldstudents" & " " & _
              "WHERE student_id='" & DBNum(stud_ID) & "'" & " " & _
              "ORDER BY lastname asc"

        reader = CreateReader(sql)

        ' If several rows match, the last one wins. If none match, _parentID stays 0 and the
        ' related-students lookup runs with 0.
        While reader.Read
            _parentID = DBGetText(reader("parentid"))


            _ReceivedFrom = DBGetText(reader("firstname")) & " " & DBGetText(reader("lastname"))

            rtbReceivedFrom.Text = _ReceivedFrom
            lblName.Text = _ReceivedFrom
            ' The ID is written back here because ClearControlsOnForm has just blanked the label.
            lblStudentID.Text = stud_ID

        End While
        reader.Close()
        reader = Nothing

        Call GetStudentRelatedToParent(_parentID)

        Exit Sub

L0:
        ' After GeneralError reports the exception, Resume Next lets the reader cleanup go ahead
        ' even if closing it fails again.
        GeneralError("GetStudentDetail.Receipt", Err.GetException)
        On Error Resume Next
        If Not reader Is Nothing Then
            reader.Close()
            reader = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Resets the list, the search boxes and the payment fields. Unchecking chkCheque and
    ''' chkPostalOrder raises their CheckedChanged handlers, which disable and clear the related
    ''' inputs, but only when a box was checked before. chkCash and chkPayInSlip are not touched.
    ''' </summary>
    Private Sub ClearControlsOnForm()

        lsbStudent.Items.Clear()

        rtbReceivedFrom.Text = ""
        rtbCheckAmount.Text = ""
        rtbFirstName.Text = ""
        rtbLastName.Text = ""
        rtbIndexNo.Text = ""
        lblName.Text = ""
        lblStudentID.Text = ""
        rtbAmountDue.Text = ""
        rtbAmountPaid.Text = ""
        rtbDraftAmount.Text = ""
        txtCheque.Text = ""
        rtbBDReceipt.Text = ""
        rtbChequeNo.Text = ""
        rtbBDReceipt.Text = ""
        lblReceiptNo.Text = ""
        chkCheque.Checked = False
        chkPostalOrder.Checked = False
    End Sub

    ''' <summary>
    ''' Fills lsbStudent with every student whose parentID matches, showing last name then first
    ''' name.
    ''' </summary>
    Private Sub GetStudentRelatedToParent(ByVal parentID As Integer)
        Dim sql As String
        Dim reader As SqlDataReader

        Try

            sql = "SELECT student_id as student_id, firstname,lastname" & " " & _
                                "FROM Oldstudents" & " " & _
                                "WHERE parentID='" & DBNum(parentID) & "'" & " " & _
                                "ORDER BY lastname asc"

            reader = CreateReader(sql)

            ' The list is cleared only when rows exist, so a parent with no students leaves the
            ' current list untouched.
            If reader.HasRows = True Then
                lsbStudent.Items.Clear()
            End If

            While reader.Read
                Dim lstItem As ListViewItem

                lstItem = lsbStudent.Items.Add(DBGetText(reader("student_id")))

                With lstItem.SubItems
                    .Add(DBGetText(reader("LastName")) & " " & DBGetText(reader("FirstName")))
                End With
            End While
            reader.Close()
            reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim _ErrorMessage As String
            _ErrorMessage = ex.Message & vbNewLine _
                               & ex.StackTrace & vbNewLine & "Error"
            Call SendEmail(_ErrorMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Sends PCPrint an empty text in 8-point Verdana. Any exception during setup or printing is
    ''' turned into a False result, and True is returned otherwise.
    ''' </summary>
    Public Function PrintDocument() As Boolean

        Dim pc As New PCPrint

        Try
            pc.PrinterFont = New Font("Verdana", 8)

            pc.TextToPrint = ""
            pc.Print()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' DirectCast throws when the focused control is not a RichTextBox. The empty Catch then
    ''' swallows the error, so the button does nothing.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim ChildForm As Form
        ChildForm = Me.ActiveMdiChild
        Try
            Dim rtb As RichTextBox = DirectCast(Me.ActiveControl, RichTextBox)
            If rtb IsNot Nothing Then
                If rtb.CanUndo Then
                    rtb.Undo()
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Redo follows the same pattern as Undo, so any focused control that is not a RichTextBox is
    ''' silently ignored.
    ''' </summary>
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim ChildForm As Form
        ChildForm = Me.ActiveMdiChild
        Try
            Dim rtb As RichTextBox = DirectCast(Me.ActiveControl, RichTextBox)
            If rtb IsNot Nothing Then
                If rtb.CanRedo Then
                    rtb.Redo()
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Cut runs only when there is selected text, so an empty selection leaves the clipboard as it
    ''' was.
    ''' </summary>
    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim ChildForm As Form
        ChildForm = Me.ActiveMdiChild
        Try


            Dim rtb As RichTextBox = DirectCast(Me.ActiveControl, RichTextBox)


            If rtb IsNot Nothing Then
                If rtb.SelectedText <> "" Then
                    rtb.Cut()
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the focused RichTextBox. If the focused control is not a
    ''' RichTextBox, the cast fails and the Catch below shows the prompt.
    ''' </summary>
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try

            Dim rtb As RichTextBox = DirectCast(Me.ActiveControl, RichTextBox)


            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                ' if selection make it a delete and insert
                If rtb.SelectionLength > 0 Then
                    ' Answering No collapses the selection to its end so the paste inserts rather
                    ' than replaces; a selection starting at 4 with length 3 leaves the caret at
                    ' 7.
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ' set selection as current plus new selection
                        rtb.SelectionStart = rtb.SelectionStart + rtb.SelectionLength
                        rtb.SelectionLength = 0
                    End If

                End If

                ' paste now
                rtb.Paste()
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    ''' <summary>
    ''' Copies only the selected text of the focused RichTextBox. If the focused control is not a
    ''' RichTextBox, the cast fails and the Catch shows a prompt.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim ChildForm As Form
        ChildForm = Me.ActiveMdiChild
        Try
            Dim rtb As RichTextBox = DirectCast(Me.ActiveControl, RichTextBox)
            If rtb IsNot Nothing Then
                If rtb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(rtb.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub


    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Pressing Enter in the index box runs the ID search, the same search as btnSearchID.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the first-name box only moves focus to the last-name box. The name search
    ''' runs from there.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentName")
        End If
    End Sub


    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Selects the item next to the current one in the given direction. The untyped argument is
    ''' compared as a string under Option Compare Text, so the match ignores case. Selecting an item
    ''' raises lsbStudent_SelectedIndexChanged, which loads that student.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        If lsbStudent.SelectedItems.Count <> 0 Then
            Dim startOfList As Integer
            Dim endOfList As Integer
            Dim currentSelection As Integer = CInt(lsbStudent.SelectedIndices(0).ToString)

            If currentSelection <> -1 Then
                ' At index 0 a move to "previous" does nothing; for example, with 5 items and the
                ' selection at 0, the selection stays put.
                If currentSelection <> 0 Then
                    If move = "previous" Then
                        startOfList = currentSelection - 1
                        lsbStudent.Items(startOfList).Selected = True
                    End If
                End If

                ' At the last index (4 of 5) a move to "next" does nothing, so the selection does
                ' not wrap around.
                If currentSelection <> lsbStudent.Items.Count - 1 Then
                    If move = "next" Then
                        endOfList = currentSelection + 1
                        lsbStudent.Items(endOfList).Selected = True
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' The index check keeps an empty list from indexing -1.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim endOfList As Integer = lsbStudent.Items.Count - 1
        If endOfList >= 0 Then
            lsbStudent.Items(endOfList).Selected = True
        End If
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count > 0 Then
            lsbStudent.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Searches oldstudents by ID or by name and lists the matches as ID plus "Last First". When
    ''' StudentType is "StudentID", only rtbIndexNo is used.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim lstItem As ListViewItem
        Dim sql As String
        Dim reader As SqlDataReader
        lsbStudent.Items.Clear()

        Try
            sql = "SELECT student_id As student_id,firstname,middlenames,lastname" & " " & _
                  "FROM oldstudents" & " " & _
                  "WHERE student_id=" & DBText(rtbIndexNo.Text)

            If StudentType = "StudentID" Then
                sql = "SELECT student_id As student_id,firstname,middlenames,lastname" & " " & _
                      "FROM oldstudents" & " " & _
                      "WHERE student_id=" & DBText(rtbIndexNo.Text)
            ElseIf rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                sql = "SELECT student_id As student_id,FirstName,LastName,middlenames" & " " & _
                      "FROM oldstudents" & " " & _
                      "WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & _
                          "ORDER BY student_id"
            ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                sql = "SELECT student_id As student_id,firstname,middlenames,lastname" & " " & _
                      "FROM oldstudents" & " " & _
                      "WHERE FirstName like " & DBText(rtbFirstName.Text) & _
                          " ORDER BY student_id"
            Else
                sql = "SELECT student_id As student_id,firstname,middlenames,lastname" & " " & _
                      "FROM oldstudents" & " " & _
                      "WHERE LastName like " & DBText(rtbLastName.Text) & _
                          " ORDER BY student_id"
            End If

            reader = CreateReader(sql)

            While reader.Read()
                lstItem = lsbStudent.Items.Add(reader("student_id").ToString)
                lstItem.SubItems.Add(reader("LastName").ToString & " " & reader("FirstName").ToString)
            End While

            ' HasRows is checked after the loop, and it reports whether the query returned any
            ' rows at all.
            If reader.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            reader.Close()
            reader = Nothing
        Catch ex As Exception
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim _ErrorMessage As String
            _ErrorMessage = ex.Message & vbNewLine _
                               & ex.StackTrace & vbNewLine & "Error"
            Call SendEmail(_ErrorMessage)
        End Try
    End Sub

    Private Sub chkPostalOrder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkPostalOrder.Checked = True Then
            rtbBDReceipt.Enabled = True
            rtbDraftAmount.Enabled = True
            txtPostalOrder.Text = "PostalOrder"
        Else
            rtbBDReceipt.Enabled = False
            rtbDraftAmount.Enabled = False
            txtPostalOrder.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the cheque amount so that it drops out of the sum in ValidateFormData,
    ''' where Val of an empty string is 0.
    ''' </summary>
    Private Sub chkCheque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheque.CheckedChanged
        If chkCheque.Checked = True Then
            rtbCheckAmount.Enabled = True
            rtbChequeNo.Enabled = True
            txtCheque.Text = "Cheque"
        Else
            rtbCheckAmount.Enabled = False
            rtbChequeNo.Enabled = False
            txtCheque.Text = ""
            rtbCheckAmount.Text = ""
            rtbChequeNo.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Lets through only digits, backspace (ASCII 8) and a period (ASCII 46). A period is rejected
    ''' once the box already holds one, so typing "." into 12.5 is refused.
    ''' </summary>
    Private Sub rtbAmountPaid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmountPaid.KeyPress

        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                ' The check reads the text of whichever RichTextBox raised the event, so the same
                ' logic works for any box this handler is attached to.
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit, backspace and single-period filter for the school fees box.
    ''' </summary>
    Private Sub rtbSchoolFees_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSchoolFees.KeyPress


        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub rtbPTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub rtbSaleables_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The cheque amount is filtered here because ValidateFormData adds it up with Val.
    ''' </summary>
    Private Sub rtbCheckAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCheckAmount.KeyPress


        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' FindBill queries the outstanding balance first, and the form checks run only if a balance
    ''' exists. The preview opens modally only after both pass.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click


        If FindBill() = False Then Return

        If ValidateFormData() = False Then Return

        With frmReceiptPreviewOldStudent
            .Tag = "New"
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Returns True only when vwTotalOldStudentbill has a row for the selected student where
    ''' TotalBill exceeds amountpaid. If several rows match, the last AmountLeft read is kept.
    ''' </summary>
    Private Function FindBill() As Boolean
        Dim reader As SqlDataReader
        Dim sql As String
        Dim _AmountLeft As Decimal
        Dim row As Integer

        Try


            ' The WHERE clause drops fully paid bills. TotalBill 800 with amountpaid 800 returns
            ' no row, so _AmountLeft stays 0 and the student is refused, while 800 against 300
            ' gives 500 and the check passes.
            sql = "SELECT (TotalBill - amountpaid) As AmountLeft" & " " & _
                    "FROM vwTotalOldStudentbill" & " " & _
                    "WHERE StudentID=" & DBText(lblStudentID.Text) & " AND (TotalBill > amountpaid)"

            reader = CreateReader(sql)

            While reader.Read

                _AmountLeft = DBGetDecimal(reader("AmountLeft"))

            End While

            reader.Close()
            reader = Nothing

            If _AmountLeft = 0 Then
                MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", vbOKOnly + vbExclamation, "ElneTec")
                Call rtbReceivedFrom.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim _ErrorMessage As String
            _ErrorMessage = ex.Message & vbNewLine _
                               & ex.StackTrace & vbNewLine & "Error"
            Call SendEmail(_ErrorMessage)
            ' A database error also blocks the preview, because False is returned.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in order, and the first failure shows a message, moves focus and returns
    ''' False. rtbAmountDue being empty means FeeDue found no bill row since the last clear.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If rtbAmountDue.Text = "" Then
            MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", vbOKOnly + vbExclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        End If
        If Trim(lblStudentID.Text) = "" Then
            MsgBox("Please select student", vbOKOnly + vbExclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        ElseIf Trim(rtbReceivedFrom.Text) = "" Then
            MsgBox("Please supply Name of payee", vbOKOnly + vbExclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        ElseIf Trim(rtbAmountPaid.Text) = "" Then
            MsgBox("Please supply amount been paid", vbOKOnly + vbExclamation, "ElneTec")
            rtbAmountPaid.Focus()
            Return False
        ElseIf chkCash.Checked = False And chkCheque.Checked = False _
            And chkPostalOrder.Checked = False Then
            MsgBox("Please select at least on method of payment", vbOKOnly + vbExclamation, "ElneTec")
            chkCash.Focus()
            Return False
        ElseIf chkCheque.Checked = True And rtbCheckAmount.Text = "" Then
            MsgBox("Please supply cheque amount", vbOKOnly + vbExclamation, "ElneTec")
            rtbCheckAmount.Focus()
            Return False
        ElseIf chkPostalOrder.Checked = True And rtbDraftAmount.Text = "" Then
            MsgBox("Please supply Postal Order/Bank Draft amount", vbOKOnly + vbExclamation, "ElneTec")
            rtbDraftAmount.Focus()
            Return False
        ElseIf chkPostalOrder.Checked = True And rtbBDReceipt.Text = "" Then
            MsgBox("Please supply Postal Order/Bank Draft receipt number", vbOKOnly + vbExclamation, "ElneTec")
            rtbBDReceipt.Focus()
            Return False
        Else
            ' Cheque, draft and slip amounts are added up with Val, where empty boxes count as 0,
            ' and the cash amount is not part of the sum. The total is compared to the amount due,
            ' not to the amount paid. For example, due 1000 with cheque 600 and draft 500 gives
            ' 1100, which is refused.
            Dim sum As Decimal = Val(rtbCheckAmount.Text) + Val(rtbDraftAmount.Text) + Val(rtbSlipAmount.Text)

            If sum > Val(rtbAmountDue.Text) Then
                MsgBox("Please the break down of amount to be paid, into cheque,Bank Draft etc, those not add up to the total amount to be paid.", vbOKOnly + vbExclamation, "ElneTec")
                rtbAmountPaid.Focus()
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' txtCash follows the check box, holding "Cash" when it is checked and an empty string
    ''' otherwise.
    ''' </summary>
    Private Sub chkCash_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCash.CheckedChanged
        If chkCash.Checked = True Then
            txtCash.Text = "Cash"
        Else
            txtCash.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the slip amount so it no longer counts toward the sum in ValidateFormData.
    ''' </summary>
    Private Sub chkPayInSlip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPayInSlip.CheckedChanged
        If chkPayInSlip.Checked = True Then
            rtbSlipAmount.Enabled = True
            rtbSlipNumber.Enabled = True
            txtPayInSlip.Text = "PayInSlip"
        Else
            rtbSlipAmount.Enabled = False
            rtbSlipNumber.Enabled = False
            txtPayInSlip.Text = ""
            rtbSlipAmount.Text = ""
            rtbSlipNumber.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Enables the draft, bank and branch fields and sets the method text to "Draft". Unchecking
    ''' disables and clears all four fields, so a stale draft amount cannot count in the
    ''' ValidateFormData sum.
    ''' </summary>
    Private Sub chkPostalOrder_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPostalOrder.CheckedChanged
        If chkPostalOrder.Checked = True Then
            rtbBDReceipt.Enabled = True
            rtbDraftAmount.Enabled = True
            rtbBank.Enabled = True
            rtbBranch.Enabled = True
            txtPostalOrder.Text = "Draft"
        Else
            rtbBDReceipt.Enabled = False
            rtbDraftAmount.Enabled = False
            rtbBank.Enabled = False
            rtbBranch.Enabled = False
            txtPostalOrder.Text = ""

            rtbBank.Text = ""
            rtbBranch.Text = ""
            rtbBDReceipt.Text = ""
            rtbDraftAmount.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit, backspace and single-period filter for the draft amount, which
    ''' ValidateFormData adds up.
    ''' </summary>
    Private Sub rtbDraftAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDraftAmount.KeyPress


        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter for the pay-in slip amount, the third figure in the ValidateFormData
    ''' sum.
    ''' </summary>
    Private Sub rtbSlipAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSlipAmount.KeyPress


        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
