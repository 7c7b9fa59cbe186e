' Maintains the continuous-assessment score grid: it checks each score as it is typed, works out
' an overall score and remark when the overall column is entered, deletes a saved score row,
' reloads the grid when the term or year changes, and prints or previews the grid. The overall
' score depends on the Percentage1 and Percentage2 fields, which GetCAPercentage1 and
' GetCAPercentage2 load for the scheme chosen in cboPercentageType. GetCAPercentage fills that
' combo, and GetPercentageUsed selects the saved scheme in it. Printing goes through
' SetupThePrinting, which builds the document and grid printer, and then PrintPage, which draws
' one page per call. Option Compare Text makes every string "=" in the file ignore case, including
' the term names and the empty-string checks.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmCAFullview
    Inherits System.Windows.Forms.Form

    'CA percentages

    Private Sub dgvCAs_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCAs.CellEnter
        Dim Project1, Project2, Project3, Project4 As Decimal
        Dim ClassTest1, ClassTest2, ClassTest3 As Decimal
        Dim Homework1, Homework2, Homework3, Homework4 As Decimal
        Dim Exam As Decimal
        Dim CA_score, Exam_Score As Decimal
        Dim OverAll_Score As Decimal

        ' Only entering column 16 starts the calculation, so editing a score does not change the
        ' overall value until the user moves into that cell again.
        If dgvCAs.CurrentCell.ColumnIndex = 16 Then ' Column OverAll
            ' The calculation runs if any one of the twelve score cells holds a value. A row with
            ' every score cell Nothing is left unchanged.
            If dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject1").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject2").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject3").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject4").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colClassTest1").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colClassTest2").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colClassTest3").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork1").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork2").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork3").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork4").Value IsNot Nothing Or _
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colExamination").Value IsNot Nothing Then
                ' EmptyStringToZero turns a blank or Nothing cell into 0, so a partly filled row
                ' still gives a total.
                Project1 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject1").Value), Decimal)
                Project2 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject2").Value), Decimal)
                Project3 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject3").Value), Decimal)
                Project4 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colProject4").Value), Decimal)
                ClassTest1 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colClassTest1").Value), Decimal)
                ClassTest2 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colClassTest2").Value), Decimal)
                ClassTest3 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colClassTest3").Value), Decimal)
                Homework1 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork1").Value), Decimal)
                Homework2 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork2").Value), Decimal)
                Homework3 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork3").Value), Decimal)
                Homework4 = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colHomeWork4").Value), Decimal)
                Exam = CType(EmptyStringToZero(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colExamination").Value), Decimal)

                ' The eleven CA maxima checked in CellValidating add up to 120 (four homeworks of
                ' 10, class tests of 10, 10 and 20, and four projects of 10). Dividing by 120
                ' scales full CA marks to exactly Percentage1. For example, Percentage1 = 40 with
                ' a CA sum of 90 gives 40 * 90 / 120 = 30.
                CA_score = ((Percentage1 * (Project1 + Project2 + Project3 + Project4 + ClassTest1 + ClassTest2 + ClassTest3 + Homework1 + Homework2 + Homework3 + Homework4)) / 120)
                ' The exam maximum is 100, so a full exam earns exactly Percentage2. For example,
                ' Percentage2 = 60 with an exam score of 70 gives 60 * 70 / 100 = 42, and the
                ' overall score is then 30 + 42 = 72.
                Exam_Score = ((Percentage2 * Exam) / 100)

                OverAll_Score = CA_score + Exam_Score
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colOverAll").Value = OverAll_Score
                ' The remark is worked out from the value just written to colOverAll, so the
                ' overall score must be set first.
                dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colRemarks").Value = GetRemark(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colOverAll").Value)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A cell value passed here is converted to String. A Nothing string compares equal to
    ''' String.Empty in Visual Basic, so both Nothing and "" return 0.
    ''' </summary>
    Function EmptyStringToZero(ByVal arg1 As String) As Double
        Dim value As Object
        value = 0

        ' Any non-empty text is kept as a string. The return then converts it to Double, and text
        ' that is not a number fails at that conversion. CellValidating keeps non-numeric text out
        ' of columns 4 to 15.
        If Not arg1 = String.Empty Then
            value = arg1
        End If
        EmptyStringToZero = value
    End Function

    ''' <summary>
    ''' Checks the score column being left against its limit. Setting e.Cancel keeps the user in the
    ''' cell until the value is valid or cleared.
    ''' </summary>
    Private Sub dgvCAs_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCAs.CellValidating
        ' Rows with no student ID are not checked at all. The test uses the current row, not
        ' e.RowIndex.
        If Convert.ToString(dgvCAs.Rows.Item(dgvCAs.CurrentRow.Index).Cells("colStudentID").Value) = String.Empty Then
            Exit Sub
        End If
        ' According to the messages, columns 4 to 7 are homeworks, 8 to 10 class tests, 11 to 14
        ' projects and 15 the exam. Each block uses the same steps and differs only in its limit
        ' and message.
        If dgvCAs.CurrentCell.ColumnIndex = 4 Then
            ' The grid's new-row placeholder skips validation, so the user can leave it freely.
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            ' A blank entry is accepted here, and CellEnter later counts it as zero.
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    ' IsNumeric has already passed, so Val reads the whole value. A value equal to
                    ' the limit is accepted, and only values above it are rejected.
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Home work 1 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 5 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Home work 2 cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 6 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Home work 3 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 7 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Home work 4 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 8 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Class Test 1 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 9 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Class Test 2 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 10 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    ' Class Test 3 is the one CA item capped at 20. This keeps the CA maxima
                    ' summing to the 120 used in CellEnter.
                    If Val(e.FormattedValue.ToString()) > 20 Then
                        e.Cancel = True
                        MsgBox("Class Test 3 Score cannot be greater 20. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 11 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Project 1 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 12 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Project 2 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 13 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Project 3 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 14 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    If Val(e.FormattedValue.ToString()) > 10 Then
                        e.Cancel = True
                        MsgBox("Project 4 Score cannot be greater 10. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
        If dgvCAs.CurrentCell.ColumnIndex = 15 Then
            If dgvCAs.Rows(e.RowIndex).IsNewRow Then
                Exit Sub
            End If
            If Not e.FormattedValue.ToString() = String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                Else
                    ' The exam cap of 100 matches the divisor used for Exam_Score in CellEnter.
                    If Val(e.FormattedValue.ToString()) > 100 Then
                        e.Cancel = True
                        MsgBox("Exam Score cannot be greater 100. You entered " & e.FormattedValue.ToString(), , "ElneTec")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag is set when an editor opens, before any value changes, so it records that editing
    ''' started and not that a score actually changed.
    ''' </summary>
    Private Sub dgvCAs_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvCAs.EditingControlShowing
        ScoreEdited = True
    End Sub

    ''' <summary>
    ''' Deletes one saved score row after the user confirms, then rebuilds the grid from the
    ''' database. Any failure is written to the error log and also sent by General.SendEmail.
    ''' </summary>
    Private Sub dgvCAs_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCAs.CellContentClick
        Try
            ' Only column 18 responds to content clicks.
            If dgvCAs.Columns(e.ColumnIndex).Index = 18 Then

                Dim s As Integer
                ' vbDefaultButton2 makes No the default button, so pressing Enter cancels the
                ' delete.
                s = MsgBox("You have selected to delete score for: " & dgvCAs.CurrentRow.Cells("colStudName").Value & " To continue click Yes otherwise click No. Note: This action is irreversible !!!.", vbCritical Or vbYesNo Or vbDefaultButton2, "ElneTec")
                If s = vbNo Then
                    Exit Sub
                End If
                ' Column 1 of the current row supplies the ID that DeleteScores uses in its WHERE
                ' clause.
                DeleteScores(dgvCAs.CurrentRow.Cells.Item(1).Value)
                ' The grid is emptied and RowCounter reset before EditCA runs, so the rows are
                ' rebuilt from the remaining saved data and not added after the old ones.
                dgvCAs.Rows.Clear()
                RowCounter = 0
                EditCA()
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(errMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the ContinuousAssessment row whose ID matches colNo, as formatted by DBNum. Errors
    ''' are logged and emailed, not passed back to the caller.
    ''' </summary>
    Private Sub DeleteScores(ByVal colNo As String)
        Dim delScoreSQL As String
        Dim delscoresRead As SqlDataReader

        Try
            delScoreSQL = "DELETE FROM ContinuousAssessment WHERE ID =" & DBNum(colNo)
            General.ExecuteSQL(delScoreSQL)

        Catch ex As Exception
            If Not delscoresRead Is Nothing Then
                delscoresRead.Close()
                delscoresRead = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(errMsg)
        End Try
    End Sub


    ''' <summary>
    ''' Reloads the grid for the newly chosen term. The grid is cleared first and RowCounter set to
    ''' 1 before any loader runs.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged
        dgvCAs.Rows.Clear()
        RowCounter = 1
        ' cboClass is unlocked only for this one pair: the current term is FIRST TERM and the
        ' selected term is THIRD TERM.
        If CurrentTerm = "FIRST TERM" And cboTerm.Text = "THIRD TERM" Then
            cboClass.Enabled = True
        End If
        ' When GetCADetailsCount returns True, the grid is filled by EditCA and the saved
        ' weighting scheme is reselected by GetPercentageUsed. Otherwise GetCADetails fills it.
        If GetCADetailsCount() Then
            EditCA()

            GetPercentageUsed()
            GetNewOrTranferedStudents()
        Else
            GetCADetails()
        End If

    End Sub

    ''' <summary>
    ''' Runs the same reload as a term change, without the cboClass rule.
    ''' </summary>
    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        dgvCAs.Rows.Clear()
        RowCounter = 1
        If GetCADetailsCount() Then
            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()
        Else
            GetCADetails()
        End If
    End Sub
    ''' <summary>
    ''' Asks the user for a printer and prepares MyPrintDocument and a fresh MyDataGridViewPrinter
    ''' for the grid. It returns False if the dialog is not confirmed, so callers neither print nor
    ''' preview.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean

        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        ' Only whole-document printing is offered: no page ranges, selection, current page or
        ' print to file.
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
        MyPrintDocument.DocumentName = "Continuous Report"
        ' The document takes both the printer and its default page settings from the dialog, and
        ' then its margins are replaced.
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so each edge is 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins =
        New Margins(40, 40, 40, 40)

        ' A new grid printer is built for each print or preview, using the form's caption as the
        ' title.
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvCAs, Me.MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function
    ''' <summary>
    ''' The preview only appears after SetupThePrinting succeeds, and the dialog is disposed once it
    ''' closes.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click

        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Sends the grid straight to the chosen printer. The pages themselves are drawn in
    ''' MyPrintDocument_PrintPage.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If
    End Sub

    ''' <summary>
    ''' Draws the next part of the grid onto one page. PrintDocument keeps raising this event while
    ''' HasMorePages is True, which prints a grid too long for one page.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage

        Dim More As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If More = True Then
            e.HasMorePages = True
        End If

    End Sub
    ''' <summary>
    ''' Selects in cboPercentageType the weighting scheme that was stored with this subject's saved
    ''' scores for the chosen term, year and class.
    ''' </summary>
    Private Sub GetPercentageUsed()
        Dim strSQL As String
        Dim dtrResults As SqlDataReader
        Dim PercentageID As Integer
        Try
            ' Reads the weighting scheme ID stored with this subject's saved scores for the chosen
            ' term, year and class. The subject and class come from the dialog that opened the view.
            strSQL = "SELECT TOP(1) Program As Percentage from ContinuousAssessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            dtrResults = CreateReader(strSQL)
            ' TOP(1) means at most one row is read. If no row matches, PercentageID stays 0.
            Do While (dtrResults.Read())

                PercentageID = DBGetInteger(dtrResults("Percentage"))
            Loop
            Me.Cursor = System.Windows.Forms.Cursors.Default
            dtrResults.Close()
            dtrResults = Nothing
            ' When IndexOf finds no matching item it returns -1, and setting SelectedIndex to -1
            ' leaves the combo with nothing selected.
            cboPercentageType.SelectedIndex = cboPercentageType.Items.IndexOf(DBGetInteger(PercentageID))

        Catch ex As Exception
            If Not dtrResults Is Nothing Then
                dtrResults.Close()
                dtrResults = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(errMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one combo item per row of the percentage table. Each item shows "percentage1 and
    ''' percentage2" and carries percentage_id as its value, which DBCombo later reads. Items are
    ''' appended, not replaced, so each call adds the whole list again.
    ''' </summary>
    Private Sub GetCAPercentage()
        On Error GoTo L0
        Dim strSQL As String
        Dim dtrResults As SqlDataReader
        strSQL = "SELECT * FROM percentage"
        dtrResults = CreateReader(strSQL)
        Do While (dtrResults.Read())
            cboPercentageType.Items.Add(New ListItemData(DBGetText((dtrResults("percentage1"))) & " and " & DBGetText((dtrResults("percentage2"))), DBGetInteger(dtrResults("percentage_id"))))
        Loop
        dtrResults.Close()
        dtrResults = Nothing

L0:

        GeneralError("EnterCA.GetCAPercentage", Err.GetException)

        ' After the error handler runs, the reader is closed if it is still open, and any error
        ' during that cleanup is ignored.
        On Error Resume Next

        If Not dtrResults Is Nothing Then
            dtrResults.Close()
            dtrResults = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Loads Percentage1, the CA weight used in CellEnter, for the scheme selected in
    ''' cboPercentageType. If no row matches, Percentage1 keeps its earlier value.
    ''' </summary>
    Private Sub GetCAPercentage1()
        On Error GoTo L0
        Dim strSQL As String
        Dim dtrResults As SqlDataReader
        strSQL = "SELECT Percentage1 FROM percentage WHERE Percentage_ID=" & DBCombo(cboPercentageType)
        dtrResults = CreateReader(strSQL)
        ' Percentage_ID is used as a filter, so normally one row is read. If several rows match,
        ' the last one wins.
        Do While (dtrResults.Read())
            Percentage1 = DBGetDecimal(dtrResults("percentage1"))
        Loop
        dtrResults.Close()
        dtrResults = Nothing
L0:
        GeneralError("EnterCA.GetCAPercentage1", Err.GetException)

        On Error Resume Next

        If Not dtrResults Is Nothing Then
            dtrResults.Close()
            dtrResults = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Looks up the ID of the class named in lblForm and shows it in lblClassID. If no class
    ''' matches, the label keeps its previous text.
    ''' </summary>
    Private Sub GetClassID()
        On Error GoTo L0
        Dim strSQL As String
        Dim dtrResults As SqlDataReader
        strSQL = "SELECT classID FROM Class WHERE ClassName=" & DBText(lblForm.Text)
        dtrResults = CreateReader(strSQL)
        Do While (dtrResults.Read())

            ' The Decimal is written into a label, so the ID is kept as text.
            lblClassID.Text = DBGetDecimal(dtrResults("classID"))
        Loop
        dtrResults.Close()
        dtrResults = Nothing

L0:

        GeneralError("EnterCA.GetClassID", Err.GetException)

        On Error Resume Next

        If Not dtrResults Is Nothing Then
            dtrResults.Close()
            dtrResults = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Loads Percentage2, the exam weight used in CellEnter, the same way GetCAPercentage1 loads
    ''' Percentage1. Both read the same cboPercentageType selection, so they need to run after that
    ''' selection is made.
    ''' </summary>
    Private Sub GetCAPercentage2()
        On Error GoTo L0
        Dim strSQL As String
        Dim dtrResults As SqlDataReader
        strSQL = "SELECT Percentage2 FROM percentage WHERE Percentage_ID=" & DBCombo(cboPercentageType)
        dtrResults = CreateReader(strSQL)
        Do While (dtrResults.Read())
            ' If no percentage row matches the selected ID, the loop does not run and Percentage2
            ' keeps its earlier value.
            Percentage2 = DBGetDecimal(dtrResults("percentage2"))
        Loop
        dtrResults.Close()
        dtrResults = Nothing
L0:
        GeneralError("EnterCA.GetCAPercentage2", Err.GetException)

        On Error Resume Next

        If Not dtrResults Is Nothing Then
            dtrResults.Close()
            dtrResults = Nothing
        End If
    End Sub


End Class
