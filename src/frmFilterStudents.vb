' Shows student records from a database view in a grid, lets the user hide columns with check
' boxes, and prints or previews the grid as it currently appears. Load fills the grid, and the
' column toggles, sort-mode changes and row repaints call NumberStudents so the colNo column holds
' a running count. Printing and preview first run SetupThePrinting, which takes the user's printer
' choice into MyPrintDocument and builds MyDataGridViewPrinter. The PrintPage handler then asks
' that printer to draw each page until it reports nothing is left.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Web.Mail


Public Class frmFilterStudents
    Private el As ErrorLogger
    ''' <summary>
    ''' Built anew on each successful SetupThePrinting call and read by MyPrintDocument_PrintPage,
    ''' so a print must not start before setup has returned True.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub frmFilterStudents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        'This line of code loads data into the 'StudentInfoDataSet.vwStudentInformation' table.
        Me.VwStudentInformationTableAdapter.Fill(Me.StudentInfoDataSet.vwStudentInformation)
        Me.BackColor = Theme
        ' Numbering runs after the fill so that there are rows to number.
        NumberStudents()
    End Sub
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing

        Finally
            GC.Collect()

        End Try

    End Sub

    ''' <summary>
    ''' Shows a print dialog limited to printing the whole document and returns False if the user
    ''' does not confirm, so both callers stop before touching the printer. On OK it copies the
    ''' chosen printer and its default page settings onto MyPrintDocument and sets margins of 40 on
    ''' every side, which is 0.4 inch because page margins are in hundredths of an inch. It then
    ''' creates a fresh grid printer over dgvStudents, using the form's caption as the title.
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

        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        Else

            MyPrintDocument.DocumentName = "Studen Information"
            MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
            ' The page settings are taken from the chosen printer before the margins are set on
            ' them; swapping these two lines would lose the margins.
            MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
            MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

            'Following creates Datagridprinter. Font family, size, color')
            MyDataGridViewPrinter = New DataGridViewPrinter(dgvStudents, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

            Return True

        End If

    End Function


    ''' <summary>
    ''' The caption is set before setup because SetupThePrinting passes Me.Text to the grid printer
    ''' as the page title.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        Me.Text = "Student Information"
        If SetupThePrinting() = False Then Exit Sub
        Dim MyPrintPreviewDialog As New PrintingPreviewDialog()
        MyPrintPreviewDialog.Document = MyPrintDocument
        MyPrintPreviewDialog.ShowDialog()
        ' The preview draws its pages through the same PrintPage handler, and the dialog is
        ' disposed once the user closes it.
        MyPrintPreviewDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike preview, this does not reset the caption, so the printed title is whatever Me.Text
    ''' holds at that moment.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles tsbPrint.Click

        If SetupThePrinting() = False Then Exit Sub
        MyPrintDocument.Print()
    End Sub

    ''' <summary>
    ''' Called once per page. DrawDataGridView draws the rows that fit and returns True while rows
    ''' remain. HasMorePages defaults to False, so leaving it unset on the last page ends the job.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' The column handlers follow the same rule: a checked box hides its grid column and an
    ''' unchecked box shows it again, then the rows are renumbered. The name string must match a
    ''' column in dgvStudents, or the lookup returns nothing and setting Visible fails.
    ''' </summary>
    Private Sub chkStudentID_CheckedChanged(sender As Object, e As EventArgs) Handles chkStudentID.CheckedChanged
        If chkStudentID.Checked = True Then
            dgvStudents.Columns("Student_id").Visible = False
        Else
            dgvStudents.Columns("Student_id").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkFirstName_CheckedChanged(sender As Object, e As EventArgs) Handles chkFirstName.CheckedChanged
        If chkFirstName.Checked = True Then
            dgvStudents.Columns("FirstName").Visible = False
        Else
            dgvStudents.Columns("FirstName").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkMidName_CheckedChanged(sender As Object, e As EventArgs) Handles chkMidName.CheckedChanged
        If chkMidName.Checked = True Then
            dgvStudents.Columns("MiddleNames").Visible = False
        Else
            dgvStudents.Columns("MiddleNames").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkLastName_CheckedChanged(sender As Object, e As EventArgs) Handles chkLastName.CheckedChanged
        If chkLastName.Checked = True Then
            dgvStudents.Columns("LastName").Visible = False
        Else
            dgvStudents.Columns("LastName").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkGender_CheckedChanged(sender As Object, e As EventArgs) Handles chkGender.CheckedChanged
        If chkGender.Checked = True Then
            dgvStudents.Columns("Gender").Visible = False
        Else
            dgvStudents.Columns("Gender").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkParentID_CheckedChanged(sender As Object, e As EventArgs) Handles chkParentID.CheckedChanged
        If chkParentID.Checked = True Then
            dgvStudents.Columns("ParentID").Visible = False
        Else
            dgvStudents.Columns("ParentID").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkDOB_CheckedChanged(sender As Object, e As EventArgs) Handles chkDOB.CheckedChanged
        If chkDOB.Checked = True Then
            dgvStudents.Columns("dateBirth").Visible = False
        Else
            dgvStudents.Columns("dateBirth").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkPOD_CheckedChanged(sender As Object, e As EventArgs) Handles chkPOD.CheckedChanged
        If chkPOD.Checked = True Then
            dgvStudents.Columns("PlaceofBirth").Visible = False
        Else
            dgvStudents.Columns("PlaceofBirth").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkNationality_CheckedChanged(sender As Object, e As EventArgs) Handles chkNationality.CheckedChanged
        If chkNationality.Checked = True Then
            dgvStudents.Columns("Nationality").Visible = False
        Else
            dgvStudents.Columns("Nationality").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkClass_CheckedChanged(sender As Object, e As EventArgs) Handles chkClass.CheckedChanged
        If chkClass.Checked = True Then
            dgvStudents.Columns("ClassName").Visible = False
        Else
            dgvStudents.Columns("ClassName").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkHouse_CheckedChanged(sender As Object, e As EventArgs) Handles chkHouse.CheckedChanged
        If chkHouse.Checked = True Then
            dgvStudents.Columns("houseName").Visible = False
        Else
            dgvStudents.Columns("houseName").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkProgram_CheckedChanged(sender As Object, e As EventArgs) Handles chkProgram.CheckedChanged
        If chkProgram.Checked = True Then
            dgvStudents.Columns("program_name").Visible = False
        Else
            dgvStudents.Columns("program_name").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkResidence_CheckedChanged(sender As Object, e As EventArgs) Handles chkResidence.CheckedChanged
        If chkResidence.Checked = True Then
            dgvStudents.Columns("ResidenceType").Visible = False
        Else
            dgvStudents.Columns("ResidenceType").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkStatus_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkPhone_CheckedChanged(sender As Object, e As EventArgs) Handles chkPhone.CheckedChanged
        If chkPhone.Checked = True Then
            dgvStudents.Columns("Phone").Visible = False
        Else
            dgvStudents.Columns("Phone").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkEmail_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmail.CheckedChanged
        If chkEmail.Checked = True Then
            dgvStudents.Columns("EmailAddress").Visible = False
        Else
            dgvStudents.Columns("EmailAddress").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkPostalAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkPostalAddress.CheckedChanged
        If chkPostalAddress.Checked = True Then
            dgvStudents.Columns("PostalAddress").Visible = False
        Else
            dgvStudents.Columns("PostalAddress").Visible = True
        End If
    End Sub

    Private Sub chkPhysicalAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkPhysicalAddress.CheckedChanged
        If chkPhysicalAddress.Checked = True Then
            dgvStudents.Columns("PhysicalAddress").Visible = False
        Else
            dgvStudents.Columns("PhysicalAddress").Visible = True
        End If
        NumberStudents()
    End Sub

    Private Sub chkAdmYrs_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdmYrs.CheckedChanged
        If chkAdmYrs.Checked = True Then
            dgvStudents.Columns("AdmissionYear").Visible = False
        Else
            dgvStudents.Columns("AdmissionYear").Visible = True
        End If
        NumberStudents()
    End Sub

    ''' <summary>
    ''' Renumbers whenever a column's sort mode changes, so colNo stays consistent with the rows as
    ''' displayed.
    ''' </summary>
    Private Sub dgvStudents_ColumnSortModeChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgvStudents.ColumnSortModeChanged
        NumberStudents()
    End Sub

    ''' <summary>
    ''' Formatting and preferred-size errors are silenced so the grid keeps drawing; these are
    ''' raised when a cell value cannot be shown or measured. Errors in any other context keep the
    ''' grid's default handling.
    ''' </summary>
    Private Sub dgvStudents_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvStudents.DataError
        If (e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
            e.ThrowException = False
        End If
    End Sub
    ''' <summary>
    ''' Writes 1, 2, 3 and so on into colNo, walking rows from the top. It moves to the next row
    ''' only while the current row's student_ID cell holds a value, so four filled rows get 1 to 4.
    ''' The numbers follow row positions rather than the data, so they must be rewritten after
    ''' anything that reorders, hides or shows rows, which is why so many handlers call this.
    ''' </summary>
    Private Sub NumberStudents()
        ' x is the next number to hand out, and row is the index being inspected, kept apart from
        ' the loop counter i.
        Dim x As Integer = 1
        Dim row As Integer
        For i As Integer = 0 To dgvStudents.RowCount - 1
            If dgvStudents.Rows(row).Cells("student_ID").Value IsNot Nothing Then
                dgvStudents.Rows(row).Cells("colNo").Value = x
                x += 1
                row += 1
            End If

        Next
    End Sub

    ''' <summary>
    ''' Renumbering on each row paint keeps colNo matched to the display order after the user sorts
    ''' by clicking a header.
    ''' </summary>
    Private Sub dgvStudents_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dgvStudents.RowPostPaint
        NumberStudents()
    End Sub
End Class
