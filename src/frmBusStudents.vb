' Lets the user build and save the list of students assigned to one bus. Choosing a class fills
' lvwStudents, and choosing a bus shows its capacity and its saved riders in lvwStudBus. Students
' are moved from left to right after frmJourneyType is shown, and its trip and location text
' become the third and fourth columns. SaveData reads those columns by position, so both lists
' must keep the order id, name, trip, location.
Imports System.Data.SqlClient
Public Class frmBusStudents
    ''' <summary>
    ''' The same logger is used by every catch block, which also emails the message and stack trace
    ''' through SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    Private Sub frmBusStudents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetBus()
        GetClass("")
    End Sub

    Private Sub GetBus()
        cboBus.Items.Clear()
        ' Each combo entry shows regno plus two spaces plus busname and carries the vehicle id,
        ' which later queries compare against tblVehicles.ID and tblStudentBus.bus.
        Dim SQL As String = "SELECT id,regno,busname FROM tblVehicles ORDER BY model ASC"
        Dim dr As SqlDataReader
        dr = CreateReader(SQL)
        Do While dr.Read
            cboBus.Items.Add(New ListItemData(dr("regno") & "  " & dr("busname"), dr("id")))
        Loop
        ' GetBus has no Try, so a failed query is raised into the Load handler.
        dr.Close()
        dr = Nothing
    End Sub

    Private Sub GetClass(ByVal str As String)
        cboClass.Items.Clear()
        Dim SQL As String
        Dim dr As SqlDataReader
        Try
            ' Classes 233 and 234 and any class whose ISSHOW is not 'Yes' never appear in the
            ' combo.
            SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"

            dr = CreateReader(SQL)
            Do While dr.Read
                cboClass.Items.Add(New ListItemData(dr("classname"), dr("ClassID")))
            Loop
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
        End Try
    End Sub
    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        ' The selected class value is put into the student query through DBNum, so it is compared
        ' as a number against student.class.
        Dim Classname = DBCombo(cboClass)
        GetStudentInClass(Classname)
    End Sub

    Private Sub GetStudentInClass(ByVal classname As String)
        lvwStudents.Items.Clear()
        Dim SQL As String
        Dim dr As SqlDataReader
        Dim LI As ListViewItem

        Try
            SQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"
            dr = CreateReader(SQL)
            Do While dr.Read
                LI = lvwStudents.Items.Add((dr("student_id").ToString))
                ' The name joins three parts with single spaces, and null parts become empty
                ' strings, so "Ann", null, "Lee" shows as "Ann  Lee".
                LI.SubItems.Add(dr("FirstName").ToString + " " + dr("middlenames").ToString + " " + dr("LastName").ToString)
            Loop
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Returns the ID of the last row whose AreaName matches, or 0 when nothing matches or the
    ''' query throws.
    ''' </summary>
    Private Function GetLocID(ByVal LocationName As String) As Integer

        Dim dr As SqlDataReader
        Dim SQL As String
        Dim ID As Short
        Try
            SQL = "SELECT ID FROM tblResidentialArea WHERE AreaName=" & DBText(LocationName)
            dr = CreateReader(SQL)

            Do While dr.Read
                ID = DBGetInteger(dr("ID"))
            Loop
            dr.Close()
            dr = Nothing

            Return ID

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Return 0
        End Try
    End Function

    Private Sub AddStudentBus()
        Dim LI As ListViewItem
        Dim Srch As ListViewItem


        ' The loop runs once per selected item, and each pass takes SelectedItems(0) and then
        ' removes it. With three students selected, each pass handles whichever selected student
        ' is now first.
        For I As Integer = 0 To lvwStudents.SelectedItems.Count - 1

            'FOR SINGLE LISTVIEW
            If lvwStudBus.Items.Count > 0 Then
                ' This is an exact match on the id column only, with sub-items excluded, so a
                ' student already on the bus is found even under a different trip.
                Srch = lvwStudBus.FindItemWithText(lvwStudents.SelectedItems(0).Text, False, 0, False)
            End If

            ' A duplicate stops the whole batch, so any later selected students stay in
            ' lvwStudents and the total label is not refreshed.
            If Srch IsNot Nothing Then
                MessageBox.Show("Data already exists!", "Duplicate", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                LI = lvwStudBus.Items.Add((lvwStudents.SelectedItems(0).Text))
                LI.SubItems.Add((lvwStudents.SelectedItems(0).SubItems(1).Text))
                ' Trip and location come from the dialog's combos after it closes, so every
                ' student in this batch gets the same pair.
                LI.SubItems.Add((frmJourneyType.cboJourneyType.Text))
                LI.SubItems.Add((frmJourneyType.cboLocation.Text))
            End If


            lvwStudents.SelectedItems(0).Remove()
        Next

        ' The label shows only the count of riders. Nothing here compares it with lblCapacity.
        lblTotalonBus.Text = lvwStudBus.Items.Count


    End Sub

    Private Sub RemoveStudentBus()
        ' This uses the same index-0 pattern as AddStudentBus, because each Remove shifts the next
        ' selected item to the front.
        For I As Integer = 0 To lvwStudBus.SelectedItems.Count - 1
            lvwStudBus.SelectedItems(0).Remove()
        Next

        lblTotalonBus.Text = lvwStudBus.Items.Count
    End Sub

    Private Sub lvwStudents_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwStudents.SelectedIndexChanged
        btnAddOne.Enabled = True
    End Sub

    Private Sub lvwStudBus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwStudBus.SelectedIndexChanged
        btnRemoveOne.Enabled = True
    End Sub

    Private Sub btnAddAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        ' Unlike the single-add paths, the dialog opens before the bus check. Students are
        ' appended without any duplicate test.
        frmJourneyType.ShowDialog()
        If ValidateForm() = False Then
            MsgBox("Please select Bus", vbInformation, "ElneTec")
            Exit Sub
        End If

        Dim count As Integer = lvwStudents.Items.Count

        For a As Integer = 0 To count - 1
            Dim LI As ListViewItem = lvwStudBus.Items.Add((lvwStudents.Items(a).Text))
            LI.SubItems.Add((lvwStudents.Items(a).SubItems(1).Text))
            LI.SubItems.Add((frmJourneyType.cboJourneyType.Text))
            LI.SubItems.Add((frmJourneyType.cboLocation.Text))
        Next
        lvwStudents.Items.Clear()
        lblTotalonBus.Text = lvwStudBus.Items.Count
    End Sub

    Private Sub btnAddOne_Click_1(sender As Object, e As EventArgs) Handles btnAddOne.Click
        If ValidateForm() = False Then
            MsgBox("Please select Bus", vbInformation, "ElneTec")
            Exit Sub
        End If

        ' The check order is bus first, then selection, then the dialog, so the dialog never opens
        ' when there is nothing to add.
        If lvwStudents.SelectedItems.Count <= 0 Then Exit Sub

        frmJourneyType.ShowDialog()
        AddStudentBus()
    End Sub

    Private Sub btnRemoveOne_Click_1(sender As Object, e As EventArgs) Handles btnRemoveOne.Click
        If lvwStudBus.SelectedItems.Count <= 0 Then Exit Sub

        RemoveStudentBus()
    End Sub

    Private Sub btnRemoveAll_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        Dim Count = lvwStudBus.Items.Count

        lvwStudBus.Items.Clear()
        lblTotalonBus.Text = lvwStudBus.Items.Count
    End Sub

    Private Sub lvwStudents_DoubleClick(sender As Object, e As EventArgs) Handles lvwStudents.DoubleClick
        If ValidateForm() = False Then
            MsgBox("Please select Bus", vbInformation, "ElneTec")
            Exit Sub
        End If
        frmJourneyType.ShowDialog()
        AddStudentBus()
    End Sub

    Private Sub lvwStudBus_DoubleClick(sender As Object, e As EventArgs) Handles lvwStudBus.DoubleClick
        RemoveStudentBus()
    End Sub

    Private Sub SaveData()
        Try
            TransactionBegin()
            ' Saving replaces the bus's whole roster: every existing row for this bus is deleted
            ' and lvwStudBus is written back. An empty list therefore leaves the bus with no
            ' students.
            Dim SQL As String = "DELETE FROM tblStudentBus where bus =" & DBCombo(cboBus)
            ExecuteSQL(SQL)

            For i As Integer = 0 To lvwStudBus.Items.Count - 1
                ' Column 0 holds the student id, both when it is loaded by StudentOnBus and when
                ' it is copied from lvwStudents.
                Dim studentDetail = lvwStudBus.Items(i).Text
                Dim Journey = lvwStudBus.Items(i).SubItems(2).Text
                Dim Location = lvwStudBus.Items(i).SubItems(3).Text

                ' The location id is looked up by area name through GetLocID, which returns 0 for
                ' an unknown name, and is then quoted as text like the other values.
                SQL = "INSERT INTO tblStudentBus (studentid,bus,locationid,location,trip) VALUES (" &
                      DBText(Trim(studentDetail)) & "," &
                      DBCombo(cboBus) & "," &
                      DBText(GetLocID(Location)) & "," &
                      DBText(Location) & "," &
                      DBText(Journey) & ")"
                ExecuteSQLReturn(SQL)
            Next
            ' The commit comes only after every insert succeeds. Any exception rolls back the
            ' delete as well, so the earlier roster is kept.
            TransactionCommit()
            MsgBox("Save successful", vbInformation, "ElneTec")
            Cursor = Cursors.Default

        Catch ex As Exception
            TransactionRollback()
            MsgBox("Save failed: " & ex.Message, vbCritical, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
        End Try

    End Sub

    Private Sub GetLocation()
        Dim SplBus() As String
        Dim BusbyTrip As String
        SplBus = cboBus.Text.Split(">"c)
        BusbyTrip = SplBus(1)
    End Sub
    Private Function GetStudentID(ByVal Student As String) As String

        Dim studentID As String
        studentID = Student
        Dim SplStudent() As String

        SplStudent = Student.Split("-"c)
        ' Returns the text before the first '-', so "1023-Ann" gives "1023"; a string without '-'
        ' comes back whole.
        studentID = SplStudent(0)

        Return studentID

    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveData()
    End Sub

    Private Sub cboBus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBus.SelectedIndexChanged

        ' Capacity is shown first, then lvwStudBus is reloaded from the database, which discards
        ' any unsaved changes for the previously selected bus.
        GetCapacity()

        StudentOnBus()

    End Sub

    Private Sub StudentOnBus()
        lvwStudBus.Items.Clear()
        Dim SQL As String
        Dim dr As SqlDataReader
        Dim LI As ListViewItem

        Try
            ' The inner join hides any tblStudentBus row whose studentid has no matching student.
            SQL = "SELECT FIRSTNAME,MIDDLENAMES,LASTNAME,student_id,Trip,location FROM tblStudentBus INNER JOIN student on student_id=studentid" &
                  " WHERE bus=" & DBCombo(cboBus)
            dr = CreateReader(SQL)
            Do While dr.Read
                LI = lvwStudBus.Items.Add((DBGetText(dr("student_id"))))
                LI.SubItems.Add(dr("firstname") & " " & dr("middlenames") & " " & dr("lastname"))
                LI.SubItems.Add(DBGetText(dr("Trip")))
                LI.SubItems.Add(DBGetText(dr("location")))
            Loop
            dr.Close()
            dr = Nothing

            lblTotalonBus.Text = lvwStudBus.Items.Count

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try


    End Sub

    Private Sub GetCapacity()
        Dim SQL As String
        Dim dr As SqlDataReader
        SQL = "SELECT capacity FROM tblVehicles WHERE ID=" & DBCombo(cboBus)
        dr = CreateReader(SQL)
        Do While dr.Read
            ' When the vehicle has no row, the label keeps the capacity of the previously chosen
            ' bus.
            lblCapacity.Text = DBGetInteger(dr("capacity"))
        Loop
        dr.Close()
        dr = Nothing
    End Sub

    Private Function GetResidentialArea(LocID As String) As String
        Dim strSQL As String

        ' Performs the same name-to-id lookup as GetLocID but without a Try, so errors reach the
        ' caller; a missing area gives "0".
        strSQL = "SELECT id FROM tblResidentialArea WHERE AreaName=" & DBText(LocID)
        Dim dr As SqlDataReader = CreateReader(strSQL)

        Dim residentialid As Short
        While dr.Read

            residentialid = DBGetInteger(dr("id"))
        End While

        dr.Close()
        dr = Nothing

        Return residentialid
    End Function

    Private Function GetBusName(ByVal Student As String) As String

        Dim LocID() As String
        ' Returns the text before the first '>', or the whole string when there is none.
        LocID = Student.Split(">"c)
        Return LocID(0)
    End Function
    Private Function GetTrip(ByVal Bus As String) As String
        Dim TripID() As String
        TripID = Bus.Split(">"c)
        ' Needs at least one '>' in the string, otherwise indexing element 1 throws.
        Return TripID(1)
    End Function
    Private Function GetLocation(ByVal Student As String) As String
        Dim SplLocation() As String
        Dim LocID As String
        Dim ID As String

        ' Expects at least three '>'-separated parts. The trimmed third part is looked up, so "
        ' Hill" with area id 5 returns "5-Hill".
        SplLocation = Student.Split(">"c)
        LocID = Trim(SplLocation(2))
        ID = GetResidentialArea(LocID)

        Return (ID + "-" + LocID)
    End Function

    Private Function ValidateForm() As Boolean
        ' Only a chosen bus is required; an empty selection or a missing class is handled by the
        ' callers or not checked.
        If cboBus.SelectedIndex = -1 Then Return False
        Return True
    End Function

    Private Sub GroupBox10_Enter(sender As Object, e As EventArgs) Handles GroupBox10.Enter

    End Sub
End Class
