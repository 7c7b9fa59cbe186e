' Lets a user give continuous-assessment records that have no class yet (CLASS = -1) the class
' chosen on the form, for one term and academic year. On load the class and academic-year combos
' are filled from the database. Picking a class lists that class's students in lsbStudent.
' Selecting students after a term is chosen runs Populateform to update each student's assessment
' rows, then drops those students from the list. The expected order is therefore class, term and
' year, then students. Clicking a list column re-sorts it through clsListviewSorter.
Option Explicit On
Option Strict On
Public Class frmUpdateStudentClassCA

    ''' <summary>
    ''' Used only by GetStudentInClass to record failures before they are shown to the user.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Header that currently carries the sort marker; Nothing until the first column click.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader

    Private Password As String
    Private SenderName As String
    Private UserName As String

    Private Sub frmUpdateStudentClassCA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Only the combos are filled here; the student list stays empty until a class is picked.
        GetClass()
        GetAcademicYear()

    End Sub

    Private Sub GetStudentInClass(ByVal classname As String)

        Dim sSQL As String
        Dim rs As SqlClient.SqlDataReader = Nothing

        lsbStudent.Items.Clear()

        Try
            ' The value from the class combo goes through DBNum and is matched against
            ' student.class. Rows come back by first name, descending.
            sSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"
            rs = CreateReader(sSQL)

            Dim a As ListViewItem
            Dim I As Short
            Do While rs.Read = True
                a = lsbStudent.Items.Add(rs.Item("student_id").ToString())
                a.SubItems.Add(rs.Item("FirstName").ToString() & " " & rs.Item("middlenames").ToString() & " " & rs.Item("LastName").ToString())

                I += CShort(1)
            Loop
            rs.Close()
            rs = Nothing
            Exit Sub

        Catch exp As Exception
            el.WriteToErrorLog(exp.Message, exp.StackTrace, "Error")
            Dim err As String = exp.Message & ControlChars.NewLine & exp.StackTrace & ControlChars.NewLine & "Error"
            MsgBox(err, MsgBoxStyle.Critical)
            ' The reader may still be Nothing if CreateReader itself threw, so it is closed only
            ' when it was created.
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
        End Try
    End Sub

    Private Sub GetClass()
        Dim rs As SqlClient.SqlDataReader
        Dim sSQL As String

        ' Only classes flagged ISSHOW='Yes' are listed, apart from two class IDs excluded by
        ' value. Each item keeps the name for display and the ID alongside it.
        sSQL = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"

        rs = CreateReader(sSQL)
        Do While rs.Read
            cboSelectClass.Items.Add(New ListItemData(CStr(rs("classname")), CInt(rs("classID"))))
        Loop

        rs.Close()
        rs = Nothing

    End Sub

    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        Dim classname As String

        ' Every change of class reloads the list from scratch, discarding any students not yet
        ' processed.
        classname = DBCombo(cboSelectClass)
        GetStudentInClass(classname)
    End Sub

    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick

        ' Get the new sorting column.
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        ' Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            ' New column. Sort ascending.
            sort_order = System.Windows.Forms.SortOrder.Ascending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Same column. Switch the sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        ' The marker records the current order. For example, the first click on Name gives ">
        ' Name" (ascending); a second click strips two characters and gives "< Name" (descending);
        ' a third click returns to "> Name". Substring(2) relies on every marked header having
        ' this two-character prefix.
        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' Sort.
        lsbStudent.Sort()

    End Sub

    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged

        ' Populateform filters by cboTerm.Text, so an empty term would match no rows. Clearing the
        ' selection raises this event again with nothing selected; the guard then passes and
        ' Populateform does nothing.
        If lsbStudent.SelectedItems.Count > 0 AndAlso String.IsNullOrEmpty(cboTerm.Text) Then
            MsgBox("Please select a term first.", MsgBoxStyle.Exclamation)
            lsbStudent.SelectedItems.Clear()
            Exit Sub
        End If
        ' The update runs before the removal, so it still sees the selected students. Removing
        ' them afterwards keeps the same students from being processed twice.
        Populateform()
        For Each itm As ListViewItem In lsbStudent.SelectedItems
            lsbStudent.Items.Remove(itm)
        Next

    End Sub


    Private Sub GetAcademicYear()

        Dim sSQL As String
        Dim rs As SqlClient.SqlDataReader

        ' BeginUpdate/EndUpdate stop the combo redrawing while it is refilled.
        cboAcademicYear.BeginUpdate()
        cboAcademicYear.Items.Clear()

        sSQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"


        rs = CreateReader(sSQL)
        Do While rs.Read
            cboAcademicYear.Items.Add(CStr(rs("academicyear").ToString))
        Loop

        rs.Close()
        rs = Nothing
        cboAcademicYear.EndUpdate()
        ' Because of the DESC ordering, index 0 is the latest academic year. If the Year table is
        ' empty, this setter throws.
        cboAcademicYear.SelectedIndex = 0
    End Sub
    Private Sub Populateform()

        Dim lsbSubItem As ListViewItem
        Dim sSQL As String
        Dim n As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems

        If n.Count > 0 Then
            For Each lsbSubItem In n
                ' One UPDATE is sent per selected student. Only rows still at CLASS = -1 are
                ' changed, so records that already have a class are untouched, and repeating the
                ' same selection changes nothing further.
                sSQL = "UPDATE CONTINUOUSASSESSMENT SET CLASS=" & DBCombo(cboSelectClass) & " WHERE Student_ID=" & DBText(lsbSubItem.Text) & " AND TERM = " &
                    DBText(cboTerm.Text) & " AND CLASS = -1  AND ACADEMICYEAR = " & DBText(cboAcademicYear.Text)
                ExecuteSQL(sSQL)
            Next
        End If

    End Sub

End Class
