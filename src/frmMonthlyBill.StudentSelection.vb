' Runs the student-picking side of the monthly bill form: on load it adds the fee grid's icon
' columns and fills the class and academic-year lists, then fills lsbStudent from a chosen class
' or from an ID or name search. Picking a student copies the ID and name into lblStudentID and
' lblStudentName, and every later query is keyed on lblStudentID.Text. Selection then runs a fixed
' chain: class and programme, then the form-level Gender, ResidenceType, Nationality and House
' fields, then the fees (WhatToPay), the total bill, and last DebitCredit. DebitCredit reads
' lblSchoolFeeCedis and TotalDebit, so it must stay after GetTotalBill. Option Compare Text makes
' the string comparisons here, such as the term checks, case-insensitive.
Option Compare Text
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class frmMonthlyBill
    Inherits System.Windows.Forms.Form

#Region "Properties"
#End Region

#Region "Proprietary Events"
    ''' <summary>
    ''' Appends three 26-pixel image columns to dgvFees: delete, add and edit, in that order. Each
    ''' is frozen, and a frozen DataGridView column also holds every column to its left in place
    ''' during horizontal scrolling.
    ''' </summary>
    Private Sub GetIcons()
        With Me.dgvFees
            Try
                Dim imgDelete As New DataGridViewImageColumn
                imgDelete.ImageLayout = DataGridViewImageCellLayout.Normal
                imgDelete.Image = My.Resources.delete_on
                imgDelete.CellTemplate = New DefaultImageCell()
                .Columns.Add(imgDelete)
                imgDelete.Width = 26
                imgDelete.Frozen = True
                ' The delete column is hidden rather than left out, so the add and edit columns
                ' keep the same indexes whatever the user's group.
                If General.LoggedInGroupID <> enGroupID.Group_Administrator Then
                    imgDelete.Visible = False
                End If
                Dim imgAdd As New DataGridViewImageColumn
                imgAdd.ImageLayout = DataGridViewImageCellLayout.Normal
                imgAdd.Image = My.Resources.add
                imgAdd.CellTemplate = New DefaultImageCell()
                .Columns.Add(imgAdd)
                imgAdd.Width = 26
                imgAdd.Frozen = True
                Dim imgEdit As New DataGridViewImageColumn
                imgEdit.ImageLayout = DataGridViewImageCellLayout.Normal
                imgEdit.Image = My.Resources.edit
                imgEdit.CellTemplate = New DefaultImageCell()
                .Columns.Add(imgEdit)
                imgEdit.Width = 26
                imgEdit.Frozen = True

            Catch ex As Exception
                ' Failures are logged and emailed instead of shown, and loading goes on without
                ' any columns that were not added before the error.
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
                Call General.SendEmail(SendMessage)
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Reads the student's Image bytes into picPhoto, and a NULL image clears the picture. If no
    ''' row matches, picPhoto keeps the previous student's photo, and if several match, the last one
    ''' wins.
    ''' </summary>
    Private Sub GetImage(ByVal StudentID As String)
        Dim SQL As String
        Dim rd As SqlDataReader
        Try
            SQL = "SELECT Image FROM Student " & _
                "WHERE Student_ID=" & General.DBText(StudentID)
            rd = General.CreateReader(SQL)
            Do While rd.Read
                If Not rd("Image") Is DBNull.Value Then
                    Dim Imageid() As Byte = CType(rd("Image"), Byte())
                    ' The MemoryStream is left open because Image.FromStream needs its stream for
                    ' as long as the image is used.
                    Dim istream As New IO.MemoryStream(Imageid)
                    picPhoto.Image = System.Drawing.Image.FromStream(istream)
                Else
                    picPhoto.Image = Nothing
                End If
            Loop
            rd.Close() : rd = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
            ' rd is still Nothing if the failure came before the reader was created, hence the
            ' check.
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Icon columns are added before the designer columns colName and colNo are hidden by name. The
    ''' class and academic-year lists are filled last, once the grid and theme are set up.
    ''' </summary>
    Private Sub frmMonthlyBill_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        GetIcons()
        GetNationality()
        Me.Icon = My.Resources.elnetec
        Me.dgvFees.Columns("colName").Visible = False
        Me.dgvFees.Columns("colNo").Visible = False

        Me.BackColor = General.Theme
        lstSelectedFees.Visible = False
        Dim AccountName As String : AccountName = "default"
        GetClasses()
        GetAcademicYear()
    End Sub
    ''' <summary>
    ''' Fills cboClass with name and ID pairs sorted by name, skipping two class IDs by value and
    ''' any class whose Isshow is not 'Yes'. Without a Try block, an error here propagates to the
    ''' Load handler.
    ''' </summary>
    Private Sub GetClasses()
        Dim SQL As String
        Dim rd As SqlDataReader
        SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> '233' AND ClassID <> '234' AND Isshow='Yes' ORDER BY CLASSNAME asc"
        rd = General.CreateReader(SQL)
        Do While rd.Read
            cboClass.Items.Add(New ListItemData(CStr(rd("classname")), CInt(rd("classID"))))
        Loop
        rd.Close() : rd = Nothing
    End Sub

    ''' <summary>
    ''' With several items selected, the loop leaves the last one's ID and name in the labels.
    ''' Unlike lsbStudent_SelectedIndexChanged, this handler resets FirstFeeID to 0 before the chain
    ''' and does not load the photo.
    ''' </summary>
    Private Sub lsbStudent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lsbStudent.Click
        Dim lvsc As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        If lvsc.Count > 0 Then

            For Each li As ListViewItem In lvsc
                lblStudentID.Text = li.Text
                lblStudentName.Text = li.SubItems(1).Text
            Next
            FirstFeeID = 0
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
        End If
    End Sub
    ''' <summary>
    ''' Sorts lsbStudent by the clicked column and marks that header with "&gt; " for ascending or
    ''' "&lt; " for descending. The header text itself records the current direction, and
    ''' m_SortingColumn points at the one header carrying the marker.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        'Get the new sorting column

        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        ' get the new sort order

        Dim sort_order As SortOrder
        If m_SortingColumn Is Nothing Then
            sort_order = SortOrder.Ascending
        Else
            ' IF we have already clicked the column , switch direction,else sort ascending
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' A second click on "> Name" finds the "> " prefix and sorts descending. The
                ' header is then stripped to "Name" and shown as "< Name", and a third click
                ' returns it to ascending.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If

            Else
                sort_order = SortOrder.Ascending

            End If
            ' Removes the two-character marker from the previously sorted header. This relies on
            ' every header stored in m_SortingColumn having been given a marker below.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)

        End If
        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' apply the new sort order...

        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        ' The sorter is replaced on each click with the new column index and direction before the
        ' list is re-sorted.
        lsbStudent.Sort()
    End Sub
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboClass.SelectedIndexChanged
        Dim Class_Name As String = General.DBCombo(cboClass)
        GetStudentInClass(Class_Name)
    End Sub
    ''' <summary>
    ''' Clears and refills lsbStudent with the students of the class picked in cboClass, ordered by
    ''' last name. The name subitem is first, middle and last name joined by spaces.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Me.lsbStudent.Items.Clear()
        Dim SQL As String
        Dim rd As SqlDataReader
        Dim Item As ListViewItem
        On Error GoTo Error_Handler
        SQL = "SELECT student_id,lastname,firstname,middlenames FROM student " & _
            "WHERE class=" & General.DBCombo(cboClass) & " ORDER BY lastname asc"
        rd = General.CreateReader(SQL)
        Do While rd.Read
            Item = Me.lsbStudent.Items.Add(General.DBGetText(rd("student_id")))
            Item.SubItems.Add(rd("FirstName").ToString & " " & rd("middlenames").ToString & " " & rd("LastName").ToString)
            ' lblClass changes only when at least one student is returned, so an empty class
            ' leaves the old label.
            Me.lblClass.Text = Me.cboClass.Text
        Loop
        rd.Close() : rd = Nothing
        Exit Sub
Error_Handler:
        ' Errors are reported through General.GeneralError rather than the log-and-email path used
        ' elsewhere in this file.
        General.GeneralError("Get Student in Class.EditStudentInfo", Err.GetException)


        ' Switches to Resume Next so a failure while closing the reader in the handler does not
        ' raise a second error.
        On Error Resume Next
        If Not rd Is Nothing Then rd.Close() : rd = Nothing
    End Sub
    ''' <summary>
    ''' Loads the fees in "selected" mode for the student now in lblStudentID, using the fields
    ''' GetGenderResidence has just set.
    ''' </summary>
    Private Sub WhatToPay()
        Dim AccountName As String : AccountName = "selected"
        LoadFees(AccountName)
    End Sub
    Private Sub btnSearchName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchName.Click
        Me.GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchID.Click
        Me.GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Enter in the index-number box runs the ID search, as btnSearchID does.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rtbIndexNo.KeyDown

        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first-name box only moves to the last-name box, and Enter there runs the name
    ''' search.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.rtbLastName.Focus()
        End If
    End Sub
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Selects the item next to the first selected one, and the SelectedIndexChanged handler then
    ''' loads that student. At either end nothing moves: with 5 items, "next" from index 4 or
    ''' "previous" from index 0 changes nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If Me.lsbStudent.SelectedItems.Count <> 0 Then
            Dim lvSelIdx As Integer = CInt(Me.lsbStudent.SelectedIndices.Item(0).ToString)
            If lvSelIdx <> -1 Then
                Dim intPrevIdx, intNextIdx As Integer
                If lvSelIdx <> 0 Then
                    If move = "previous" Then
                        intPrevIdx = lvSelIdx - 1
                        Me.lsbStudent.Items(intPrevIdx).Selected = True
                    End If
                End If
                If lvSelIdx <> Me.lsbStudent.Items.Count - 1 Then
                    If move = "next" Then
                        intNextIdx = lvSelIdx + 1
                        Me.lsbStudent.Items(intNextIdx).Selected = True
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both jump buttons do nothing on an empty list, so Items(0) and Items(Count - 1) are never
    ''' read out of range.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim NoOfLastItemInList As Integer = (lsbStudent.Items.Count - 1)
        lsbStudent.Items(NoOfLastItemInList).Selected = True
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(0).Selected = True
    End Sub
    Private Sub lsbStudent_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles lsbStudent.ControlAdded

    End Sub
    ''' <summary>
    ''' Runs the same chain as the Click handler and also loads the photo for each selected item, so
    ''' the last one's photo remains. FirstFeeID is not reset here.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim lvsc As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        If lvsc.Count > 0 Then
            For Each li As ListViewItem In lvsc
                lblStudentID.Text = li.Text
                lblStudentName.Text = li.SubItems(1).Text
                GetImage(li.Text)
            Next
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
        End If
    End Sub
    ''' <summary>
    ''' Sets the form-level Gender, ResidenceType, Nationality and House as Short values, which the
    ''' fee loading after it can read. If no row matches, they keep the previous student's values. A
    ''' value outside -32768 to 32767 makes CShort raise, and that is caught below.
    ''' </summary>
    Private Sub GetGenderResidence()
        Dim SQL As String
        Dim rd As SqlDataReader
        Try
            SQL = "SELECT Sex,ResidenceType,Nationality,House FROM Student " & _
                "WHERE student_id=" & General.DBText(lblStudentID.Text)
            rd = General.CreateReader(SQL)
            Do While rd.Read
                Gender = CShort(General.DBGetInteger(rd("Sex")))
                ResidenceType = CShort(General.DBGetInteger(rd("ResidenceType")))
                Nationality = CShort(General.DBGetInteger(rd("Nationality")))
                House = CShort(General.DBGetInteger(rd("House")))
            Loop
            rd.Close() : rd = Nothing
        Catch ex As Exception
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the class and programme labels from vwStudentClass. When no row matches, the labels
    ''' keep their previous text.
    ''' </summary>
    Private Sub GetClassProgram()
        Dim SQL As String
        Dim rd As SqlDataReader
        Try
            SQL = "SELECT ClassName,Program_name FROM vwStudentClass " & _
                "WHERE student_id=" & General.DBText(lblStudentID.Text)
            rd = General.CreateReader(SQL)
            Do While rd.Read
                lblClass.Text = General.DBGetText(rd("ClassName"))
                lblProgramme.Text = General.DBGetText(rd("Program_name"))
            Loop
            rd.Close() : rd = Nothing
        Catch ex As Exception
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when tblStudentBill already holds a row for this student, the academic year in
    ''' cboAcademicYear and SchoolTerm. It also returns False on any error, so a failed query looks
    ''' the same as no bill.
    ''' </summary>
    Private Function GetFeeCount() As Boolean
        Dim rd As SqlDataReader
        Try
            Dim bolBill As Boolean
            Dim SQL As String

            SQL = "SELECT studentid FROM tblStudentBill WHERE studentid=" & General.DBText(lblStudentID.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Term=" & General.DBText(SchoolTerm)
            rd = General.CreateReader(SQL)
            bolBill = rd.HasRows
            rd.Close() : rd = Nothing
            Return bolBill
        Catch ex As Exception
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rounds SchoolFeesGrandTotal to two decimals and shows the part before the point: 1234.5
    ''' becomes "1,234.50", goes back to the Decimal 1234.50, and splits at "." to show 1234. The
    ''' split expects a period as the decimal separator.
    ''' </summary>
    Private Sub GetDebit()
        Dim SchFeesCents, PTACents As Decimal
        Dim myArray() As String
        SchFeesCents = FormatNumber(SchoolFeesGrandTotal, 2, TriState.True)
        myArray = Split(CStr(SchFeesCents), ".")
        lblSchFeesDebitCedis.Text = myArray(0)
        PTACents = FormatNumber(PTAGrandTotal, 2, TriState.True)
        Dim MyArray2() As String
        MyArray2 = Split(CStr(PTACents), ".")
    End Sub
    ''' <summary>
    ''' Works out arrears or credit for the selected student, summed over all of their TotalBill
    ''' rows and not only the chosen term. Remaining fees minus the amount in lblSchoolFeeCedis
    ''' minus the sum of tblStudentCredit gives the balance.
    ''' </summary>
    Private Sub DebitCredit()
        Dim rd As SqlDataReader
        Try
            Dim SQL, Term As String
            Dim Amount, Amount2, TotalDue As Decimal
            Amount = 0
            Amount2 = 0
            TotalDue = 0
            SQL = "SELECT SUM(amount) As ScholarshipAmount FROM tblStudentCredit " & _
                "WHERE studentid=" & General.DBText(lblStudentID.Text)
            rd = General.CreateReader(SQL)
            Do While rd.Read
                Amount2 = General.DBGetDecimal(rd("ScholarshipAmount"))
            Loop
            rd.Close() : rd = Nothing
            If chk1stTerm.Checked Then Term = "FIRST TERM"
            If chk2ndTerm.Checked Then Term = "SECOND TERM"
            If chk3rdTerm.Checked Then Term = "THIRD TERM"


            ' The three labels are reset first so a previous student's arrears or credit do not
            ' stay on screen.
            lblArrears.Text = "0"
            lblTotalCredit.Text = "0"
            lblSchFeesCreditCedis.Text = "0"
            Dim PreviousTerm As String = GetPreviousTerm()
            Dim NextTerm As String = GetNextTerm()
            Dim PreviousYear As String = GetCurrentOrPreviousAcademicYear()
            ' Adds FeeDue minus amountpaid over every row, with a NULL amountpaid counted as 0.
            SQL = "SELECT SUM(FeeDue - CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END) As AmountLeft FROM TotalBill " & _
                    "WHERE studentid=" & General.DBText(lblStudentID.Text)
            rd = General.CreateReader(SQL)
            Do While rd.Read
                Amount = General.DBGetDecimal(rd("AmountLeft"))

            Loop
            rd.Close() : rd = Nothing
            ' Val reads only the leading number in the label, so it must hold plain digits such as
            ' 300 or 300.50. For example, 500 left minus 300 minus 50 credit gives 150 arrears. If
            ' 200 is left with a 300 fee and no credit, the result is -100, which shows as a
            ' credit of 100.
            Amount = Amount - Val(lblSchoolFeeCedis.Text) - Amount2
            If Amount > 0 Then
                lblArrears.Text = Amount
            Else
                lblSchFeesCreditCedis.Text = Math.Abs(Amount)
                lblTotalCredit.Text = lblSchFeesCreditCedis.Text
            End If

            ' The signed balance is added, so a credit lowers the total due below TotalDebit.
            lblTotalAmtDue.Text = Amount + TotalDebit
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
        End Try
    End Sub
    ''' <summary>
    ''' Steps the term in lblTerm back one place in the cycle, so FIRST TERM gives THIRD TERM. Any
    ''' other text returns Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        Dim s As String
        If lblTerm.Text = "FIRST TERM" Then s = "THIRD TERM"
        If lblTerm.Text = "SECOND TERM" Then s = "FIRST TERM"
        If lblTerm.Text = "THIRD TERM" Then s = "SECOND TERM"
        Return s
    End Function
    ''' <summary>
    ''' Steps General.CurrentTerm forward one place, not lblTerm, so THIRD TERM wraps to FIRST TERM.
    ''' </summary>
    Private Function GetNextTerm() As String
        Dim s As String
        If General.CurrentTerm = "FIRST TERM" Then s = "SECOND TERM"
        If General.CurrentTerm = "SECOND TERM" Then s = "THIRD TERM"
        If General.CurrentTerm = "THIRD TERM" Then s = "FIRST TERM"
        Return s
    End Function
    ''' <summary>
    ''' When lblTerm shows FIRST TERM, returns the academic year before the one in cboAcademicYear.
    ''' For any other term, it returns the combo text unchanged.
    ''' </summary>
    Private Function GetCurrentOrPreviousAcademicYear() As String
        Dim s As String
        If lblTerm.Text = "FIRST TERM" Then
            If Len(cboAcademicYear.Text) = 7 Then
                ' Two-digit form, e.g. "2023/24" (7 characters): "2023" gives "2022/23". CInt raises
                ' if the first characters are not digits.
                s = CInt(Microsoft.VisualBasic.Left(cboAcademicYear.Text, 4)) - 1 & "/" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Left(cboAcademicYear.Text, 4), 2)
            Else
                ' Any other length is read from its last four characters: "2023/2024" gives 2024,
                ' so the result is "2022/2023".
                s = CInt(Microsoft.VisualBasic.Right(cboAcademicYear.Text, 4)) - 2 & "/" & CInt(Microsoft.VisualBasic.Right(cboAcademicYear.Text, 4)) - 1
            End If
        Else
            s = cboAcademicYear.Text
        End If


        Return s
    End Function
    ''' <summary>
    ''' Fills lsbStudent from an exact index-number match, or from LIKE matches on first and/or last
    ''' name ordered by last name. The list is cleared first, so a failed or empty search leaves it
    ''' empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim SQL As String
        Dim rd As SqlDataReader
        Dim Item As ListViewItem
        Dim Lst As ListView.ListViewItemCollection
        Me.lsbStudent.Items.Clear()

        Try
            SQL = "SELECT student_id,firstname,middlenames,lastname FROM student " & _
                "WHERE student_id=" & General.DBText(Me.rtbIndexNo.Text)
            ' In name mode, with the first name blank, the last-name branch runs even when the
            ' last name is blank too.
            If StudentType = "StudentID" Then
                SQL = "SELECT student_id,firstname,middlenames,lastname FROM student " & _
                    "WHERE student_id=" & General.DBText(Me.rtbIndexNo.Text)
            Else
                If Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text <> "" Then
                    SQL = "SELECT student_id,FirstName,LastName,middlenames FROM Student " & _
                        "WHERE FirstName like " & General.DBText(Me.rtbFirstName.Text) & _
                        " AND LastName like " & General.DBText(Me.rtbLastName.Text) & "ORDER BY LastName"
                ElseIf Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text = "" Then
                    SQL = "SELECT student_id,firstname,middlenames,lastname FROM student " & _
                        "WHERE FirstName like " & General.DBText(Me.rtbFirstName.Text) & " ORDER BY LastName"
                Else
                    SQL = "SELECT student_id,firstname,middlenames,lastname FROM student " & _
                        "WHERE LastName like " & General.DBText(Me.rtbLastName.Text) & " ORDER BY LastName"
                End If
            End If
            rd = General.CreateReader(SQL)
            Do While rd.Read
                Lst = Me.lsbStudent.Items
                Item = Lst.Add(General.DBGetText(rd("student_id")))
                With Item.SubItems
                    ' The name subitem here is only first and last name, which
                    ' SelectedIndexChanged then copies to lblStudentName.
                    .Add(General.DBGetText(rd("FirstName")) & " " & General.DBGetText(rd("LastName")))
                End With
            Loop
            ' HasRows is read while the reader is still open, after the loop, to tell the user
            ' when nothing matched.
            If rd.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            rd.Close() : rd = Nothing

        Catch ex As Exception
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
        End Try
    End Sub

    ''' <summary>
    ''' EndEdit commits any grid cell still being edited so its value is saved. After confirmation,
    ''' saving, recalculating the total and updating the bill run in that order, and the sequence
    ''' stops at the first step that returns False.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        dgvFees.EndEdit()
        If MsgBoxResult.Yes <> MsgBox("Do you want to apply the changes", _
            MsgBoxStyle.YesNo, "ElneTec") Then
            Exit Sub
        End If
        If SaveFormData() = False Then Exit Sub
        GetTotalBill()
        If UpdateBill() = False Then Exit Sub

    End Sub
    ''' <summary>
    ''' Deletes every BillPayable row for the student, for any year or term, and returns True on
    ''' success. On failure it shows a message and returns False.
    ''' </summary>
    Private Function DeleteStudentFees() As Boolean
        Try
            Cursor = Cursors.WaitCursor
            Dim SQL As String

            SQL = "DELETE FROM BillPayable " & _
                "WHERE StudentID=" & General.DBText(lblStudentID.Text)


            General.ExecuteSQLReturn(SQL)

            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            MsgBox("An error occurred when saving Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim SendMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call General.SendEmail(SendMessage)
            Return False
        End Try
    End Function
#End Region
End Class
