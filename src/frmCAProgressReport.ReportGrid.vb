' Fills and maintains the progress-report grid for the student picked in the list. Selecting a
' student copies the ID, name and chosen class into labels, then reloads the report and remarks.
' Changing the term, academic year or month reloads only the report. Helpers look up a class id by
' name, or check whether a saved row already exists for the current year, term, student and month
' in one of six per-level tables. Grid rows hold a remark plus either three Yes/No flags shown as
' check boxes or one text value in column 5. Option Compare Text makes every string comparison
' here case-insensitive.
Option Compare Text
Imports DataGridViewAutoFilter
Imports System.Drawing.Image
Partial Public Class frmCAProgressReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the classid whose classname matches, or 0 when no class matches; the reader is
    ''' closed before the value is returned.
    ''' </summary>
    Private Function GetClassID(ByVal classname As String) As Integer

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim classid As Integer

        classid = 0

        SQL = "SELECT classid FROM class WHERE classname=" & DBText(classname)
        dtr = CreateReader(SQL)
        ' If several rows share the name, each pass overwrites classid, so the last row read is
        ' the one returned.
        While dtr.Read
            classid = DBGetInteger(dtr("classid"))
        End While
        dtr.Close()
        dtr = Nothing

        Return classid

    End Function

    ''' <summary>
    ''' Item text is taken as the student ID and the first subitem as the name; with several items
    ''' selected, each one reloads in turn and the labels end on the last, and clearing the
    ''' selection does nothing.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged

        Dim objItem As ListViewItem
        Dim objSelected As ListView.SelectedListViewItemCollection

        objSelected = Me.lsbStudent.SelectedItems
        For Each objItem In objSelected

            lblStudentID.Text = objItem.Text
            lblStudentName.Text = objItem.SubItems(1).Text
            lblClass.Text = cboSelectClass.Text
            ' The CAHasrows checks read lblStudentID, so the labels are set before any reload
            ' runs.
            GetProgressReport()
            GetRemarks()

        Next

    End Sub

    ''' <summary>
    ''' True when tblPrintProgressReport_NL holds at least one row for the selected academic year,
    ''' term, labelled student and month, the month being matched against the types100 column.
    ''' </summary>
    Private Function CAHasrows_NL() As Boolean

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim sqlID As Boolean

        sqlID = False

        SQL = "SELECT ID FROM tblPrintProgressReport_NL WHERE academicyear=" & DBText(cboAcademicYear.Text) & _
                                                                " AND term=" & DBText(cboTerm.Text) & _
                                                                " AND  studentid=" & DBText(lblStudentID.Text) & _
                                                                " AND types100=" & DBText(cboMonth.Text)
        dtr = CreateReader(SQL)
        ' HasRows only tests for existence, so no row is actually read.
        sqlID = dtr.HasRows
        dtr.Close()
        dtr = Nothing

        Return sqlID

    End Function

    ''' <summary>
    ''' Same existence check as CAHasrows_NL, against the NU table.
    ''' </summary>
    Private Function CAHasrows_NU() As Boolean

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim sqlID As Boolean

        sqlID = False

        SQL = "SELECT ID FROM tblPrintProgressReport_NU WHERE academicyear=" & DBText(cboAcademicYear.Text) & _
                                                                " AND term=" & DBText(cboTerm.Text) & _
                                                                " AND  studentid=" & DBText(lblStudentID.Text) & _
                                                                " AND types100=" & DBText(cboMonth.Text)
        dtr = CreateReader(SQL)
        sqlID = dtr.HasRows
        dtr.Close()
        dtr = Nothing

        Return sqlID

    End Function

    ''' <summary>
    ''' Same existence check as CAHasrows_NL, against the KG1 table.
    ''' </summary>
    Private Function CAHasrows_KG1() As Boolean

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim sqlID As Boolean

        sqlID = False

        SQL = "SELECT ID FROM tblPrintProgressReport_KG1 WHERE academicyear=" & DBText(cboAcademicYear.Text) & _
                                                                " AND term=" & DBText(cboTerm.Text) & _
                                                                " AND  studentid=" & DBText(lblStudentID.Text) & _
                                                                " AND types100=" & DBText(cboMonth.Text)
        dtr = CreateReader(SQL)
        sqlID = dtr.HasRows
        dtr.Close()
        dtr = Nothing

        Return sqlID

    End Function

    ''' <summary>
    ''' Same existence check as CAHasrows_NL, against the PK table.
    ''' </summary>
    Private Function CAHasrows_PK() As Boolean

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim sqlID As Boolean

        sqlID = False

        SQL = "SELECT ID FROM tblPrintProgressReport_PK WHERE academicyear=" & DBText(cboAcademicYear.Text) & _
                                                                " AND term=" & DBText(cboTerm.Text) & _
                                                                " AND  studentid=" & DBText(lblStudentID.Text) & _
                                                                " AND types100=" & DBText(cboMonth.Text)
        dtr = CreateReader(SQL)
        sqlID = dtr.HasRows
        dtr.Close()
        dtr = Nothing

        Return sqlID

    End Function

    ''' <summary>
    ''' Same existence check as CAHasrows_NL, against the KG2 table.
    ''' </summary>
    Private Function CAHasrows_KG2() As Boolean

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim sqlID As Boolean

        sqlID = False

        SQL = "SELECT ID FROM tblPrintProgressReport_KG2 WHERE academicyear=" & DBText(cboAcademicYear.Text) & _
                                                                " AND term=" & DBText(cboTerm.Text) & _
                                                                " AND  studentid=" & DBText(lblStudentID.Text) & _
                                                                " AND types100=" & DBText(cboMonth.Text)
        dtr = CreateReader(SQL)
        sqlID = dtr.HasRows
        dtr.Close()
        dtr = Nothing

        Return sqlID

    End Function

    ''' <summary>
    ''' Same existence check as CAHasrows_NL, against the PR table.
    ''' </summary>
    Private Function CAHasrows_PR() As Boolean

        Dim dtr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim sqlID As Boolean

        sqlID = False

        SQL = "SELECT ID FROM tblPrintProgressReport_PR WHERE academicyear=" & DBText(cboAcademicYear.Text) & _
                                                                " AND term=" & DBText(cboTerm.Text) & _
                                                                " AND  studentid=" & DBText(lblStudentID.Text) & _
                                                                " AND types100=" & DBText(cboMonth.Text)
        dtr = CreateReader(SQL)
        sqlID = dtr.HasRows
        dtr.Close()
        dtr = Nothing

        Return sqlID

    End Function

    ''' <summary>
    ''' Appends one row with a blank column 0, the remark in column 1 and check boxes in columns 2
    ''' to 4; a flag is True only when its argument equals "Yes" in any letter case, so "No" or an
    ''' empty string both give False.
    ''' </summary>
    Private Sub UpdateDataGrid(ByVal remarkdata As String, ByVal outstanding As String, ByVal achieved As String, ByVal need As String)

        ' An empty remark adds no row at all, whatever the flags say.
        If remarkdata = String.Empty Then Exit Sub

        Dim newRow As DataGridViewRow = New DataGridViewRow
        ' CreateCells sizes the row to the grid's current columns, so the grid must already have
        ' the columns that Cells(4) addresses.
        newRow.CreateCells(dgvProgressReport)

        With newRow
            .Cells(0).Value = ""
            .Cells(1).Value = remarkdata
            .Cells(2).Value = IIf(outstanding = "Yes", True, False)
            .Cells(3).Value = IIf(achieved = "Yes", True, False)
            .Cells(4).Value = IIf(need = "Yes", True, False)
        End With

        dgvProgressReport.Rows.Add(newRow)

    End Sub

    ''' <summary>
    ''' Appends a remark row whose column 5 receives the outstanding text as is, leaving the
    ''' check-box cells unset; an empty remark adds nothing, and the grid needs at least six
    ''' columns.
    ''' </summary>
    Private Sub UpdateDataGridCombo(ByVal remarkdata As String, ByVal outstanding As String, ByVal achieved As String, ByVal need As String)

        If remarkdata = String.Empty Then Exit Sub

        Dim newRow As DataGridViewRow = New DataGridViewRow
        newRow.CreateCells(dgvProgressReport)

        With newRow
            .Cells(0).Value = ""
            .Cells(1).Value = remarkdata
            .Cells(5).Value = outstanding
        End With

        dgvProgressReport.Rows.Add(newRow)

    End Sub

    ''' <summary>
    ''' Each of these three selectors reloads the report directly.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged

        GetProgressReport()

    End Sub

    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged

        GetProgressReport()

    End Sub

    Private Sub cboMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonth.SelectedIndexChanged

        GetProgressReport()

    End Sub

    Private Sub dgvProgressReport_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProgressReport.CellContentClick

    End Sub

    ''' <summary>
    ''' Makes columns 2, 3 and 4 act like option buttons within a row: when one becomes True the
    ''' other two are set False, so ticking column 3 clears columns 2 and 4.
    ''' </summary>
    Private Sub dgvProgressReport_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProgressReport.CellValueChanged

        If dgvProgressReport.RowCount > 0 Then
            Dim chk_0 As Integer = 2
            Dim chk_1 As Integer = 3
            Dim chk_2 As Integer = 4

            If e.ColumnIndex = chk_0 Or e.ColumnIndex = chk_1 Or e.ColumnIndex = chk_2 Then
                ' The cell value is converted to Boolean here, so a check-box column is assumed.
                Dim istrue As Boolean = dgvProgressReport.Item(e.ColumnIndex, e.RowIndex).Value
                ' Unticking leaves the other two unchanged, so a row may end with no box ticked;
                ' the False values written below raise this event again but stop here.
                If istrue Then

                    If e.ColumnIndex = chk_0 Then

                        dgvProgressReport.Rows(e.RowIndex).Cells(3).Value = False
                        dgvProgressReport.Rows(e.RowIndex).Cells(4).Value = False

                    ElseIf e.ColumnIndex = chk_1 Then

                        dgvProgressReport.Rows(e.RowIndex).Cells(2).Value = False
                        dgvProgressReport.Rows(e.RowIndex).Cells(4).Value = False

                    ElseIf e.ColumnIndex = chk_2 Then

                        dgvProgressReport.Rows(e.RowIndex).Cells(2).Value = False
                        dgvProgressReport.Rows(e.RowIndex).Cells(3).Value = False

                    End If

                End If
            End If

        End If


    End Sub


    ''' <summary>
    ''' Exceptions are suppressed only for formatting and preferred-size errors, such as a value the
    ''' column cannot display; errors in other contexts keep the grid's default handling.
    ''' </summary>
    Private Sub dgvProgressReport_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvProgressReport.DataError

        If e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize Then
            e.ThrowException = False
        End If

    End Sub


    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub


End Class
