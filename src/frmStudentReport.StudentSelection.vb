Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmStudentReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header labels (ID, name, class, class size, programme) and the hidden parent labels
    ''' that SaveFormDataForPrint writes to PrintStudentReport. The father is used when there is one,
    ''' otherwise the mother.
    ''' </summary>
    ''' <summary>
    ''' Fills the class, year, term and value lists and reads the attendance total SaveFormData
    ''' writes as OutOf. With Tag "Add" (Add / Modify Conduct, ...) the entry boxes and Save show
    ''' instead of the read-only labels, as GetAttendance and GetConduct fill them.
    ''' </summary>
    Private Sub frmStudentReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        el = New ErrorLogger
        GetIcons()
        ' Each entry pairs the displayed class name with its classID, and only classes flagged
        ' ISSHOW='Yes' are offered.
        Dim dr As SqlDataReader = CreateReader("SELECT classID,ClassName FROM CLASS WHERE ISSHOW='Yes' ORDER BY ClassName")
        While dr.Read
            cboClass.Items.Add(New ListItemData(dr("ClassName"), dr("classID")))
        End While
        dr.Close()
        ' Only the year list is cleared before filling, and the value lists below are appended to
        ' as they are loaded.
        cboAcademicYear.Items.Clear()
        FillList(cboAcademicYear, "SELECT DISTINCT academicyear FROM Year ORDER BY AcademicYear DESC")
        FillList(cboConduct, "SELECT Conduct_Data FROM tblConductValues")
        FillList(cboInterest, "SELECT Interest_Data FROM tblInterestValues")
        FillList(cboRemark1, "SELECT Remark_Data FROM tblRemarkValues")
        ' Both remark lists are filled from the same table, so they offer identical choices.
        FillList(cboRemark2, "SELECT Remark_Data FROM tblRemarkValues")
        GetTotalAttendance()
        ' Tag is an Object, so this is a late-bound comparison that Option Compare Text makes
        ' case-insensitive. A Tag of Nothing compares unequal to "Add", which leaves the form in
        ' its read-only layout.
        Dim add As Boolean = Me.Tag = "Add"
        ' The entry controls and the labels below are shown in opposite states, so exactly one of
        ' each pair of attendance, conduct, interest and remark fields is visible.
        For Each c As Control In New Control() {txtAttendance, cboConduct, cboInterest, cboRemark1, cboRemark2, btnSave}
            c.Visible = add
        Next
        For Each c As Control In New Control() {lblAttendancetext, lblConduct, lblInterest, lblClassTeacherRemark, lblHeadMasterRemarks}
            c.Visible = Not add
        Next
        ' Term and year are set last, after the year list has been filled from the Year table.
        cboTerm.Text = General.CurrentTerm
        cboAcademicYear.Text = General.CurrentAcademicYear
    End Sub

    ''' <summary>
    ''' Reads only the first column of each row and appends its text, so calling it twice on the
    ''' same list duplicates every entry.
    ''' </summary>
    Private Sub FillList(ByVal list As ComboBox, ByVal sql As String)
        Dim dr As SqlDataReader = CreateReader(sql)
        While dr.Read
            list.Items.Add(DBGetText(dr(0)))
        End While
        dr.Close()
    End Sub

    ''' <summary>
    ''' The ID label is set from the argument before querying, so when no row matches it still shows
    ''' the requested ID while the other header labels keep whatever they held. Only the parent name
    ''' and postal address are reset.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim strsql As String
        Dim objDataReader As SqlClient.SqlDataReader
        Dim rr1 As Boolean
        Dim rr2 As Boolean
        Try
            lblStudentID.Text = StudentID
            lblParentName.Text = ""
            lblPostalAddress.Text = ""
            strsql = "SELECT * FROM vwStudentClass WHERE student_id=" & General.DBText(StudentID)
            objDataReader = General.CreateReader(strsql)
            ' If the view returns several rows for the student, the last row read sets every
            ' label.
            Do Until objDataReader.Read = False
                lblStudentID.Text = General.DBGetText(objDataReader("student_id"))
                lblStudentName.Text = General.DBGetText(objDataReader("LastName")) & " " _
                & General.DBGetText(objDataReader("FirstName")) & " " & General.DBGetText(objDataReader("middlenames"))
                lblClass.Text = General.DBGetText(objDataReader("ClassName"))
                lblClassSize.Text = General.DBGetText(objDataReader("no_on_roll"))
                lblProgramme.Text = General.DBGetText(objDataReader("Program_name"))
                ' This parent ID drives both lookups below, so they run against the last row's
                ' value.
                lblParentID.Text = General.DBGetText(objDataReader("ParentID"))
                ' Replace with Start 1 and Count 1 removes the first "0" it finds, and "233" is
                ' prefixed. For example, "0201234567" becomes "233201234567".
                PhoneNum = "233" & Replace(General.DBGetText(objDataReader("PhoneSMS")), 0, "", 1, 1)
            Loop
            objDataReader.Close()
            objDataReader = Nothing

            ' These two queries only test whether a father or mother record exists, using HasRows
            ' without reading a row.
            strsql = "SELECT Stu_ParentID FROM vwStudentFather WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
            objDataReader = General.CreateReader(strsql)
            rr1 = objDataReader.HasRows
            objDataReader.Close()
            objDataReader = Nothing

            strsql = "SELECT Stu_ParentID FROM vwStudentMother WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
            objDataReader = General.CreateReader(strsql)
            rr2 = objDataReader.HasRows
            objDataReader.Close()
            objDataReader = Nothing

            ' The father takes precedence. With neither record, the parent labels stay empty from
            ' the reset above.
            If rr1 Then
                strsql = "SELECT F_Title,FatherFirstName,FatherLastName,F_PostalAddress FROM vwStudentFather WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
                objDataReader = General.CreateReader(strsql)
                Do Until objDataReader.Read = False
                    lblParentName.Text = General.DBGetText(objDataReader("FatherFirstName")) & " " & General.DBGetText(objDataReader("FatherLastName"))
                    lblPostalAddress.Text = General.DBGetText(objDataReader("F_PostalAddress"))
                Loop
                objDataReader.Close()
                objDataReader = Nothing
            ElseIf rr2 Then
                strsql = "SELECT M_Title,MotherFirstName,MotherLastName,M_PostalAddress FROM vwStudentMother WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
                objDataReader = General.CreateReader(strsql)
                Do Until objDataReader.Read = False
                    lblParentName.Text = General.DBGetText(objDataReader("MotherFirstName")) & " " & General.DBGetText(objDataReader("MOtherLastName"))
                    lblPostalAddress.Text = General.DBGetText(objDataReader("M_PostalAddress"))
                Loop
                objDataReader.Close()
                objDataReader = Nothing
            End If

        Catch ex As Exception
            ' Failures are written to the error log and also emailed. The reader is closed only if
            ' one was open when the exception occurred.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Makes the grid visible and empties it ahead of a rebuild. An already empty grid is left
    ''' untouched.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvStudentReport.Visible = True
            If dgvStudentReport.RowCount > 0 Then
                dgvStudentReport.Rows.Clear()
                ' Re-enabling row adding brings back the blank new-row placeholder after the
                ' clear. GetReport then writes "CORE" into row 0.
                dgvStudentReport.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the class/exam split of the percentage scheme GetReport read from the CA rows
    ''' (PercentageUsed) in the column headers and the hidden labels, and sets the General values the
    ''' printed terminal report takes as Percentage1 and Percentage2.
    ''' </summary>
    Private Sub GetCAPercentage()
        ' Any failure jumps to L0, which reports the error through GeneralError and closes the
        ' reader.
        On Error GoTo L0
        Dim strSQL As String
        Dim dr As SqlDataReader
        ' PercentageUsed is set while GetReport reads the CA rows, so this has to run after
        ' GetReport, as the selection handler does.
        strSQL = "SELECT * FROM percentage WHERE percentage_id=" & DBNum(CStr(PercentageUsed))
        dr = CreateReader(strSQL)
        ' When no percentage row matches, the headers, labels and General values keep their
        ' previous contents. When several match, the last one wins.
        While dr.Read
            ' For example, a percentage1 of 30 and a percentage2 of 70 give the headers "30%
            ' Class" and "70% Exam".
            dgvStudentReport.Columns("colClassTest").HeaderText = DBGetText(dr.Item("percentage1")) & "% Class"
            dgvStudentReport.Columns("colExams").HeaderText = DBGetText(dr.Item("percentage2")) & "% Exam"
            lblPercentage1.Text = DBGetText(dr.Item("percentage1"))
            lblPercentage2.Text = DBGetText(dr.Item("percentage2"))
            General.Percentage1 = DBGetDecimal(dr.Item("percentage1"))
            General.Percentage2 = DBGetDecimal(dr.Item("percentage2"))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub
L0:
        GeneralError("frmStudentReport.GetCAPercentage", Err.GetException)
        ' Resume Next stops an error while closing the reader from re-entering the handler. dr is
        ' still Nothing if CreateReader itself failed.
        On Error Resume Next
        If Not dr Is Nothing Then dr.Close()
        dr = Nothing
    End Sub

    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        GetStudentInClass()
    End Sub

    ''' <summary>
    ''' Lists every student of the selected class by last name. The list is cleared before the
    ''' query, so a failed read leaves it empty or partly filled.
    ''' </summary>
    Private Sub GetStudentInClass()
        Dim SQL As String
        Dim sdr As SqlDataReader
        Dim itm As ListViewItem
        lsbStudent.Items.Clear()
        Try
            SQL = "SELECT student_id,lastname,firstname,middlenames FROM student" & " WHERE class=" & General.DBCombo(cboClass) & " ORDER BY lastname asc"
            sdr = General.CreateReader(SQL)
            While sdr.Read
                ' The item text holds the student ID, which the selection handler passes to
                ' GetStudentDetails and GetImage. The name goes into the first subitem.
                itm = lsbStudent.Items.Add(General.DBGetText(sdr.Item("student_id")))
                ' ToString turns a DBNull name part into an empty string, so a missing middle name
                ' leaves two spaces between the other names.
                itm.SubItems.Add(sdr.Item("FirstName").ToString & " " & sdr.Item("middlenames").ToString & " " & sdr.Item("LastName").ToString)
            End While
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
            If sdr IsNot Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A StudentType of "StudentID" searches by index number, and any other value searches by name.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim SearchReader As SqlDataReader
        Dim sSql As String
        Dim li As ListViewItem
        lsbStudent.Items.Clear()
        Try
            If StudentType = "StudentID" Then
                sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            Else
                ' With both names given, both must match. A first name alone matches on first
                ' name, and every other case, including both boxes being empty, matches on last
                ' name.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    sSql = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " AND LastName like " & General.DBText(rtbLastName.Text) & "ORDER BY LastName"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " ORDER BY LastName"
                Else
                    sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & General.DBText(rtbLastName.Text) & " ORDER BY LastName"
                End If
            End If
            SearchReader = General.CreateReader(sSql)
            While SearchReader.Read
                li = lsbStudent.Items.Add(General.DBGetText(SearchReader.Item("student_id")))
                li.SubItems.Add(General.DBGetText(SearchReader.Item("FirstName")) & " " & General.DBGetText(SearchReader.Item("middlenames")) & " " & General.DBGetText(SearchReader.Item("LastName")))
            End While
            ' HasRows still reflects the result after the rows are read, so the message appears
            ' only when the query returned nothing.
            If Not SearchReader.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            SearchReader.Close()
            SearchReader = Nothing
        Catch ex As Exception
            ' The reader is closed before the error is logged and emailed, so a failed search does
            ' not leave it open.
            If SearchReader IsNot Nothing Then
                SearchReader.Close()
                SearchReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Enter in the index box runs the ID search.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first-name box only moves focus, so a name search starts from the last-name
    ''' box.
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

    ''' <summary>
    ''' Selecting another item raises lsbStudent_SelectedIndexChanged, which rebuilds the whole
    ''' report for that student.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the list selection one student up or down; at either end it stays where it is.
    ''' </summary>
    Private Sub MoveNext(ByVal move As String)
        ' Without a selection there is no position to move from, so nothing happens.
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        Dim indx As Integer = lsbStudent.SelectedIndices(0)
        ' For example, with five students and the fifth selected (index 4), "next" fails the bound
        ' check and leaves the selection unchanged.
        If move = "previous" And indx > 0 Then
            lsbStudent.Items(indx - 1).Selected = True
        ElseIf move = "next" And indx < lsbStudent.Items.Count - 1 Then
            lsbStudent.Items(indx + 1).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' For example, with five students the item at index 4 is selected. An empty list would make
    ''' that index -1, so it returns early.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(lsbStudent.Items.Count - 1).Selected = True
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' Selects index 0, which triggers the same report rebuild as any other selection change.
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(0).Selected = True
    End Sub

End Class
