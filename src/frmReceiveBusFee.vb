' Lets a clerk pick a student, see how much transport (bus) fee they owe, and open a receipt
' preview to take a payment. A student is found by class, by ID or by name into lsbStudent;
' selecting a row loads that student's details and then their balance. The balance is the sum of
' six bill columns minus the fees already paid, shown in rtbAmountDue and used to enable tsbSave.
' Preview, or Enter in rtbAmountPaid, runs FindBill and then ValidateFormData before showing
' frmBusFeeReceiptPreview. Every database method logs a failure through el and passes the same
' text to SendEmail.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmReceiveBusFee
#Region " Declarations "
    Dim cboClassTextArray() As String
    Dim cboAcademicYearTextArray() As String
    Dim cboParentIDTextArray() As String

    Dim intStudentID As Integer
    Dim intParentID As Integer

    ''' <summary>
    ''' Shared by every Catch block on the form so that each database failure is written to the
    ''' error log before the message and stack trace are passed to SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' The header whose text currently carries the two-character sort marker ("&gt; " or "&lt; ");
    ''' it is Nothing until the first column click, and the marker is removed again by Substring(2)
    ''' when another click arrives.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
#End Region

#Region " EVENT PROCEDURES "

    ''' <summary>
    ''' Clears the form before filling the class and bus combos, so a reopened form starts with an
    ''' empty student list and blank amounts.
    ''' </summary>
    Private Sub frmReceiveBusFee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting
        ClearControlsOnForm()
        GetClasses()
        GetBus()
    End Sub

    ''' <summary>
    ''' Fills cboBus with active vehicles, each item showing the registration and bus name while
    ''' carrying the vehicle id as its value.
    ''' </summary>
    Private Sub GetBus()
        Dim Str As String
        Dim blnOrderFound As Boolean = False
        Dim drBus As SqlDataReader
        Dim lngCount As Integer

        Try

            cboBus.Items.Clear()

            ' Only rows with active='Yes' are listed, sorted by bus name.
            Str = "SELECT id,regno,busname FROM tblVehicles WHERE active='Yes' ORDER BY busname ASC"
            drBus = CreateReader(Str)
            Do While drBus.Read = True
                ' Display text is built as "regno > busname", so a vehicle with regno ABC and
                ' busname Blue shows as "ABC > Blue".
                cboBus.Items.Add(New ListItemData(drBus("regno") & " > " & drBus("busname"), drBus("id")))
            Loop
            drBus.Close() : drBus = Nothing
        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)

            ' The reader is closed here as well, because an exception thrown while reading would
            ' otherwise leave it open on the shared connection.
            If Not drBus Is Nothing Then
                drBus.Close() : drBus = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends every ReceiptDescription text to cboDescription without clearing it first, so
    ''' calling it twice would list each description twice.
    ''' </summary>
    Private Sub GetDescription()
        Dim Str As String
        Dim dr As SqlDataReader

        Try

            Str = "SELECT * FROM ReceiptDescription"
            dr = CreateReader(Str)

            Do While dr.Read = True
                cboDescription.Items.Add(DBGetText(dr("DescriptionText")))
            Loop
            dr.Close() : dr = Nothing
        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)

        End Try

    End Sub

    ''' <summary>
    ''' Sorts the student list by the clicked column and toggles direction on repeat clicks, using
    ''' the header text prefix as the only record of the current order.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        'Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        ' Trace: a first click on "Name" gives ascending and "> Name"; a second click sees "> ",
        ' picks descending, strips to "Name" and shows "< Name"; a third sees "< " and goes back
        ' to ascending.
        If m_SortingColumn Is Nothing Then
            'New column.  Sort ascending.
            sort_order = SortOrder.Ascending
        Else

            'See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                'Same column.  Switch the sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    ' The direction is read from the marker before it is stripped a few lines
                    ' below, so this test must come first.
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                'New column.  Sort ascending.
                sort_order = SortOrder.Ascending
            End If
            'Remove the old sort indicator.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        ' The marker is always added to the newly chosen column, which keeps the Substring(2)
        ' strip on the next click correct.
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' Sort.
        lsbStudent.Sort()

    End Sub

    ''' <summary>
    ''' Fills cboClass with visible classes (ISSHOW='Yes'), leaving out the two class IDs named in
    ''' the query, each item carrying the class ID as its value.
    ''' </summary>
    Private Sub GetClasses()
        Dim Str, Str0 As String
        Dim dr As SqlDataReader

        Try


            ' Sorted by class name so the combo reads alphabetically.
            Str = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
            dr = CreateReader(Str)

            Do While dr.Read = True
                cboClass.Items.Add(New ListItemData(DBGetText(dr("classname")), DBGetInteger(dr("classID"))))
            Loop
            dr.Close() : dr = Nothing

        Catch ex As Exception

            If Not dr Is Nothing Then
                dr.Close() : dr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)


        End Try

    End Sub

    ''' <summary>
    ''' Any change of class reloads the student list for the class chosen through DBCombo.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        GetStudentInClass(DBCombo(cboClass))
    End Sub

    ''' <summary>
    ''' Lists the students whose class column equals the given value, ordered by last name, as ID
    ''' plus full name.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname)
        Dim Str As String
        Dim dr As SqlDataReader

        Try

            lsbStudent.Items.Clear()

            ' Single quotes in the class value are doubled so a value containing an apostrophe
            ' still stays inside the SQL literal.
            Str = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class='" & Replace(Trim(classname), "'", "''") & "' ORDER BY lastname asc"
            dr = CreateReader(Str)

            Do While dr.Read = True
                Dim lst As ListViewItem
                ' The student ID becomes the item text and the full name its first sub-item;
                ' lsbStudent_SelectedIndexChanged reads both back from these positions.
                lst = lsbStudent.Items.Add(DBGetText(dr("student_id")))

                lst.SubItems.Add(String.Concat(DBGetText(dr("FirstName")), " ", DBGetText(dr("MiddleNames")), " ", DBGetText(dr("LastName"))))

            Loop
            dr.Close() : dr = Nothing

        Catch ex As Exception

            If Not dr Is Nothing Then
                dr.Close() : dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including those made by the navigation buttons, and loads
    ''' details and balance for the selected student.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim StudentID As String
        Dim items As ListView.SelectedListViewItemCollection
        items = lsbStudent.SelectedItems
        ' The navigation buttons are enabled on any selection change, even when the change leaves
        ' nothing selected.
        btnNext.Enabled = True
        btnPrevious.Enabled = True

        If (items.Count > 0) Then
            ' With several rows selected, the loop leaves StudentID and the labels holding the
            ' last selected row.
            For Each item As ListViewItem In items
                StudentID = item.Text
                lblStudentID.Text = StudentID
                lblName.Text = item.SubItems(1).Text
            Next

            ' GetStudentDetail must run before FeeDue, because it blanks rtbAmountDue and
            ' lblCredit; reversing the calls would wipe the amounts FeeDue just filled in.
            GetStudentDetail(StudentID)
            FeeDue(StudentID)

        End If
    End Sub

    ''' <summary>
    ''' Computes the student's transport balance as total billed minus total paid, and sets the
    ''' credit label and Save button from it.
    ''' </summary>
    Private Sub FeeDue(ByVal stud_ID)
        Dim Str As String
        Dim dr As SqlDataReader
        Dim TransportBill, TransportPayment As Decimal

        ' Each CASE turns a NULL column into 0 before the six columns are added, so one missing
        ' column does not make the whole row's sum NULL.
        Try
            'Transport Bill
            Str = "SELECT SUM(CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + " & _
                            "CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + " & _
                            "CASE WHEN Col3 IS NOT NULL THEN Col3 ELSE 0 END + " & _
                            "CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + " & _
                            "CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + " & _
                            "CASE WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END) AS overallbill FROM tblStudentTransportBill WHERE  StudentID=" & DBText(stud_ID)
            dr = CreateReader(Str)

            Do While dr.Read = True
                ' The bill total is made positive with Math.Abs, so a stored negative total of
                ' -500 is shown and used as 500.
                TransportBill = Math.Abs(DBGetDecimal(dr("overallbill")))
            Loop
            dr.Close() : dr = Nothing

            ' The bill label is filled before the payment query runs, so it still shows the bill
            ' if that second query fails.
            lblTotalBill.Text = TransportBill

            'TransportPayment
            Str = "SELECT SUM(unitprice) AS TotalPayment FROM tblTransportFeesPaid WHERE StudentID=" & DBText(stud_ID)

            dr = CreateReader(Str)

            Do While dr.Read = True
                TransportPayment = DBGetDecimal(dr("TotalPayment"))
            Loop
            dr.Close() : dr = Nothing

            ' Example: bill 500 and payments 650 give -150 in rtbAmountDue, which the test below
            ' marks as Credit.
            rtbAmountDue.Text = (TransportBill - TransportPayment)

            ' lblCredit is only ever set here. It is cleared when a student's details load.
            If Val(rtbAmountDue.Text) < 0 Then
                lblCredit.Text = "Credit"
            End If


            ' Save is disabled only for an exact zero balance; a credit (negative) or an amount
            ' owed both enable it.
            If Val(rtbAmountDue.Text) = 0 Then
                tsbSave.Enabled = False
            Else
                tsbSave.Enabled = True
            End If
        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)

        End Try
    End Sub

    ''' <summary>
    ''' Blanks the student detail fields and refills them from vwStudentClass, then reads the
    ''' parent's SMS phone number into lblPhoneSMS.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID)
        Dim Str, Str0, Str1, Str2, Str3, Str4, Str5, Str6 As String
        Dim dr0 As SqlDataReader
        Dim Name As String


        Try
            ' The details are blanked first; the student list and the search boxes are kept, so
            ' the list can still be walked.
            lblCredit.Text = ""
            rtbReceivedFrom.Text = ""
            lblName.Text = ""
            lblStudentID.Text = ""
            rtbAmountDue.Text = ""
            rtbAmountPaid.Text = ""
            lblClass.Text = ""

            ' If several rows match the ID, the loop leaves the fields holding the last row read.
            Str = "SELECT parentid,firstname,lastname,middlenames,ClassName FROM vwStudentClass WHERE student_id=" & DBText(stud_ID) & " ORDER BY lastname asc"
            dr0 = CreateReader(Str)
            Do While dr0.Read = True
                Str0 = DBGetText(dr0("parentid").ToString)
                Name = DBGetText(dr0("firstname")) & " " & DBGetText(dr0("middlenames")) & " " & DBGetText(dr0("lastname"))
                rtbReceivedFrom.Text = Name
                lblName.Text = Name
                lblStudentID.Text = stud_ID
                lblClass.Text = DBGetText(dr0("ClassName"))

            Loop
            dr0.Close() : dr0 = Nothing
            ' The receipt preview texts the parent at this number, as frmReceiveMonthlyFees fills it.
            Dim cmd As New SqlCommand("SELECT PhoneSMS FROM Student WHERE student_ID=@StudentID", HyperplusDB, HoldTransaction)
            ' This lookup is parameterized and runs on the shared connection and transaction
            ' objects rather than through CreateReader.
            cmd.Parameters.AddWithValue("@StudentID", stud_ID) : lblPhoneSMS.Text = DBGetText(cmd.ExecuteScalar())


        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the search boxes, the student list and every detail and amount field; called once on
    ''' load.
    ''' </summary>
    Private Sub ClearControlsOnForm()
        lsbStudent.Items.Clear()
        lblCredit.Text = ""
        rtbReceivedFrom.Text = ""
        rtbFirstName.Text = ""
        rtbLastName.Text = ""
        rtbIndexNo.Text = ""
        lblName.Text = ""
        lblStudentID.Text = ""
        rtbAmountDue.Text = ""
        rtbAmountPaid.Text = ""
        lblClass.Text = ""
    End Sub

#Region " Toolstrip events "

    ''' <summary>
    ''' The active control is assigned to a RichTextBox variable; if the focused control is not one,
    ''' the conversion throws and the empty Catch ignores the click.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim rtf As RichTextBox

        Try
            ' Undo is attempted only when the box reports it can undo.
            rtf = Me.ActiveControl
            If rtf IsNot Nothing Then
                If rtf.CanUndo Then
                    rtf.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim rtf As RichTextBox

        Try
            rtf = Me.ActiveControl
            If rtf IsNot Nothing Then
                rtf.Redo()
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim rtf As RichTextBox

        Try
            rtf = Me.ActiveControl
            If rtf IsNot Nothing Then
                If rtf.SelectedText <> "" Then
                    rtf.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the focused RichTextBox, asking first when text is selected so
    ''' the user can choose between replacing and inserting.
    ''' </summary>
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            Dim rtf As RichTextBox = Me.ActiveControl
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                If rtf.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", _
                                  MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        ' Answering No moves the caret to the end of the selection and collapses
                        ' it, so the paste inserts after the selected text instead of replacing
                        ' it.
                        rtf.SelectionStart = rtf.SelectionStart + rtf.SelectionLength
                        rtf.SelectionLength = 0
                    End If
                End If
                rtf.Paste()
            End If
        Catch
            ' Reached when the focused control is not a RichTextBox or the paste itself fails.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies only the selected plain text; nothing is placed on the clipboard when the selection
    ''' is empty.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim rtf As RichTextBox

        Try
            rtf = Me.ActiveControl
            If rtf IsNot Nothing Then
                If rtf.SelectionLength > 0 Then
                    Clipboard.SetDataObject(rtf.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the list using the combo's visible text as the class value; an empty combo does
    ''' nothing.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cboClass.Text = "" Then Exit Sub
        GetStudentInClass(cboClass.Text)
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Enter in the index box runs the same ID search as the Search ID button.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub
    ''' <summary>
    ''' Enter in the first-name box only moves focus, so a name search starts from the last-name box
    ''' or the button.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Selects the row above or below the current one; the new selection raises
    ''' lsbStudent_SelectedIndexChanged, which reloads details and balance.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim indx As Integer

        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        ' The index is turned into a string and converted back to Integer, so indx holds the first
        ' selected position.
        indx = lsbStudent.SelectedIndices(0).ToString

        If indx = -1 Then
            Exit Sub
        End If

        ' At the first row "previous" does nothing, so the index never drops below 0.
        If indx <> 0 Then
            If move = "previous" Then
                Dim newindex As Integer = indx - 1
                lsbStudent.Items(newindex).Selected = True
            End If
        End If

        ' At the last row "next" does nothing; with 5 rows and indx 4 the move is ignored.
        If indx <> (lsbStudent.Items.Count - 1) Then
            If move = "next" Then
                Dim newindex As Integer = indx + 1
                lsbStudent.Items(newindex).Selected = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Selecting the last row fires the selection handler, which loads that student.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim indx As Integer
        indx = lsbStudent.Items.Count - 1
        lsbStudent.Items(indx).Selected = True
    End Sub

    ''' <summary>
    ''' Selects the first row, which loads that student through the selection handler.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        lsbStudent.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Rebuilds lsbStudent from a search by ID or by name and reports when nothing matches.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim Str As String
        Dim dr As SqlDataReader

        lsbStudent.Items.Clear()

        Try


            Str = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            ' Because of Option Compare Text, the "StudentID" test is case-insensitive; any other
            ' value runs the name search.
            If StudentType = "StudentID" Then
                Str = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                ' Both names filled gives a match on both; only the first name matches on first
                ' name; every other case, including both boxes empty, matches on last name alone.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    Str = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    Str = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    Str = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If

            End If
            dr = CreateReader(Str)
            Do While dr.Read = True
                Dim lst As ListViewItem
                lst = lsbStudent.Items.Add(dr("student_id").ToString)
                lst.SubItems.Add(dr("FirstName").ToString & " " & DBGetText(dr("MiddleNames")) & " " & dr("LastName").ToString)
            Loop
            ' HasRows is still true after the loop has read every row, so the message appears only
            ' when the query returned no rows at all.
            If dr.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            dr.Close() : dr = Nothing

        Catch ex As Exception

            If Not dr Is Nothing Then
                dr.Close() : dr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)


        End Try
    End Sub

    ''' <summary>
    ''' Enter in the amount box triggers the preview directly, without using the button.
    ''' </summary>
    Private Sub rtbAmountPaid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbAmountPaid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' These are the same two checks as the Preview button, and this path opens the same
            ' frmBusFeeReceiptPreview.
            If FindBill() = False Then Exit Sub
            If ValidateFormData() = False Then Exit Sub
            frmBusFeeReceiptPreview.Tag = "New"
            frmBusFeeReceiptPreview.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Accepts only digits, backspace (code 8) and a single '.' (code 46); e.Handled = True drops
    ''' any other key.
    ''' </summary>
    Private Sub rtbAmountPaid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmountPaid.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                ' A '.' is refused once the text already has one, so "12.5" can be typed but
                ' "12.5." cannot.
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True

                    ' Don't allow another '.'.
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
            ' The key pressed was not a digit, backspace, or '.'.
        End If
    End Sub

    ''' <summary>
    ''' Same digit, backspace and single-point filter as rtbAmountPaid_KeyPress.
    ''' </summary>
    Private Sub rtbPTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                    ' Don't allow another '.'.
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
            ' The key pressed was not a digit, backspace, or '.'.
        End If
    End Sub

    Private Sub rtbSaleables_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                    ' Don't allow another '.'.
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
            ' The key pressed was not a digit, backspace, or '.'.
        End If
    End Sub

    ''' <summary>
    ''' Both checks must pass before the preview opens; the Tag "New" is set just before ShowDialog
    ''' so the preview can read it.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        If FindBill() = False Then Exit Sub
        If ValidateFormData() = False Then Exit Sub

        frmBusFeeReceiptPreview.Tag = "New"
        frmBusFeeReceiptPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only when tblTotalTransportBill holds a row for the selected student whose fee
    ''' due is greater than the amount paid.
    ''' </summary>
    Private Function FindBill() As Boolean
        Dim Str As String
        Dim dr As SqlDataReader
        Dim AmountLeft As Decimal
        Dim lngCount As Integer

        Try

            ' The WHERE clause keeps only rows with money still owed, with a NULL amount paid
            ' counted as 0; feedue 300 and amountpaid NULL give 300.
            Str = "SELECT (feedue - CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END) As AmountLeft FROM tblTotalTransportBill WHERE StudentID=" & DBText(lblStudentID.Text) & " AND (feedue > CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END)"
            dr = CreateReader(Str)
            ' If several rows qualify, AmountLeft keeps the value of the last one read.
            Do While dr.Read = True
                AmountLeft = DBGetDecimal(dr("AmountLeft"))
            Loop
            dr.Close() : dr = Nothing
            ' No qualifying row leaves AmountLeft at its default 0, so a fully paid bill and a
            ' missing bill both give this message.
            If AmountLeft = 0 Then
                MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", MsgBoxStyle.Exclamation, "ElneTec")
                rtbReceivedFrom.Focus()
                Return False
            End If


            Return True
        Catch ex As Exception
            If Not dr Is Nothing Then
                dr.Close() : dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, focusing the related box and
    ''' returning False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        If cboDescription.SelectedIndex = -1 Then
            MsgBox("Please selected receipt description", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboDescription.Focus()
            Return False
        End If

        ' rtbAmountDue is empty when no balance was loaded, because GetStudentDetail blanks it and
        ' only FeeDue fills it.
        If rtbAmountDue.Text = "" Then
            MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        End If
        If Trim(lblStudentID.Text) = "" Then
            MsgBox("Please select student", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        End If
        If Trim(rtbReceivedFrom.Text) = "" Then
            MsgBox("Please supply Name of payee", MsgBoxStyle.Exclamation, "ElneTec")
            rtbReceivedFrom.Focus()
            Return False
        End If

        If Trim(rtbAmountPaid.Text) = "" Then
            MsgBox("Please supply amount been paid", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmountPaid.Focus()
            Return False
        End If

        ' Val reads the leading number from each text, with "" giving 0; amount due 200 and amount
        ' paid 250 is rejected, while 200 and 200 passes.
        If Val(rtbAmountDue.Text) < Val(rtbAmountPaid.Text) Then
            MsgBox("Please supply Postal Order/Bank Draft number", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmountDue.Focus()
            Return False
        End If


        Return True
    End Function

#End Region


End Class
