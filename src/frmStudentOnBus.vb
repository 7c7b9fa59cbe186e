' Fills a bus combo box from the vehicles table, and on each bus selection lists that bus's
' students in a grid. Each row shows the student's class, total bill, summed unit prices and the
' difference between them. Each bus item carries its vehicle id, which the fee query uses as its
' filter. Printing first runs a print dialog that configures the print document and builds the
' grid printer, which the preview's page handler then needs.
Imports System.Data.SqlClient

Public Class frmStudentOnBus
    Private MyDataGridViewPrinter As DataGridViewPrinter
    Dim el As ErrorLogger

    Private Sub frmStudentOnBus_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GetBus()
        GetAcademicYear()


    End Sub
    Private Sub GetBus()
        ' Clearing first keeps a reload from duplicating entries.
        cboBus.Items.Clear()
        Dim strCboSQL As String = "SELECT id,make,regno,busname FROM tblVehicles ORDER BY model ASC"
        Dim reader As SqlDataReader = CreateReader(strCboSQL)
        Do While reader.Read
            ' The shown text is the registration and bus name, and the vehicle id rides along as
            ' the item's value.
            cboBus.Items.Add(New ListItemData(reader("regno") & "  " & reader("busname"), reader("id")))
        Loop
        reader.Close()
        reader = Nothing
    End Sub

    Private Sub cboBus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboBus.SelectedIndexChanged
        GetFeeDetails()

    End Sub
    Private Sub GetFeeDetails()
        ' Rows are rebuilt on each selection, so a bus with no matching rows leaves the grid
        ' empty.
        dgvFees.Rows.Clear()



        ' Grouping by student and bill collapses each student's rows into one, with unitprice
        ' summed, so totalbill stays a single value per group.
        Dim SQLString As String = "SELECT FIRSTNAME,MIDDLENAMES,LASTNAME,tblTransportfeesPaid.studentid,Class.classname,sum(unitprice) as unitprice,TotalBill FROM tblTransportfeesPaid INNER JOIN student on student.student_id=tblTransportfeesPaid.studentid " & _
                                 "INNER JOIN Class On student.Class = Class.classID " & _
                                 "WHERE bus=" & DBCombo(cboBus) & _
                                 "group by FIRSTNAME,MIDDLENAMES,LASTNAME,tblTransportfeesPaid.studentid,Class.classname,totalbill " & _
                                 "ORDER BY tblTransportfeesPaid.studentid"


        Dim reader As SqlDataReader = CreateReader(SQLString)

        Do While reader.Read
            Dim row As New DataGridViewRow
            row.CreateCells(dgvFees)
            With row
                .Cells(0).Value = DBGetText(reader("studentid"))
                ' Name parts are joined with single spaces, so an empty middle name leaves two
                ' spaces between the first and last names.
                .Cells(1).Value = DBGetText(reader("FIRSTNAME")) + " " + DBGetText(reader("MIDDLENAMES")) + " " + DBGetText(reader("LASTNAME"))
                .Cells(2).Value = DBGetText(reader("classname"))
                .Cells(3).Value = DBGetDecimal(reader("totalbill"))
                .Cells(4).Value = DBGetDecimal(reader("unitprice"))
                ' This is the bill minus the summed price: a bill of 5000 with rows of 2000 and
                ' 1000 shows 3000 in column 4 and 2000 here.
                .Cells(5).Value = DBGetDecimal(reader("totalbill")) - DBGetDecimal(reader("unitprice"))

            End With
            dgvFees.Rows.Add(row)


        Loop
        Me.Cursor = Cursors.Default
        reader.Close()
        reader = Nothing
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage


        ' Setting HasMorePages when rows remain makes printing raise this event again for the next
        ' page.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        ' The preview opens only after the dialog is confirmed, because that step creates the
        ' printer the page handler uses.
        If SetupThePrinting() = True Then

            Dim MyPrintPreviewDialog As New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If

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

        If MyPrintDialog.ShowDialog <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Bus Fee Statement"
        ' Page settings come from the chosen printer, then margins are forced to 40 on every side.
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)


        ' A fresh grid printer is built for each print from the grid, the document and the form
        ' caption.
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvFees, MyPrintDocument, True, True, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)


        Return True

    End Function



End Class
