' Lets a user find a student by class, by ID or by name, see that student's fee and bill totals,
' and reset the student's billing records to zero. Form load fills the class combo. Choosing a
' class or running a search fills lsbStudent. Selecting a row, whether by click or by the
' navigation buttons, copies the student into the labels and loads both totals through
' GetTotalFees and GetTotalBill. btnFix then works on whatever ID is in lblStudentID, so a student
' must be selected before the reset.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Net.Mail
Imports WebCam_Capture
Imports System.Windows
Imports System.Web.HttpUtility
Imports System.Security.Cryptography
Imports System.Drawing.Printing

Public Class frmClearBillFees
    ''' <summary>
    ''' Shared logger that every catch block in the form writes to.
    ''' </summary>
    Dim el As New ErrorLogger

    Private Sub frmClearBillFees_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' GetClass only fills cboClass. Loading the student list waits for cboClass's
        ' SelectedIndexChanged.
        GetClass()
    End Sub
    ''' <summary>
    ''' Clears the label and box before querying, so a student with no TotalBill row is left showing
    ''' empty text. The selection handler later reads that empty text as zero. If several rows
    ''' match, the loop overwrites each time and the last row's values stay.
    ''' </summary>
    Private Sub GetTotalFees(ByVal StudentID As String)
        Dim strSQL As String
        Dim myReader As SqlDataReader
        Dim fromID = 1
        Try
            lblFeeID.Text = String.Empty
            rtbTotalFees.Text = String.Empty
            strSQL = "SELECT id,feedue FROM TotalBill WHERE StudentID=" & DBText(StudentID)
            myReader = CreateReader(strSQL)
            Do While myReader.Read
                lblFeeID.Text = DBGetInteger(myReader("ID"))
                rtbTotalFees.Text = DBGetDecimal(myReader("feedue"))
            Loop
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            Dim ErrorMessage As String
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            ' If CreateReader itself threw, myReader is still Nothing, so it is closed only when
            ' it was actually opened.
            If Not (myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Administrators get every class flagged isshow='Yes' except ClassIDs 233 and 234. Any other
    ''' user gets only the classes linked to CurrentStaffID through StaffSubject. EndUpdate is
    ''' repeated in the catch so the combo is not left suspended after a failure.
    ''' </summary>
    Private Sub GetClass()
        cboClass.BeginUpdate()
        Dim strSQL As String
        Dim TempID As String
        Dim myReader As SqlDataReader
        Try
            If LoggedInGroupID = enGroupID.Group_Administrator Then
                strSQL = "SELECT Class.classname,Class.ClassID FROM Class  WHERE isshow='Yes' AND (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY Class.classname asc"
            Else
                strSQL = "SELECT Class.classname,Class.ClassID FROM Class INNER JOIN StaffSubject ON Class.ClassID = StaffSubject.Form WHERE StaffSubject.staffID=" & CurrentStaffID & " ORDER BY Class.classname asc"
            End If
            myReader = CreateReader(strSQL)
            Do While myReader.Read
                ' The StaffSubject join can return one row per matching subject for the same
                ' class. A row is skipped when its ClassID equals the previous row's. Example:
                ' ClassIDs arriving as 5, 5, 7 add 5 and 7. TempID starts as Nothing, which
                ' compares unequal to any non-empty ID, so the first row is always added.
                If TempID <> myReader("ClassID").ToString Then
                    cboClass.Items.Add(New ListItemData(myReader("classname"), CInt(myReader("ClassID"))))
                    TempID = myReader("ClassID").ToString
                End If
            Loop
            myReader.Close()
            myReader = Nothing
            cboClass.EndUpdate()
        Catch ex As Exception
            cboClass.EndUpdate()
            Dim ErrorMessage As String
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not (myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds lsbStudent from scratch for one class, ordered by last name. Column 0 is student_id
    ''' and column 1 is "Last First", matching the layout the selection handler reads.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Dim strSQL As String
        Dim myReader As SqlDataReader
        Dim newItem As ListViewItem
        lsbStudent.Items.Clear()
        Try
            strSQL = "SELECT student_id,firstname,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"
            myReader = CreateReader(strSQL)
            Do While myReader.Read
                newItem = lsbStudent.Items.Add(myReader("student_id").ToString)
                newItem.SubItems.Add(myReader("LastName").ToString & " " & myReader("FirstName").ToString)
            Loop
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            Dim ErrorMessage As String
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not (myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Passing "StudentID" does an exact match on rtbIndexNo. Any other value searches by name:
    ''' both names filled filters on both; only the first name filled filters on first name; every
    ''' other case, including both empty, filters on last name alone. The query set first is
    ''' replaced in every branch.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim strSQL As String
        Dim myReader As SqlDataReader
        Dim newItem As ListViewItem
        lsbStudent.Items.Clear()
        Try
            strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                If (rtbFirstName.Text <> "") And (rtbLastName.Text <> "") Then
                    strSQL = "SELECT student_id,FirstName,LastName,middlenames,PhoneSMS FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf (rtbFirstName.Text <> "") And (rtbLastName.Text = "") Then
                    strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            myReader = CreateReader(strSQL)
            Do While myReader.Read
                newItem = lsbStudent.Items.Add(myReader("student_id").ToString)
                ' The name subitem here adds middle names, giving "Last First Middle". Column 1
                ' still holds the name, so the selection handler picks it up unchanged.
                newItem.SubItems.Add(myReader("LastName").ToString & " " & myReader("FirstName").ToString & " " & myReader("middlenames").ToString)
                newItem.SubItems.Add(DBGetText(myReader("PhoneSMS").ToString))
            Loop
            ' HasRows still reports whether the result had rows after the loop has read them all,
            ' so an empty search ends with an empty list plus this message.
            If Not myReader.HasRows Then
                MsgBox("No Records found", vbInformation, "ElneTec")
            End If
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            Dim ErrorMessage As String
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            If Not (myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same clear-then-fill pattern as GetTotalFees, but reads from vwTotalBill and fills only
    ''' rtbTotalBill, with the last matching row winning.
    ''' </summary>
    Private Sub GetTotalBill(ByVal StudentID As String)
        Dim strSQL As String
        Dim myReader As SqlDataReader
        Dim fromID = 1
        Try
            rtbTotalBill.Text = String.Empty
            strSQL = "SELECT feedue FROM vwTotalBill WHERE StudentID=" & DBText(StudentID)
            myReader = CreateReader(strSQL)
            Do While myReader.Read
                rtbTotalBill.Text = DBGetDecimal(myReader("feedue"))
            Loop
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            Dim ErrorMessage As String
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ErrorMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            If Not (myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Each selected item overwrites the labels and both boxes, so with several selected the last
    ''' one is what shows. Both loaders run before the boxes are read. Empty text becomes 0;
    ''' otherwise CDec parses the displayed text, for example "150.00" becomes 150.00.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim slvItem As ListViewItem
        Dim slvColl As ListView.SelectedListViewItemCollection
        Dim TotalFee As Decimal
        Dim TotalBill As Decimal
        slvColl = lsbStudent.SelectedItems
        If (slvColl.Count > 0) Then
            For Each slvItem In slvColl
                lblStudentID.Text = slvItem.Text
                lblStudentName.Text = slvItem.SubItems(1).Text
                GetTotalFees(slvItem.Text)
                GetTotalBill(slvItem.Text)
                If rtbTotalFees.Text = String.Empty Then
                    TotalFee = 0
                Else
                    TotalFee = CDec(rtbTotalFees.Text)
                End If

                If rtbTotalBill.Text = String.Empty Then
                    TotalBill = 0
                Else
                    TotalBill = CDec(rtbTotalBill.Text)
                End If

            Next
        End If
    End Sub
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Works from the first selected index. "previous" at index 0 and "next" at the last index do
    ''' nothing. Example: with 5 items and index 3 selected, "next" selects index 4; pressing it
    ''' again at 4 changes nothing. Selecting the neighbour raises SelectedIndexChanged, which
    ''' reloads the labels and totals.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        Dim Id As Integer
        Dim previous As Integer
        Dim nextnumber As Integer
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        Id = lsbStudent.SelectedIndices.Item(0)
        If Id = -1 Then Exit Sub
        If Not (Id = 0) Then
            If move = "previous" Then
                previous = Id - 1
                lsbStudent.Items(previous).Selected = True
            End If
        End If
        If Not (Id = lsbStudent.Items.Count - 1) Then
            If move = "next" Then
                nextnumber = Id + 1
                lsbStudent.Items(nextnumber).Selected = True
            End If
        End If
    End Sub
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        ' The guard avoids indexing into an empty list. Otherwise the last item is selected, which
        ' fires the selection handler.
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim last As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items(last).Selected = True
    End Sub
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        ' Same empty-list guard as btnLast, then selects item 0.
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(0).Selected = True
    End Sub
    Private Sub btnSearchName_Click(sender As Object, e As EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(sender As Object, e As EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub rtbIndexNo_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    Private Sub rtbFirstName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the first-name box only moves focus. The name search runs on Enter in the
            ' last-name box or from the button.
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub cboSelectClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        Dim CurrentClass As String
        ' Each class change replaces the whole student list with the students of the newly chosen
        ' class.
        CurrentClass = DBCombo(cboClass)
        GetStudentInClass(CurrentClass)
    End Sub
    ''' <summary>
    ''' Remembers the header that currently carries the two-character "&gt; " or "&lt; " marker, so
    ''' the marker can be stripped on the next column click.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Clicking a new column sorts it ascending. Clicking the same column again flips the order
    ''' based on its marker: "&gt; " becomes descending and "&lt; " becomes ascending. Example:
    ''' "Name" shows "&gt; Name" ascending, then "&lt; Name" descending, then "&gt; Name" again.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object,
    ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
    Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader =
        lsbStudent.Columns(e.Column)
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            sort_order = SortOrder.Ascending
        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                sort_order = SortOrder.Ascending
            End If
            ' Substring(2) assumes the stored header still starts with the marker added below.
            ' Removing it first keeps markers from stacking on repeated clicks.
            m_SortingColumn.Text =
            m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " + m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " + m_SortingColumn.Text
        End If
        ' Installing the sorter with the clicked column index and order, then calling Sort,
        ' reorders the current rows in place without re-querying.
        lsbStudent.ListViewItemSorter =
        New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()
    End Sub

    Private Sub btnFix_Click(sender As Object, e As EventArgs) Handles btnFix.Click
        ' The boxes are cleared rather than reloaded, so they stay empty until the student is
        ' selected again.
        FixFee()
        rtbTotalBill.Clear()
        rtbTotalFees.Clear()
        MsgBox("Issue Fixed", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub

    ''' <summary>
    ''' Deletes every tblStudentBill, feespaid and tblStudentCredit row for the student in
    ''' lblStudentID. It then zeroes feedue and amountpaid on the student's TotalBill row instead of
    ''' deleting it, so GetTotalFees afterwards reads 0 for that student. Each statement goes
    ''' through its own ExecuteSQL call, in this order.
    ''' </summary>
    Private Sub FixFee()
        Dim StrSQL As String
        StrSQL = "DELETE tblStudentBill  WHERE StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(StrSQL)
        StrSQL = "DELETE feespaid  WHERE StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(StrSQL)
        StrSQL = "DELETE tblStudentCredit  WHERE StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(StrSQL)
        StrSQL = "UPDATE TotalBill SET feedue=" & DBNum(0) & ",amountpaid=" & DBNum(0) & " WHERE StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(StrSQL)
    End Sub
End Class
