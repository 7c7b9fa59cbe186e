' Lets a user list, add and edit rows of the Percentage table, each holding two decimal shares
' that must sum to 100, and print or preview the grid. Loading the form calls GetPercentage, which
' refills the grid from the database. Clicking a row copies its values into the text boxes and
' switches the save button caption to "Modify". btnSave_Click reads that caption to choose between
' UPDATE and INSERT, then reloads the grid. Printing and preview first run SetupThePrinting, which
' builds the grid printer that the PrintPage handler then draws from.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Public Class frmPercentage
    Dim el As ErrorLogger
    Dim UpdatePending As Boolean = False
    Private GradeAutoComplete As New AutoCompleteStringCollection()
    ''' <summary>
    ''' Assigned only in SetupThePrinting and read in the PrintPage handler, so the dialog must be
    ''' confirmed before any page is drawn.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    Private Sub frmPercentage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetPercentage()
    End Sub

    ''' <summary>
    ''' Resets the edit state to "Save" mode and rebuilds the grid with one row per record.
    ''' </summary>
    Private Sub GetPercentage()
        Try
            ' Column 0 gets a 1-based running number rather than the id, so the third record read
            ' shows 3 there whatever its percentage_id is.
            Dim index As Integer = 1
            Dim sql As String
            Dim dr As SqlDataReader
            lblPercentageID.Text = ""
            btnSave.Text = "Save"
            dgvPercentage.Rows.Clear()

            sql = "SELECT * FROM Percentage"
            dr = CreateReader(sql)
            While dr.Read
                Dim r As New DataGridViewRow
                r.CreateCells(dgvPercentage)
                With r
                    .Cells(0).Value = index
                    .Cells(1).Value = DBGetInteger(dr("percentage_id"))
                    .Cells(2).Value = DBGetDecimal(dr("Percentage1"))
                    .Cells(3).Value = DBGetDecimal(dr("Percentage2"))
                End With
                index += 1
                dgvPercentage.Rows.Add(r)
            End While
            ' The reader is closed once the loop has consumed every record.
            dr.Close()
            dr = Nothing
            Me.BackColor = Theme
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim str As String
            str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If (SetupThePrinting()) Then
            MyPrintDocument.Print()
        End If
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' DrawDataGridView reports whether rows remain after this page. Setting HasMorePages makes
        ' the PrintDocument raise PrintPage again for the next page.
        Dim More As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        Try
            If More = True Then
                e.HasMorePages = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim str As String
            str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
        End Try
    End Sub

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

        ' A cancelled dialog returns False, so both print and preview are skipped and the previous
        ' document settings stay untouched.
        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Percentages Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 gives 0.4 inch on every side.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Initialize the class that will handle the printing
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvPercentage, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 16, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        Return True


    End Function
    Private Sub UpdatePercentage()
        Dim sql As String
        ' Both shares and the id pass through DBNum. The id comes from lblPercentageID, which only
        ' a grid click fills.
        sql = "UPDATE Percentage SET Percentage1 = " & DBNum(txtCAPercentage.Text) & _
             ",Percentage2 = " & DBNum(txtExamPercentage.Text) & " " & _
             "WHERE Percentage_ID =" & DBNum(lblPercentageID.Text)
        ExecuteSQL(sql)
        MsgBox("Percentage updated", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub

    Private Sub SavePercentage()
        Dim Sql As String
        ' No id is supplied. Only the two shares are written.
        Sql = "INSERT INTO Percentage(Percentage1,Percentage2)" & _
               " VALUES (" & DBNum(txtCAPercentage.Text) & "," & DBNum(txtExamPercentage.Text) & ")"
        ExecuteSQLReturn(Sql)
        MsgBox("Percentage Added", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub

    Private Sub dgvPercentage_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPercentage.CellClick
        ' Rows whose id cell holds nothing are ignored, leaving the form in its current mode.
        If Not dgvPercentage.CurrentRow.Cells("colID").Value Is Nothing Then
            ' Clearing first resets the caption, which is then set to "Modify" so the next save
            ' updates this row.
            ClearControls()
            btnSave.Text = "Modify"
            txtCAPercentage.Text = dgvPercentage.CurrentRow.Cells("colPercentage1").Value.ToString
            txtExamPercentage.Text = dgvPercentage.CurrentRow.Cells("colPercentage2").Value.ToString
            lblPercentageID.Text = dgvPercentage.CurrentRow.Cells("colID").Value.ToString
        End If
    End Sub

    Private Sub ClearControls()
        txtCAPercentage.Text = ""
        txtExamPercentage.Text = ""
        lblPercentageID.Text = ""
        btnSave.Text = "Save"
    End Sub

    Private Sub tsbPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreview.Click
        If (SetupThePrinting()) Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is written unless the two shares total exactly 100.
        If Not ValidateFormData() Then Exit Sub
        ' Under Option Compare Text this caption check ignores case.
        If btnSave.Text = "Modify" Then
            UpdatePercentage()
        Else
            SavePercentage()
        End If
        ' Reloading also clears the id label and restores the "Save" caption, so the next save
        ' inserts unless another row is clicked.
        GetPercentage()
    End Sub

    Private Function ValidateFormData() As Boolean
        ' Val reads the leading numeric part and gives 0 for empty text. For example, "40" and
        ' "60" pass, "40.5" and "59.5" pass, and an empty box with "100" also passes.
        If Val(txtCAPercentage.Text) + Val(txtExamPercentage.Text) <> 100 Then
            MsgBox("The summation of Percentage 1 and Percentage 2 must alway be equal to 100", MsgBoxStyle.Exclamation, "ElneTec")
            txtCAPercentage.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControls()
    End Sub

    Private Sub txtCAPercentage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCAPercentage.KeyPress
        ' Only digits, backspace (8) and a period (46) get through, and a period only if the box
        ' has none yet. Pasted text is not filtered by this handler.
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Allow only one dot
                If (DirectCast(sender, TextBox).Text.Contains(".") = True) Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtExamPercentage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtExamPercentage.KeyPress
        ' Applies the same key rules as the first share box.
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                'Allow only one dot
                If (DirectCast(sender, TextBox).Text.Contains(".") = True) Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
