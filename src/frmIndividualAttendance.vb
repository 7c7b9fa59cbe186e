' Looks up and shows one student's weekly attendance. On load the class list and the academic-year
' list are filled from the database. Choosing a class fills the student list, and selecting a
' student loads that student's weekly rows into the grid. The attendance query also reads the
' current term and academic-year combo text, so both should be set before a student is picked.
Imports System.Data.SqlClient

Public Class frmIndividualAttendance

    ''' <summary>
    ''' Used only by the error path of GetAttendance.
    ''' </summary>
    Dim el As New ErrorLogger

    Private Sub frmIndividualAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetClasses()
        GetAcademicYear()
    End Sub


    Private Sub GetAcademicYear()
        Dim sql As String
        Dim rd As SqlDataReader

        ' Clearing first means a repeat call does not duplicate the years.
        cboAcademicYear.Items.Clear()

        ' DISTINCT gives one entry per year, and DESC puts the latest year at the top.
        sql = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"

        rd = CreateReader(sql)

        Do While rd.Read
            cboAcademicYear.Items.Add(rd.Item("academicyear").ToString)
        Loop
        rd.Close()
        rd = Nothing
    End Sub

    Private Sub GetAttendance(ByVal StudentID As String)
        Dim strSQL As String
        Dim rdData As SqlDataReader

        Try
            ' Term and year come from the combo text, so rows only appear once the selected values
            ' match the stored ones.
            strSQL = "SELECT * FROM tblweeklyattendance " & _
            " WHERE StudentID=" & DBText(StudentID) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)

            rdData = CreateReader(strSQL)

            ' The grid is cleared before the rows for this student are added.
            dgvAttendance.Rows.Clear()
            Do While rdData.Read()
                Dim NewRow As New DataGridViewRow
                NewRow.CreateCells(dgvAttendance)

                With NewRow
                    ' Column order is fixed: cell 0 holds the week label and cells 1 to 5 hold the
                    ' five day values, so the grid needs at least six columns.
                    .Cells(0).Value = DBGetText(rdData.Item("WeekName"))
                    .Cells(1).Value = DBGetInteger(rdData.Item("Day1"))
                    .Cells(2).Value = DBGetInteger(rdData.Item("Day2"))
                    .Cells(3).Value = DBGetInteger(rdData.Item("Day3"))
                    .Cells(4).Value = DBGetInteger(rdData.Item("Day4"))
                    .Cells(5).Value = DBGetInteger(rdData.Item("Day5"))

                End With

                dgvAttendance.Rows.Add(NewRow)
            Loop

            rdData.Close()
            rdData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim objstreamwrite As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(objstreamwrite)
            If rdData IsNot Nothing Then
                rdData.Close()
                rdData = Nothing
            End If
        End Try
    End Sub


    Private Sub GetClasses()
        Dim rdData As SqlDataReader
        Dim strSQL As String

        ' Two class IDs are excluded, and only classes flagged for display are listed, sorted by
        ' name.
        strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> '233' AND ClassID <> '234' AND Isshow='Yes' ORDER BY CLASSNAME asc"
        rdData = CreateReader(strSQL)
        Do While rdData.Read
            cboClass.Items.Add(New ListItemData(rdData.Item("classname"), rdData.Item("classID")))

        Loop
        rdData.Close()
        rdData = Nothing
    End Sub


    Private Sub GetStudentInClass(ByVal classname As String)
        Dim studentid As String
        Dim rdData As SqlDataReader
        Dim strSQL As String
        Dim ListItem As ListViewItem

        lsbStudent.Items.Clear()

        ' Any error jumps to L0, which reports it and then closes the reader.
        On Error GoTo L0

        strSQL = "SELECT student_id,lastname,firstname,middlenames FROM student WHERE class=" & DBCombo(cboClass) & " ORDER BY lastname asc"
        rdData = CreateReader(strSQL)
        Do While rdData.Read
            ' The item text is the student ID, which the selection handler passes to
            ' GetAttendance.
            ListItem = lsbStudent.Items.Add(DBGetText(rdData.Item("student_id")))

            ' The display name is built in the order first, middle, last, with single spaces
            ' between the parts.
            ListItem.SubItems.Add(rdData.Item("FirstName").ToString & " " & rdData.Item("middlenames").ToString & " " & rdData.Item("LastName").ToString)
        Loop
        rdData.Close()
        rdData = Nothing
        Exit Sub

L0:     GeneralError("Get Student in Class.EditStudentInfo", Err.GetException)

        ' Resume Next stops the cleanup from raising a second error.
        On Error Resume Next
        If rdData IsNot Nothing Then
            rdData.Close()
            rdData = Nothing
        End If
    End Sub

    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim classname As String

        classname = DBCombo(cboClass)

        GetStudentInClass(classname)
    End Sub

    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        If lsbStudent.SelectedItems.Count > 0 Then
            ' GetAttendance clears the grid on each call, so when several students are selected
            ' only the last one's rows remain.
            For Each ListItem As ListViewItem In lsbStudent.SelectedItems
                GetAttendance(ListItem.Text)
            Next
        End If
    End Sub
End Class
