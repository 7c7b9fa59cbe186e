' Builds a board sheet grid of per-subject scores, with a total and an average, for the students
' of one class or, when the class box shows "All", for every class whose name starts with the
' checked stream "SS 1" to "SS 4", filtered by the chosen term and academic year. Each combo box
' and stream button handler clears the grid, counts students, rebuilds the columns and fills one
' row per student, in that order. GetStudentCount leaves the stream prefix in ClassName for
' GetStreamStudentSubject, and CreateHeadersAndRows leaves TotalSubjects, which places the Total
' and Average cells. Option Compare Text makes every string = and <> here case-insensitive,
' including the "All" checks and the column-to-subject match. The finished grid can be previewed
' or printed through DataGridViewPrinter.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmBoardSheet
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Untyped field that holds a stream prefix such as "SS 2". It is set only by
    ''' GetStudentCount("All") and read as a LIKE prefix by GetStreamStudentSubject("All").
    ''' </summary>
    Dim ClassName
    ''' <summary>
    ''' Student count times 8, used to size PositionArray. CreateHeadersAndRows sets it back to 0
    ''' afterwards.
    ''' </summary>
    Dim IntStudentCounter As Integer
    Dim IntSubjectCounter As Integer
    ''' <summary>
    ''' Two columns wide. GetStudentCount re-dimensions it to IntStudentCounter rows, so 30 students
    ''' give bounds (0 To 239, 0 To 1).
    ''' </summary>
    Dim PositionArray(0, 0)
    ''' <summary>
    ''' Created in SetupThePrinting and used by each PrintPage event, so the printer settings must
    ''' be set up before printing starts.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Number of subject columns. The fixed columns take indexes 0 to 2, so with 9 subjects the
    ''' subjects fill 3 to 11, Total is 12 (TotalSubjects + 3) and Average is 13 (TotalSubjects +
    ''' 4).
    ''' </summary>
    Dim TotalSubjects As Int16

    Private Sub frmBoardSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetAcademicYear()
        GetClass()
    End Sub

    ''' <summary>
    ''' Clear DataGridView Conent
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearDataGridViewContent()
        Try
            dgvBoardSheet.Visible = True
            ' Rows are cleared only when some exist. The new-row placeholder is then switched back
            ' on.
            If dgvBoardSheet.RowCount > 0 Then
                dgvBoardSheet.Rows.Clear()
                dgvBoardSheet.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ErrMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Get Classes Procedure
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetClass()
        cboClass.BeginUpdate()
        Dim lastValue As String
        Dim sql As String
        Dim oDataReader As SqlClient.SqlDataReader
        Try
            ' Administrators get every class marked isshow='Yes' except ClassID 233. Other users
            ' get only the classes joined to their own StaffSubject rows.
            If General.LoggedInGroupID = enGroupID.Group_Administrator Then
                sql = "SELECT Class.classname,Class.ClassID FROM Class  WHERE isshow='Yes' AND Classid <> 233 ORDER BY Class.classname asc"
            Else
                sql = "SELECT Class.classname,Class.ClassID FROM Class INNER JOIN StaffSubject ON Class.ClassID = StaffSubject.Form WHERE StaffSubject.staffID=" & General.CurrentStaffID & " ORDER BY Class.classname asc"
            End If

            oDataReader = General.CreateReader(sql)
            Do While oDataReader.Read
                ' The staff join returns one row for each subject taught in a class. Because rows
                ' come sorted by class name, repeats of a ClassID sit next to each other, and this
                ' check adds each class once. lastValue starts as Nothing, which compares as an
                ' empty string, so the first row is added.
                If lastValue <> oDataReader.Item("ClassID").ToString Then
                    cboClass.Items.Add(New ListItemData(oDataReader!classname, oDataReader!ClassID))
                    lastValue = oDataReader.Item("ClassID").ToString
                End If
            Loop
            oDataReader.Close()
            oDataReader = Nothing

            cboClass.EndUpdate()
        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not oDataReader Is Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Load Academic Year. This function populates the combo box with current academic year and all previously created academic years
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetAcademicYear()
        Dim sql As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim lastValue As String
        Try
            cboAcademicYear.Items.Clear()
            ' DISTINCT covers the pair of columns, and id differs on every row, so the same year
            ' text can still come back more than once. With id descending, the newest years come
            ' first.
            sql = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            oDataReader = General.CreateReader(sql)
            Do While oDataReader.Read
                ' Skips a row whose year text matches the row before it. When a year repeats back
                ' to back, only the copy with the highest id is kept.
                If lastValue <> oDataReader.Item("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(oDataReader!academicyear, oDataReader!id))
                    lastValue = oDataReader.Item("academicyear").ToString
                End If
            Loop
            oDataReader.Close()
            oDataReader = Nothing
        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not oDataReader Is Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If
        End Try
    End Sub

    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        ' Clearing the stream buttons raises CheckedChanged for whichever one was checked, which
        ' reloads that stream's grid. It is done first so the class load below runs last.
        rdoSHS1.Checked = False
        rdoSHS2.Checked = False
        rdoSHS3.Checked = False
        rdoSHS4.Checked = False
        ' For a specific class, the stream buttons are hidden and the grid is rebuilt with only
        ' the subjects listed for that class, because a non-empty argument selects the STAGE
        ' filter. For "All", only the buttons are shown, and data loads once one of them is
        ' checked.
        If cboClass.Text <> "All" Then
            rdoSHS1.Visible = False
            rdoSHS2.Visible = False
            rdoSHS3.Visible = False
            rdoSHS4.Visible = False
            ClearDataGridViewContent()
            GetStudentCount("")
            CreateHeadersAndRows("load")
            GetStreamStudentSubject("")
        Else
            rdoSHS1.Visible = True
            rdoSHS2.Visible = True
            rdoSHS3.Visible = True
            rdoSHS4.Visible = True
        End If

    End Sub

    Private Sub GetStudentCount(ByVal qry As String)
        Dim sql As String
        Dim oDataReader As SqlClient.SqlDataReader
        ' Multiplier applied to the student count before it sizes PositionArray.
        Dim intRows As Int16 = 8
        Try
            ' In stream mode the prefix comes from the checked button. When none of the first
            ' three is checked, the code falls back to "SS 4".
            If qry = "All" Then
                If rdoSHS1.Checked = True Then
                    ClassName = "SS 1"
                ElseIf rdoSHS2.Checked = True Then
                    ClassName = "SS 2"
                ElseIf rdoSHS3.Checked = True Then
                    ClassName = "SS 3"
                Else
                    ClassName = "SS 4"
                End If
                ' The trailing % makes this count every student whose class name starts with the
                ' prefix, such as "SS 1" followed by any suffix.
                sql = "SELECT Count(*) As IntStudentCounter FROM vwStudentClass where ClassName like " & General.DBText(ClassName & "%")
            Else
                sql = "SELECT Count(*) As IntStudentCounter FROM Student where Class=" & General.DBCombo(cboClass)
            End If
            oDataReader = General.CreateReader(sql)
            Do While oDataReader.Read
                ' The query returns one row, so the loop runs once. For example, a count of 25
                ' sets IntStudentCounter to 200.
                IntStudentCounter = General.DBGetInteger(oDataReader.Item("IntStudentCounter")) * intRows
            Loop
            oDataReader.Close()
            oDataReader = Nothing
            ReDim PositionArray(0 To IntStudentCounter - 1, 0 To 1)

        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ErrMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Get Student Subject
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetStudentSubject()
        Dim sql As String
        Dim LastValue As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim intRowIndex As Integer = -1

        Try
            sql = "SELECT FirstName,MiddleNames,LastName,Subject,overalltotalpercentage,Student_ID FROM vwStudentCA WHERE Class=" & General.DBCombo(cboClass) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " ORDER BY Student_ID"
            oDataReader = General.CreateReader(sql)
            Do While oDataReader.Read
                ' Rows are read in Student_ID order. The row index moves on only when the ID
                ' changes, so all of a student's subjects go to the same grid row. This routine
                ' does not add rows, so they must already exist.
                If LastValue <> oDataReader.Item("Student_ID").ToString Then
                    LastValue = oDataReader.Item("Student_ID").ToString
                    intRowIndex = intRowIndex + 1
                End If
                For intCol = 0 To (dgvBoardSheet.Columns.Count - 1)

                    If dgvBoardSheet.Columns(intCol).Name.ToString = oDataReader.Item("Subject").ToString Then
                        dgvBoardSheet.Rows(intRowIndex).Cells(intCol).Value = oDataReader.Item("overalltotalpercentage").ToString
                        dgvBoardSheet.Rows(intRowIndex).Cells(0).Value = oDataReader.Item("LastName").ToString & " " & oDataReader.Item("FirstName").ToString & " " & oDataReader.Item("MiddleNames").ToString
                    End If

                Next
            Loop
            oDataReader.Close()
            oDataReader = Nothing

        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ErrMsg)
        End Try
    End Sub

    Private Sub GetStreamStudentSubject(ByVal qry As String)
        Dim sql As String
        Dim LastValue As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim SubjectTotalCal As Decimal
        Dim SubjectAverageCal As Decimal
        Dim CounterCal As Integer
        Dim intRowIndex As Integer = -1
        Dim Col3 As Integer = 1
        Try
            ' Stream mode reads the ClassName prefix, so GetStudentCount("All") must run first.
            ' Both queries sort by Student_ID so that each student's rows arrive together.
            If qry = "All" Then
                sql = "SELECT FirstName,MiddleNames,LastName,Subject,overalltotalpercentage,Student_ID,ClassName FROM vwStudentCA WHERE ClassName like " & General.DBText(ClassName & "%") & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " ORDER BY Student_ID,ClassName,FirstName ASC"
            Else
                sql = "SELECT FirstName,MiddleNames,LastName,Subject,overalltotalpercentage,Student_ID,ClassName FROM vwStudentCA WHERE Class=" & General.DBCombo(cboClass) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " ORDER BY Student_ID,ClassName,FirstName ASC"

            End If

            oDataReader = General.CreateReader(sql)
            Do While oDataReader.Read
                ' A new Student_ID starts a new grid row and resets the running total. CounterCal
                ' goes back to 1 so that it counts this student's matched subjects.
                If LastValue <> oDataReader.Item("Student_ID").ToString Then
                    LastValue = oDataReader.Item("Student_ID").ToString
                    intRowIndex = intRowIndex + 1
                    SubjectTotalCal = 0
                    CounterCal = 1
                    dgvBoardSheet.Rows.Add(1)
                End If
                For intCol = 0 To (dgvBoardSheet.Columns.Count - 1)

                    ' Column names are SubjectID values from CreateHeadersAndRows, so a score is
                    ' placed only in the column whose name equals the view's Subject value. Rows
                    ' that match no column are dropped.
                    If dgvBoardSheet.Columns(intCol).Name.ToString = oDataReader.Item("Subject").ToString Then
                        ' A null score still writes an empty cell below but leaves the total and
                        ' average unchanged. CounterCal still advances for it, so scores of 70,
                        ' null and 80 give a total of 150 and an average of Round(150 / 3) = 50.
                        If oDataReader.Item("overalltotalpercentage") IsNot DBNull.Value Then

                            SubjectTotalCal = SubjectTotalCal + oDataReader.Item("overalltotalpercentage")
                            ' The average is the running total divided by the number of subjects
                            ' matched so far. For 70, 85 and 60 this gives Round(215 / 3) = 72.
                            ' Math.Round rounds halves to the nearest even number, so 72.5 becomes
                            ' 72.
                            SubjectAverageCal = Math.Round(SubjectTotalCal / CounterCal)
                        End If

                        dgvBoardSheet.Rows(intRowIndex).Cells(intCol).Value = oDataReader.Item("overalltotalpercentage").ToString
                        dgvBoardSheet.Rows(intRowIndex).Cells(0).Value = General.DBGetText(oDataReader.Item("Student_ID"))
                        dgvBoardSheet.Rows(intRowIndex).Cells(1).Value = oDataReader.Item("LastName").ToString & " " & oDataReader.Item("FirstName").ToString & " " & oDataReader.Item("MiddleNames").ToString
                        dgvBoardSheet.Rows(intRowIndex).Cells(2).Value = General.DBGetText(oDataReader.Item("ClassName"))
                        ' Total and Average are rewritten after each matched subject, so they end
                        ' up holding the student's final values. TotalSubjects must match the
                        ' current columns, or these indexes land on the wrong cells.
                        dgvBoardSheet.Rows(intRowIndex).Cells(TotalSubjects + 3).Value = SubjectTotalCal
                        dgvBoardSheet.Rows(intRowIndex).Cells(TotalSubjects + 4).Value = SubjectAverageCal
                        CounterCal = CounterCal + 1
                    End If

                Next
            Loop
            oDataReader.Close()
            oDataReader = Nothing

        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ErrMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Create Columns - Headers and Rows
    ''' </summary>
    ''' <param name="val"></param>
    ''' <remarks></remarks>
    Private Sub CreateHeadersAndRows(ByVal val As String)

        Dim sql As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim cnt As Integer = 0
        TotalSubjects = 0
        Try
            ' The columns are rebuilt from scratch, and the fixed Student ID, Name and Class
            ' columns always take indexes 0 to 2.
            dgvBoardSheet.Columns.Clear()
            dgvBoardSheet.Columns.Add("colStudentID", "Student ID")
            dgvBoardSheet.Columns.Add("colName", "Name")
            dgvBoardSheet.Columns.Add("colClass", "Class")
            dgvBoardSheet.AutoGenerateColumns = True
            ' An empty argument lists every subject. Any other value, such as "load", keeps only
            ' the subjects whose STAGE list includes the selected class.
            If val = "" Then
                sql = "SELECT SubjectID,SubjectName FROM Subject ORDER BY SubjectName ASC"
            Else
                ' This keeps subjects whose comma-separated STAGE list holds the selected class's
                ' DBCombo value as one whole entry.
                sql = "SELECT SubjectID,SubjectName FROM Subject WHERE ',' + STAGE + ',' LIKE '%," & General.DBCombo(cboClass) & ",%' ORDER BY SubjectName ASC"
            End If

            oDataReader = General.CreateReader(sql)
            Do While oDataReader.Read
                dgvBoardSheet.Columns.Add(oDataReader.Item("SubjectID").ToString, oDataReader.Item("SubjectName").ToString)
                dgvBoardSheet.Columns(cnt + 3).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                ' cnt counts from 0 while subject columns start at index 3, so cnt + 3 is the
                ' subject just added.
                dgvBoardSheet.Columns(cnt + 3).Width = 60
                cnt = cnt + 1
                TotalSubjects = TotalSubjects + 1
            Loop
            oDataReader.Close()
            oDataReader = Nothing
            ' Total and Average are added after the subject columns, which puts them at
            ' TotalSubjects + 3 and TotalSubjects + 4.
            dgvBoardSheet.Columns.Add("colTotal", "Total")
            dgvBoardSheet.Columns.Add("colAverage", "Average")

            ' The count used to size PositionArray has already been applied, so it is cleared
            ' here.
            IntStudentCounter = 0
        Catch ex As Exception
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            General.SendEmail(ErrMsg)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when a button is unchecked as well as when it is checked, so clearing a
    ''' checked button from cboClass also reloads the grid. The order matters: the count sets
    ''' ClassName, the columns set TotalSubjects, and the fill uses both.
    ''' </summary>
    Private Sub rdoSHS1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSHS1.CheckedChanged
        ClearDataGridViewContent()
        GetStudentCount("All")
        CreateHeadersAndRows("")
        GetStreamStudentSubject("All")
    End Sub

    Private Sub rdoSHS2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSHS2.CheckedChanged
        ClearDataGridViewContent()
        GetStudentCount("All")
        CreateHeadersAndRows("")
        GetStreamStudentSubject("All")
    End Sub

    Private Sub rdoSHS3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSHS3.CheckedChanged
        ClearDataGridViewContent()
        GetStudentCount("All")
        CreateHeadersAndRows("")
        GetStreamStudentSubject("All")
    End Sub

    Private Sub rdoSHS4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSHS4.CheckedChanged
        ClearDataGridViewContent()
        GetStudentCount("All")
        CreateHeadersAndRows("")
        GetStreamStudentSubject("All")
    End Sub

    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged
        ' For a specific class with a year chosen, the rows are reloaded into the columns already
        ' in the grid, because CreateHeadersAndRows is not called. In "All" mode, the columns are
        ' rebuilt with every subject before the stream data is loaded.
        If cboClass.Text <> "All" Then
            If cboAcademicYear.SelectedIndex <> -1 Then
                rdoSHS1.Visible = False
                rdoSHS2.Visible = False
                rdoSHS3.Visible = False
                rdoSHS4.Visible = False
                ClearDataGridViewContent()
                GetStudentCount("")
                GetStreamStudentSubject("")
            End If
        Else
            If cboAcademicYear.SelectedIndex <> -1 Then
                rdoSHS1.Visible = True
                rdoSHS2.Visible = True
                rdoSHS3.Visible = True
                rdoSHS4.Visible = True
                ClearDataGridViewContent()
                GetStudentCount("All")
                CreateHeadersAndRows("")
                GetStreamStudentSubject("All")
            End If
        End If
    End Sub

    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        If cboClass.Text <> "All" Then
            If cboAcademicYear.SelectedIndex <> -1 Then
                rdoSHS1.Visible = False
                rdoSHS2.Visible = False
                rdoSHS3.Visible = False
                rdoSHS4.Visible = False
                ClearDataGridViewContent()
                GetStudentCount("")
                ' If a class is selected, its subjects are filtered by STAGE. If not, every
                ' subject gets a column.
                If cboClass.SelectedIndex <> -1 Then
                    CreateHeadersAndRows("load")
                Else
                    CreateHeadersAndRows("")
                End If
                GetStreamStudentSubject("")

            End If
        Else
            If cboAcademicYear.SelectedIndex <> -1 Then
                ' In "All" mode a term must also be chosen. The existing columns are reused, and
                ' the rows are refilled for the current stream prefix.
                If cboTerm.SelectedIndex <> -1 Then
                    rdoSHS1.Visible = True
                    rdoSHS2.Visible = True
                    rdoSHS3.Visible = True
                    rdoSHS4.Visible = True
                    ClearDataGridViewContent()
                    GetStudentCount("All")
                    GetStreamStudentSubject("All")
                End If

            End If
        End If
    End Sub

#Region "printing"

    ''' <summary>
    ''' Returns False if the print dialog is cancelled, and the callers then do nothing. On OK it
    ''' copies the chosen printer's settings into MyPrintDocument and builds a new
    ''' MyDataGridViewPrinter for the current grid.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Class Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' PrintDocument margins are in hundredths of an inch, so 40 means 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)

        ' Create the MyDataPrinter object:
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvBoardSheet, MyPrintDocument, _
          False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), _
          Color.Black, True)

        Return True
    End Function

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' A True result sets HasMorePages, which makes the document raise PrintPage again for the
        ' next page. A False result lets the print job end.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If

    End Sub
#End Region

End Class
