' A Windows form for recording the furniture and fixture inventory of a school class and looking
' up earlier records. On load, three lookup queries fill the class, teacher and academic-year
' combo boxes. Saving builds one INSERT from every input control. Searching fills the grid with
' records for a term, year and class. Clicking a grid row copies that record back into the input
' controls. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Public Class frmClassInventoryRecords
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveFormData()
    End Sub
    Private Function SaveFormData() As Boolean
        ' Any runtime error, while building the SQL or executing it, jumps to L0. There the error
        ' is reported and the function returns False.
        On Error GoTo L0
        Dim SQL As String
        ' Columns and values are paired by position, so adding or reordering one side without the
        ' other shifts every later value into the wrong column. The class is stored twice: the
        ' selected item's value as classid, and the visible text as classname. The teacher is
        ' stored only as display text.
        SQL = "INSERT INTO tblInventory (classid,classname,teacher,nochair,notable,nocupboard,nofans,nolight,chalkboard,chairreplace,chairrepair,tablereplace,tablerepair,fanreplace,fanrepair,lightreplace,lightrepair,cupboardreplace,cupboardrepair,chalkboardrepair,chalkboardreplace,teachtareplace,teachtarepair,teachchreplace,teachchrepair,other,remarks,recorddate,term,academicyear) VALUES (" & DBCombo(cboClass) & "," & DBText(cboClass.Text) & "," & DBText(cboTeacher.Text) & "," & DBNum(nudChair.Value) & "," & DBNum(nudTables.Value) & "," & DBNum(nudCupboard.Value) & "," & DBNum(nudFans.Value) & "," & DBNum(nudLight.Value) & "," & DBText(rtbChalkBoard.Text) & "," & DBNum(nudChairReplacement.Value) & "," & DBNum(nudChairRepair.Value) & "," & DBNum(nudTableReplacement.Value) & "," & DBNum(nudTableRepair.Value) & "," & DBNum(nudFanReplacement.Value) & "," & DBNum(nudFanRepair.Value) & "," & DBNum(nudLIghtReplace.Value) & "," & DBNum(nudLightRepair.Value) & "," & DBText(cboCupboardReplace.Text) & "," & DBText(cbocuprepair.Text) & "," & DBText(cboChalkboardRepair.Text) & "," & DBText(cboChalkboardReplace.Text) & "," & DBText(cboTeacherTableReplace.Text) & "," & DBText(cboTeacherTableRepair.Text) & "," & DBText(cboTeacherChairReplace.Text) & "," & DBText(cboTeacherChairRepair.Text) & "," & DBText(rtbOtherFacility.Text) & "," & DBText(rtbRemarks.Text) & "," & DBDate(dtpRecord.Value) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & ")"

        ExecuteSQLReturn(SQL)
        MsgBox("Inventory added", MsgBoxStyle.Information, "ElneTec")
        Me.Cursor = Cursors.Default
        ' Returning here keeps the success path from falling through into the error handler below.
        Return True
L0:
        Me.Cursor = Cursors.Default
        GeneralError("frmClassForm.SaveFormData()", Err.GetException)
        Return False

    End Function
    Private Sub GetClass()
        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader

        ' Two specific class IDs are left out, and only classes flagged ISSHOW='Yes' are listed,
        ' ordered by name.
        SQL = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        rs = CreateReader(SQL)
        Do While rs.Read
            ' The same rows feed both the search combo and the entry combo, each item pairing the
            ' display name with the class ID.
            cboSearchClass.Items.Add(New ListItemData(rs("classname"), rs("classID")))
            cboClass.Items.Add(New ListItemData(rs("classname"), rs("classID")))
        Loop
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub GetTeacher()
        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader
        Dim TeacherName As String

        ' The IS NULL test is needed because in SQL a NULL ISSHOW does not satisfy <> 'No'.
        ' Without it, staff with no flag would be dropped.
        SQL = "SELECT id,firstname,middlename,lastname FROM STAFF WHERE ISSHOW <> 'No' OR ISSHOW IS NULL ORDER BY firstname"
        rs = CreateReader(SQL)
        Do While rs.Read
            ' The display text is first, middle and last name joined by single spaces. The staff
            ' id becomes the item value.
            TeacherName = DBGetText(rs("firstname")) + " " + DBGetText(rs("middlename")) + " " + DBGetText(rs("lastname"))
            cboTeacher.Items.Add(New ListItemData(TeacherName, rs("id")))
        Loop
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub GetAcademicYear()
        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader

        ' Only the search list is cleared before refilling. Years arrive in descending order, with
        ' duplicates removed by DISTINCT.
        cboSearchYear.Items.Clear()

        SQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        rs = CreateReader(SQL)
        Do While rs.Read
            cboSearchYear.Items.Add(rs("academicyear").ToString)
            cboAcademicYear.Items.Add(rs("academicyear").ToString)
        Loop
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub frmClassInventoryRecords_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookups run once per load, and the combo boxes are filled before the user can search
        ' or save.
        GetClass()
        GetTeacher()
        GetAcademicYear()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing first keeps rows from an earlier search from piling up with the new results.
        dgvData.Rows.Clear()
        GetSearch()
    End Sub
    Private Sub GetSearch()
        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader
        Dim row As DataGridViewRow

        ' All three filters must match (AND). The class filter uses the selected item's value, not
        ' its text. The query is shown in lblsql.
        SQL = "SELECT * FROM tblInventory WHERE TERM = " & DBText(cboSearchTerm.Text) & " AND ACADEMICYEAR=" & DBText(cboSearchYear.Text) & " AND classid=" & DBCombo(cboSearchClass)
        lblsql.Text = SQL


        rs = CreateReader(SQL)
        Do While rs.Read = True
            row = New DataGridViewRow

            ' CreateCells builds one cell per grid column in column order, so the indexes below
            ' must follow that order. The click handler reads the same cells back by column name.
            row.CreateCells(dgvData)
            ' The grid has no chalkboard column, so the row keeps that text in its Tag.
            row.Tag = DBGetText(rs("chalkboard"))

            With row
                .Cells(0).Value = DBGetText(rs("teacher"))
                ' Counts are read as integers, while the repair and replace columns below are read
                ' as text. That text is converted back to numbers when a row is clicked.
                .Cells(1).Value = DBGetInteger(rs("nochair"))
                .Cells(2).Value = DBGetInteger(rs("notable"))
                .Cells(3).Value = DBGetInteger(rs("nocupboard"))
                .Cells(4).Value = DBGetInteger(rs("nofans"))
                .Cells(5).Value = DBGetInteger(rs("nolight"))
                .Cells(6).Value = DBGetText(rs("chairreplace"))
                .Cells(7).Value = DBGetText(rs("chairrepair"))
                .Cells(8).Value = DBGetText(rs("tablereplace"))
                .Cells(9).Value = DBGetText(rs("tablerepair"))
                .Cells(10).Value = DBGetText(rs("fanreplace"))
                .Cells(11).Value = DBGetText(rs("fanrepair"))
                .Cells(12).Value = DBGetText(rs("lightreplace"))
                .Cells(13).Value = DBGetText(rs("lightrepair"))
                .Cells(14).Value = DBGetText(rs("cupboardreplace"))
                .Cells(15).Value = DBGetText(rs("cupboardrepair"))
                .Cells(16).Value = DBGetText(rs("chalkboardreplace"))
                .Cells(17).Value = DBGetText(rs("chalkboardrepair"))
                .Cells(18).Value = DBGetText(rs("teachchreplace"))
                .Cells(19).Value = DBGetText(rs("teachchrepair"))
                .Cells(20).Value = DBGetText(rs("teachtareplace"))
                .Cells(21).Value = DBGetText(rs("teachtarepair"))
                .Cells(22).Value = DBGetText(rs("other"))
                .Cells(23).Value = DBGetText(rs("remarks"))
                ' The date is kept as text. The click handler relies on it converting back to a
                ' Date.
                .Cells(24).Value = DBGetText(rs("recorddate"))
                .Cells(25).Value = DBGetInteger(rs("id"))
                .Cells(26).Value = DBGetInteger(rs("classid"))
            End With
            dgvData.Rows.Add(row)

        Loop
        ' HasRows stays True after all rows are read, so the message appears only when the query
        ' matched nothing.
        If rs.HasRows = False Then
            MsgBox("No Results found", MsgBoxStyle.Information, "ElneTec")
        End If

        rs.Close()
        rs = Nothing
    End Sub

    Private Sub btnViewReport_Click(sender As Object, e As EventArgs) Handles btnViewReport.Click
        ' The viewer's default instance receives "Inventory" in its Tag before it is shown.
        My.Forms.ReportBuiltinViewer.Tag = "Inventory"
        My.Forms.ReportBuiltinViewer.Show()
    End Sub

    Private Sub ClearForm()
        ' A SelectedIndex of -1 leaves a combo with no selection.
        cboClass.SelectedIndex = -1
        cboTeacher.SelectedIndex = -1
        nudChair.Value = 0
        nudTables.Value = 0
        nudCupboard.Value = 0
        nudFans.Value = 0
        nudLight.Value = 0
        rtbChalkBoard.Text = ""
        nudChairRepair.Value = 0
        nudChairReplacement.Value = 0
        nudTableReplacement.Value = 0
        nudTableRepair.Value = 0
        nudFanReplacement.Value = 0
        nudFanRepair.Value = 0
        nudLIghtReplace.Value = 0
        nudLightRepair.Value = 0
        cboCupboardReplace.SelectedIndex = -1
        cbocuprepair.SelectedIndex = -1
        cboChalkboardReplace.SelectedIndex = -1
        cboChalkboardRepair.SelectedIndex = -1

        cboTeacherTableReplace.SelectedIndex = -1
        cboTeacherTableRepair.SelectedIndex = -1
        cboTeacherChairReplace.SelectedIndex = -1
        cboTeacherChairRepair.SelectedIndex = -1

        rtbOtherFacility.Text = ""
        rtbRemarks.Text = ""
        ' The record date resets to today rather than staying blank.
        dtpRecord.Value = Today
        cboTerm.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub dgvData_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData.CellClick
        ' Clearing first means fields from a previously clicked row never linger. A click on a row
        ' without an id just leaves the form empty.
        ClearForm()

        ' CurrentRow can be Nothing, and the new-row placeholder has an empty colID, so both cases
        ' are skipped.
        If dgvData.CurrentRow IsNot Nothing AndAlso dgvData.CurrentRow.Cells("colID").Value IsNot Nothing AndAlso dgvData.CurrentRow.Cells("colID").Value.ToString <> "" Then
            lblID.Text = dgvData.CurrentRow.Cells("colID").Value.ToString
            cboTeacher.Text = dgvData.CurrentRow.Cells("colTeacher").Value.ToString
            ' The cell text is converted to Decimal implicitly. Non-numeric text, or a number
            ' outside the control's Minimum to Maximum range, raises an exception here.
            nudChair.Value = dgvData.CurrentRow.Cells("colNoChairs").Value.ToString
            nudTables.Value = dgvData.CurrentRow.Cells("colNoTables").Value.ToString
            nudCupboard.Value = dgvData.CurrentRow.Cells("colNoCupboard").Value.ToString
            nudFans.Value = dgvData.CurrentRow.Cells("colNoFan").Value.ToString
            nudLight.Value = dgvData.CurrentRow.Cells("colNoLight").Value.ToString
            ' The chalkboard text comes from the row's Tag, since the grid has no column for it. A
            ' missing Tag becomes empty text.
            rtbChalkBoard.Text = If(dgvData.CurrentRow.Tag, "").ToString
            nudChairRepair.Value = dgvData.CurrentRow.Cells("colChairRepair").Value.ToString
            nudChairReplacement.Value = dgvData.CurrentRow.Cells("colChairReplace").Value.ToString
            nudTableReplacement.Value = dgvData.CurrentRow.Cells("colTableReplace").Value.ToString
            nudTableRepair.Value = dgvData.CurrentRow.Cells("colTableRepair").Value.ToString
            nudFanReplacement.Value = dgvData.CurrentRow.Cells("colFanReplace").Value.ToString
            nudFanRepair.Value = dgvData.CurrentRow.Cells("colFanRepair").Value.ToString
            nudLIghtReplace.Value = dgvData.CurrentRow.Cells("colLightReplace").Value.ToString
            nudLightRepair.Value = dgvData.CurrentRow.Cells("colLightRepair").Value.ToString
            cboCupboardReplace.Text = dgvData.CurrentRow.Cells("colCupboardReplace").Value.ToString
            cbocuprepair.Text = dgvData.CurrentRow.Cells("colCupboardRepair").Value.ToString
            cboChalkboardReplace.Text = dgvData.CurrentRow.Cells("colChalkboardReplace").Value.ToString
            cboChalkboardRepair.Text = dgvData.CurrentRow.Cells("colChalkboardRepair").Value.ToString

            cboTeacherTableReplace.Text = dgvData.CurrentRow.Cells("colTeachertaReplace").Value.ToString
            cboTeacherTableRepair.Text = dgvData.CurrentRow.Cells("colTeachertaRepair").Value.ToString
            cboTeacherChairReplace.Text = dgvData.CurrentRow.Cells("colTeachchReplace").Value.ToString
            cboTeacherChairRepair.Text = dgvData.CurrentRow.Cells("colTeachchRepair").Value.ToString

            rtbOtherFacility.Text = dgvData.CurrentRow.Cells("colOther").Value.ToString
            rtbRemarks.Text = dgvData.CurrentRow.Cells("colRemarks").Value.ToString
            ' The stored date text is converted to a Date implicitly, so it must parse under the
            ' current culture.
            dtpRecord.Value = dgvData.CurrentRow.Cells("colDateRecord").Value.ToString
            ' Term and year are not kept in the grid. Every row shown matched the search filters,
            ' so the search combo values are copied instead.
            cboTerm.Text = cboSearchTerm.Text
            cboAcademicYear.Text = cboSearchYear.Text
            ' IndexOf returns -1 when no item equals the class id, which leaves the class combo
            ' with no selection.
            cboClass.SelectedIndex = cboClass.Items.IndexOf(CInt(dgvData.CurrentRow.Cells("colClassID").Value))

        End If
    End Sub
End Class
