' Shows every row of the vwStudentInformation view in a grid, lets the user hide single columns
' with check boxes, and prints or previews that grid. Loading runs from the form's Load event
' through GetStudent, which copies each reader row into grid cells by position. Printing and
' preview both go through SetupThePrinting, which must succeed first because it builds the
' DataGridViewPrinter that the PrintPage handler uses to draw each page.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Public Class frmAllStudent
    ''' <summary>
    ''' Used only by the error path of GetStudent, which writes each load failure here before
    ''' emailing the same details.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Created anew by every confirmed SetupThePrinting call and read by the PrintPage handler; it
    ''' stays Nothing until the first print or preview dialog is confirmed.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub frmAllStudent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' Fills the grid once per form load; nothing else here calls GetStudent, so the data is
        ' not refreshed while the form stays open.
        GetStudent()
    End Sub

    ''' <summary>
    ''' Releases a COM object and then forces a garbage collection. Any exception from
    ''' ReleaseComObject, for example when obj is not a COM object, is swallowed, and GC.Collect
    ''' runs in both cases.
    ''' </summary>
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
    ''' Reads the view through CreateReader and adds one grid row per record, with a running number
    ''' in the first cell and the other cells filled by position, so cell indexes must follow the
    ''' grid's column order. On failure it logs, emails the message and stack trace, closes the
    ''' reader and restores the cursor; rows added before the failure stay in the grid.
    ''' </summary>
    Private Sub GetStudent()
        Dim SQL As String
        Dim dr As SqlDataReader
        ' Numbering starts at 1 and counts rows as they are read, so the third record read shows 3
        ' whatever the view's own key is.
        Dim rownumber = 1
        Try
            ' Clearing first keeps a second call from appending the same records again.
            dgvStudents.Rows.Clear()
            Cursor = Cursors.WaitCursor
            SQL = "SELECT * FROM vwStudentInformation"
            dr = CreateReader(SQL)
            Do While dr.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvStudents)
                With row
                    .Cells(0).Value = rownumber
                    ' Every value passes through DBGetText before it goes into a cell.
                    .Cells(1).Value = DBGetText(dr("student_ID"))
                    .Cells(2).Value = DBGetText(dr("FirstName"))
                    .Cells(3).Value = DBGetText(dr("MiddleNames"))
                    .Cells(4).Value = DBGetText(dr("LastName"))
                    .Cells(5).Value = DBGetText(dr("gender"))
                    .Cells(6).Value = DBGetText(dr("housename"))
                    .Cells(7).Value = DBGetText(dr("nationality"))
                    .Cells(8).Value = DBGetText(dr("program_name"))
                    .Cells(9).Value = DBGetText(dr("classname"))
                    .Cells(10).Value = DBGetText(dr("ResidenceType"))
                    .Cells(11).Value = DBGetText(dr("datebirth"))
                    .Cells(12).Value = DBGetText(dr("PlaceofBirth"))
                    .Cells(13).Value = DBGetText(dr("postaladdress"))
                    .Cells(14).Value = DBGetText(dr("Phone"))
                    .Cells(15).Value = DBGetText(dr("emailAddress"))
                    .Cells(16).Value = DBGetText(dr("AdmissionYear"))
                    .Cells(17).Value = DBGetText(dr("physicaladdress"))
                    .Cells(18).Value = DBGetText(dr("DateAdmitted"))
                    .Cells(19).Value = DBGetText(dr("YearGroup"))
                    ' Cell 20 is filled from the same Phone column as cell 14.
                    .Cells(20).Value = DBGetText(dr("Phone"))
                End With
                dgvStudents.Rows.Add(row)
                rownumber = rownumber + 1
                ' Set on every row read, so with an empty view this method never enables the print
                ' button and leaves it as it was.
                tsbPrint.Enabled = True
            Loop
            dr.Close()
            dr = Nothing
            Cursor = Cursors.Default
            ' Ends the success path before the Catch block; the reader is already closed at this
            ' point.
            Exit Sub
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            ' dr is still Nothing when CreateReader itself throws, so this check keeps Close from
            ' being called with no reader.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Shows a print dialog limited to whole-document printing and, only when the user presses OK,
    ''' copies its settings into MyPrintDocument and builds a fresh DataGridViewPrinter over
    ''' dgvStudents. Returns False on cancel without touching the document or the existing printer,
    ''' so callers must stop there.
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

        If (MyPrintDialog.ShowDialog <> System.Windows.Forms.DialogResult.OK) Then
            Return False
        End If
        MyPrintDocument.DocumentName = "Student Information"

        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        ' Page defaults are taken from the chosen printer before the margins are set; the reverse
        ' order would lose the margins when DefaultPageSettings is replaced.
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so 40 on each side leaves 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Me.Text is one of the arguments here, which is why the preview handler sets the form
        ' text before calling this method.
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvStudents, Me.MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles tsbPrintPreview.Click
        ' Set before SetupThePrinting because that method passes Me.Text to the
        ' DataGridViewPrinter; the print button does not set it and uses whatever text the form
        ' has.
        Me.Text = "Student Information"
        If SetupThePrinting() = True Then
            Dim MyPrintPreviewDialog As New PrintingPreviewDialog
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            ' Disposed as soon as the modal dialog returns, since a new one is made for each
            ' preview.
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        ' Print raises PrintPage once per page; a cancelled dialog means nothing is sent to the
        ' printer.
        If SetupThePrinting() Then MyPrintDocument.Print()
    End Sub

    Private Sub MyPrintDocument_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Each call draws the next page onto the given Graphics and returns True while rows
        ' remain; HasMorePages is set only then, so PrintDocument stops raising PrintPage once it
        ' returns False.
        Dim MorePagesToPrint As Boolean = Me.MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If MorePagesToPrint Then e.HasMorePages = True
    End Sub

    ''' <summary>
    ''' Each check box below hides its grid column when checked and shows it when cleared; the
    ''' column is looked up by its designer name.
    ''' </summary>
    Private Sub chkStudentID_CheckedChanged(sender As Object, e As EventArgs) Handles chkStudentID.CheckedChanged
        If chkStudentID.Checked = True Then
            ' Mono's Columns(name) is case-sensitive, so each name is written as the designer's.
            dgvStudents.Columns("colStudentID").Visible = False
        Else
            dgvStudents.Columns("colStudentID").Visible = True
        End If
    End Sub

    Private Sub chkFirstName_CheckedChanged(sender As Object, e As EventArgs) Handles chkFirstName.CheckedChanged
        If chkFirstName.Checked = True Then
            dgvStudents.Columns("colfirstname").Visible = False
        Else
            dgvStudents.Columns("colfirstname").Visible = True
        End If
    End Sub

    Private Sub chkMidName_CheckedChanged(sender As Object, e As EventArgs) Handles chkMidName.CheckedChanged
        If chkMidName.Checked = True Then
            dgvStudents.Columns("colMiddleName").Visible = False
        Else
            dgvStudents.Columns("colMiddleName").Visible = True
        End If
    End Sub

    Private Sub chkLastName_CheckedChanged(sender As Object, e As EventArgs) Handles chkLastName.CheckedChanged
        If chkLastName.Checked = True Then
            dgvStudents.Columns("colLastName").Visible = False
        Else
            dgvStudents.Columns("colLastName").Visible = True
        End If
    End Sub

    Private Sub chkGender_CheckedChanged(sender As Object, e As EventArgs) Handles chkGender.CheckedChanged
        If chkGender.Checked = True Then
            dgvStudents.Columns("colGender").Visible = False
        Else
            dgvStudents.Columns("colGender").Visible = True
        End If
    End Sub

    Private Sub chkParentID_CheckedChanged(sender As Object, e As EventArgs) Handles chkParentID.CheckedChanged
        If chkParentID.Checked = True Then
        Else
        End If
    End Sub

    Private Sub chkDOB_CheckedChanged(sender As Object, e As EventArgs) Handles chkDOB.CheckedChanged
        If chkDOB.Checked = True Then
            dgvStudents.Columns("colDOB").Visible = False
        Else
            dgvStudents.Columns("colDOB").Visible = True
        End If
    End Sub

    Private Sub chkPOD_CheckedChanged(sender As Object, e As EventArgs) Handles chkPOD.CheckedChanged
        If chkPOD.Checked = True Then
            dgvStudents.Columns("colPOB").Visible = False
        Else
            dgvStudents.Columns("colPOB").Visible = True
        End If
    End Sub

    Private Sub chkNationality_CheckedChanged(sender As Object, e As EventArgs) Handles chkNationality.CheckedChanged
        If chkNationality.Checked = True Then
            dgvStudents.Columns("colNationality").Visible = False
        Else
            dgvStudents.Columns("colNationality").Visible = True
        End If
    End Sub

    Private Sub chkClass_CheckedChanged(sender As Object, e As EventArgs) Handles chkClass.CheckedChanged
        If chkClass.Checked = True Then
            dgvStudents.Columns("colClass").Visible = False
        Else
            dgvStudents.Columns("colClass").Visible = True
        End If
    End Sub

    Private Sub chkHouse_CheckedChanged(sender As Object, e As EventArgs) Handles chkHouse.CheckedChanged
        If chkHouse.Checked = True Then
            dgvStudents.Columns("colHouse").Visible = False
        Else
            dgvStudents.Columns("colHouse").Visible = True
        End If
    End Sub

    Private Sub chkProgram_CheckedChanged(sender As Object, e As EventArgs) Handles chkProgram.CheckedChanged
        If chkProgram.Checked = True Then
            dgvStudents.Columns("colProgramme").Visible = False
        Else
            dgvStudents.Columns("colProgramme").Visible = True
        End If
    End Sub

    Private Sub chkResidence_CheckedChanged(sender As Object, e As EventArgs) Handles chkResidence.CheckedChanged
        If chkResidence.Checked = True Then
            dgvStudents.Columns("colResidence").Visible = False
        Else
            dgvStudents.Columns("colResidence").Visible = True
        End If
    End Sub

    Private Sub chkStatus_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub chkPhone_CheckedChanged(sender As Object, e As EventArgs) Handles chkPhone.CheckedChanged
        If chkPhone.Checked = True Then
            dgvStudents.Columns("colPhone").Visible = False
        Else
            dgvStudents.Columns("colPhone").Visible = True
        End If
    End Sub

    Private Sub chkEmail_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmail.CheckedChanged
        If chkEmail.Checked = True Then
            dgvStudents.Columns("colEmail").Visible = False
        Else
            dgvStudents.Columns("colEmail").Visible = True
        End If
    End Sub

    Private Sub chkPostalAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkPostalAddress.CheckedChanged
        If chkPostalAddress.Checked = True Then
            dgvStudents.Columns("colPostal").Visible = False
        Else
            dgvStudents.Columns("colPostal").Visible = True
        End If
    End Sub

    Private Sub chkPhysicalAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkPhysicalAddress.CheckedChanged
        If chkPhysicalAddress.Checked = True Then
            dgvStudents.Columns("colPhysical").Visible = False
        Else
            dgvStudents.Columns("colPhysical").Visible = True
        End If
    End Sub

    Private Sub chkAdmYrs_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdmYrs.CheckedChanged
        If chkAdmYrs.Checked = True Then
            dgvStudents.Columns("colAdmission").Visible = False
        Else
            dgvStudents.Columns("colAdmission").Visible = True
        End If
    End Sub
    Private Sub dgvStudents_ColumnSortModeChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgvStudents.ColumnSortModeChanged

    End Sub

    Private Sub dgvStudents_DataError(ByVal sender As Object,
       ByVal e As  _
       DataGridViewDataErrorEventArgs) _
       Handles dgvStudents.DataError

        ' Check whether the error is related to a cell formatting 
        ' operation or a preferred width change. In either of these  
        ' cases you want to suppress the error dialog box and 
        ' allow the DataGridView control to assign a default value.
        ' In any other situation you want the DataGridView control 
        ' to display its normal error dialog box. You can be even 
        ' more specific about which error condition you are  
        ' suppressing by examining the Exception property.
        If (e.Context = DataGridViewDataErrorContexts.Formatting Or
            e.Context = DataGridViewDataErrorContexts.PreferredSize) Then

            e.ThrowException = False

        End If
    End Sub
    Private Sub dgvStudents_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvStudents.RowPostPaint

    End Sub

    Private Sub chkYrGroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkYrGroup.CheckedChanged
        If chkYrGroup.Checked = True Then
            dgvStudents.Columns("colYearGroup").Visible = False
        Else
            dgvStudents.Columns("colYearGroup").Visible = True
        End If
    End Sub

    Private Sub chkAdmissionDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdmissionDate.CheckedChanged
        If chkAdmissionDate.Checked = True Then
            dgvStudents.Columns("colDateAdmitted").Visible = False
        Else
            dgvStudents.Columns("colDateAdmitted").Visible = True
        End If
    End Sub

    ''' <summary>
    ''' As with every toggle here, only the column's Visible flag changes; the rows and cell values
    ''' loaded by GetStudent are untouched.
    ''' </summary>
    Private Sub chkSMS_CheckedChanged(sender As Object, e As EventArgs) Handles chkSMS.CheckedChanged
        If chkSMS.Checked = True Then
            dgvStudents.Columns("colSMS").Visible = False
        Else
            dgvStudents.Columns("colSMS").Visible = True
        End If
    End Sub
End Class
