' Lets a user find students and compare two fee figures for each one: feedue from the TotalBill
' table and feedue from the vwTotalBill view. On load the class combo is filled; choosing a class,
' or searching by ID or name, fills the student list. Selecting a list item, whether by click or
' by the First/Previous/Next/Last buttons, loads both figures into text boxes and shows their
' difference. The selected student's ID is kept in lblStudentID and the view's figure in
' rtbTotalBill, and the Fix button reads both to overwrite the table value. With Option Compare
' Text, string comparisons such as the navigation direction and the class-ID check ignore case.
Option Compare Text
Public Class frmFixTotalFee
    ''' <summary>
    ''' Shared by every Catch block in the form to record the exception message and stack trace.
    ''' </summary>
    Dim el As New ErrorLogger
    Private Sub frmFixTotalFee_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = Theme
        GetClass()
    End Sub
    ''' <summary>
    ''' Loads the TotalBill row for one student into lblFeeID and rtbTotalFees; if several rows
    ''' match, the loop overwrites the controls, so the last row read wins.
    ''' </summary>
    Private Sub GetTotalFees(StudentID As String)
        Dim RD As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim iRecordCount As Integer = 1
        Try
            strSQL = "SELECT id,feedue FROM TotalBill WHERE StudentID=" & DBText(StudentID)
            RD = CreateReader(strSQL)
            ' Cleared before reading so that a student with no row shows an empty box, which the
            ' selection handler then treats as zero. lblFeeID is not cleared and keeps its
            ' previous value in that case.
            rtbTotalFees.Text = ""
            While RD.Read
                lblFeeID.Text = DBGetInteger(RD("ID"))
                rtbTotalFees.Text = DBGetDecimal(RD.Item("feedue"))
            End While
            RD.Close()
            RD = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorString As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorString)
            ' RD is still Nothing if CreateReader itself threw, so the reader is closed only when
            ' it was actually opened.
            If RD IsNot Nothing Then
                RD.Close()
                RD = Nothing
            End If
        End Try
        
    End Sub
    ''' <summary>
    ''' Administrators get every class with isshow='Yes' except ClassID 233 and 234; other users get
    ''' only the classes joined to their own StaffSubject rows, and that join can return the same
    ''' class more than once.
    ''' </summary>
    Private Sub GetClass()
        Dim RD As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim strClassID As String
        cboClass.BeginUpdate()
        Try
            If LoggedInGroupID = enGroupID.Group_Administrator Then
                strSQL = "SELECT Class.classname,Class.ClassID FROM Class  WHERE isshow='Yes' AND (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY Class.classname asc"
            Else
                strSQL = "SELECT Class.classname,Class.ClassID FROM Class INNER JOIN StaffSubject ON Class.ClassID = StaffSubject.Form WHERE StaffSubject.staffID=" & CurrentStaffID & " ORDER BY Class.classname asc"
            End If

            RD = CreateReader(strSQL)

            While RD.Read
                ' strClassID starts as Nothing, which VB compares as an empty string, so the first
                ' row is always added. After that a row is skipped only when its ClassID equals
                ' the one just before it, so repeats are removed only when they come next to each
                ' other in classname order.
                If Not strClassID = RD.Item("ClassID").ToString Then
                    cboClass.Items.Add(New ListItemData(RD.Item("classname"), RD.Item("ClassID")))
                    strClassID = RD.Item("ClassID").ToString
                End If
            End While
            RD.Close()
            RD = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorString As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If RD IsNot Nothing Then
                RD.Close()
                RD = Nothing
            End If
        Finally
            ' Placed in Finally so that EndUpdate always matches the BeginUpdate above, even when
            ' the query fails.
            cboClass.EndUpdate()
        End Try
      
    End Sub

    ''' <summary>
    ''' Fills the list with two columns, the student ID and then "LastName FirstName", for the class
    ''' value taken from the combo.
    ''' </summary>
    Private Sub GetStudentInClass(classname As String)
        lsbStudent.Items.Clear()
        Dim RD As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim lstItem As ListViewItem
        Try
            strSQL = "SELECT student_id,firstname,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"
            RD = CreateReader(strSQL)
            While RD.Read
                lstItem = lsbStudent.Items.Add(RD.Item("student_id").ToString)
                lstItem.SubItems.Add(RD.Item("LastName").ToString & " " & RD.Item("FirstName").ToString)

            End While
            RD.Close()
            RD = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorString As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If RD IsNot Nothing Then
                RD.Close()
                RD = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' "StudentID" matches the ID box exactly. Any other value searches by name: both names when
    ''' both boxes are filled, first name alone when only it is filled, and otherwise last name
    ''' alone, which includes the case where both boxes are empty. The list gets three columns: ID,
    ''' "Last First Middle", and the SMS phone.
    ''' </summary>
    Private Sub GetStudent(StudentType As String)
        lsbStudent.Items.Clear()
        Dim RD As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim lstItem As ListViewItem
        Try

            strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE student_id=" & DBText(rtbIndexNo.Text) & ""
            If StudentType = "StudentID" Then
                strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE student_id=" & DBText(rtbIndexNo.Text) & ""
            Else
                If Not rtbFirstName.Text = "" And Not rtbLastName.Text = "" Then
                    strSQL = "SELECT student_id,FirstName,LastName,middlenames,PhoneSMS FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & "" & " AND LastName like " & DBText(rtbLastName.Text) & "" & "ORDER BY student_id"
                ElseIf Not rtbFirstName.Text = "" And rtbLastName.Text = "" Then
                    strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            RD = CreateReader(strSQL)
            While RD.Read
                lstItem = lsbStudent.Items.Add(RD.Item("student_id").ToString)
                lstItem.SubItems.Add(RD.Item("LastName").ToString & " " & RD.Item("FirstName").ToString & " " & RD.Item("middlenames").ToString)
                lstItem.SubItems.Add(DBGetText(RD.Item("PhoneSMS").ToString))
            End While
            ' HasRows still reports correctly after the loop has consumed every row, so the
            ' message appears only when the query matched nothing.
            If RD.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            RD.Close()
            RD = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorString As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorString)
            If RD IsNot Nothing Then
                RD.Close()
                RD = Nothing
            End If
        End Try
        
    End Sub

    ''' <summary>
    ''' Loads the vwTotalBill figure for one student into rtbTotalBill; the box is cleared first,
    ''' and the last row read wins.
    ''' </summary>
    Private Sub GetTotalBill(StudentID As String)
        Dim RD As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim iRecordCount As Integer = 1
        Try
            strSQL = "SELECT feedue FROM vwTotalBill WHERE StudentID=" & DBText(StudentID)

            rtbTotalBill.Text = ""
            RD = CreateReader(strSQL)
            While RD.Read
                rtbTotalBill.Text = DBGetDecimal(RD.Item("feedue"))
            End While
            RD.Close()
            RD = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorString As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorString)
            If RD IsNot Nothing Then
                RD.Close()
                RD = Nothing
            End If
        End Try
       
    End Sub

    ''' <summary>
    ''' Each selected item refreshes the labels and both figures, so when several items are
    ''' selected, the last one in the loop is what stays on screen.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim item As ListViewItem
        
        Dim selectedItems As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        If selectedItems.Count > 0 Then
            
            For Each item In selectedItems
                lblStudentID.Text = item.Text
                lblStudentName.Text =  item.SubItems(1).Text
                Call GetTotalFees(item.Text)
                Call GetTotalBill(item.Text)

                Dim totalFees As Decimal
                Dim totalBill As Decimal
                ' Assigning Nothing to a Decimal gives 0, so an empty box counts as zero. For
                ' example, fees of 1200 with no bill row show a difference of 1200, and fees of
                ' 1200 against a bill of 1000 show 200.
                If rtbTotalFees.Text = String.Empty Then
                    totalFees = Nothing
                Else
                    totalFees = CType(rtbTotalFees.Text, Decimal)
                End If
                If rtbTotalBill.Text = String.Empty Then
                    totalBill = Nothing
                Else
                    totalBill = CType(rtbTotalBill.Text, Decimal)
                End If
                rtbDifference.Text = CType(totalFees - totalBill, String)
            Next
        End If
    End Sub
    Private Sub btnPrevious_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Does nothing when there is no selection. "previous" is ignored on the first item and "next"
    ''' on the last. Selecting the new item raises SelectedIndexChanged, which reloads the figures.
    ''' </summary>
    Private Sub MoveNext(move As Object)
        If lsbStudent.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' SelectedIndices(0) is the lowest selected index, so with several items selected the move
        ' starts from the topmost one.
        Dim iCurrIndex As Integer = CInt(lsbStudent.SelectedIndices(0).ToString)
        Dim iNewIndex As Integer
        Dim iNewIndex2 As Integer
        If Not iCurrIndex = -1 Then
            If Not iCurrIndex = 0 Then
                If move = "previous" Then
                    iNewIndex = iCurrIndex - 1
                    lsbStudent.Items(iNewIndex).Selected = True
                End If
            End If
            If Not iCurrIndex = lsbStudent.Items.Count - 1 Then
                If move = "next" Then
                    iNewIndex2 = iCurrIndex + 1
                    lsbStudent.Items(iNewIndex2).Selected = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Selecting the last item raises SelectedIndexChanged, so its figures load as if it had been
    ''' clicked.
    ''' </summary>
    Private Sub btnLast_Click(sender As System.Object, e As System.EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then
            Exit Sub
        End If
        Dim iLastRecord As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items(iLastRecord).Selected = True
    End Sub

    Private Sub btnFirst_Click(sender As System.Object, e As System.EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then
            Exit Sub
        End If
        ' Same as Last but for index 0; the empty-list guard above prevents an out-of-range index.
        lsbStudent.Items(0).Selected = True
    End Sub

    Private Sub btnSearchName_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub rtbIndexNo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first-name box only moves focus; the name search runs from the last-name box or
    ''' the search button.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        ' Each class change clears the list and reloads it from that class.
        GetStudentInClass(DBCombo(cboClass))
    End Sub


    ''' <summary>
    ''' Remembers which header currently carries the two-character "&gt; " or "&lt; " marker, so
    ''' that the marker can be stripped before it moves to another column.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        ' Get the new sorting column.
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        ' Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        ' The first click on any column sorts ascending.
        If m_SortingColumn Is Nothing Then
            ' New column. Sort ascending.
            sort_order = SortOrder.Ascending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Clicking the same column again toggles the order. A header starting with "> " is
                ' currently ascending, so the new order is descending; a header starting with "< "
                ' switches back to ascending.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                ' Switching to a different column always restarts in ascending order.
                sort_order = SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text =
                m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        ' The marker is added after the old one is removed, so a header never carries two markers.
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        lsbStudent.ListViewItemSorter =
            New clsListviewSorter(e.Column, sort_order)

        ' Sort.
        lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Writes the view's figure into TotalBill, then reloads both boxes for the same student. The
    ''' difference is set to 0 directly rather than recomputed.
    ''' </summary>
    Private Sub btnFix_Click(sender As System.Object, e As System.EventArgs) Handles btnFix.Click
        Call FixDifference()
        GetTotalFees(lblStudentID.Text)
        GetTotalBill(lblStudentID.Text)
        rtbDifference.Text = 0
        MsgBox("Issue Fixed", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub

    Private Sub FixDifference()
        Dim strSQL As String
        ' Copies the value currently in rtbTotalBill into TotalBill.feedue for the student in
        ' lblStudentID, so both controls must still belong to the same selection. For example,
        ' 1200 against 1000 sets TotalBill to 1000.
        strSQL = "UPDATE TotalBill SET feedue=" & DBNum(rtbTotalBill.Text) & " WHERE StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(strSQL)
    End Sub
End Class
