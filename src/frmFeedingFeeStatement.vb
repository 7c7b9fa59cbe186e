' Shows, for the class picked in the combo box, each student's feeding-fee bill, the amount paid
' and the balance, and prints that grid. Loading the form fills the class list, and changing the
' selection rebuilds the grid. Printing runs in a fixed order: SetupThePrinting shows the printer
' dialog, sets up the print document and creates the grid printer, and only then does the preview
' raise PrintPage. PrintPage draws each page with that grid printer.
Imports System.Drawing.Printing

Public Class frmFeedingFeeStatement
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    Dim el As New ErrorLogger
    Private Sub frmFeedingStatement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetClass()
        GetAcademicYear()
    End Sub
    Private Sub GetClass()
        Dim SQL As String
        Dim failed As Boolean
        Dim rsClass As SqlClient.SqlDataReader = Nothing


        failed = False
        Try
            ' Only classes marked to be shown are listed, apart from two excluded class IDs. Each
            ' item pairs the class name shown to the user with its numeric ID.
            SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' ORDER BY CLASSNAME ASC"
            rsClass = CreateReader(SQL)
            ' If the query fails before this point, rsClass stays Nothing, and the catch block
            ' logs and emails the error.
            Do While rsClass.Read
                cboClass.Items.Add(New ListItemData(CStr(rsClass.Item("classname")), CInt(rsClass.Item("classID"))))
            Loop
            rsClass.Close()
            rsClass = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim body As String
            body = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            ' The reader is closed here only if it was created before the failure.
            If Not (rsClass Is Nothing) Then
                rsClass.Close()
                rsClass = Nothing
            End If
        End Try
    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        GetFeeDetails()
    End Sub
    Private Sub GetFeeDetails()
        Dim rs As SqlClient.SqlDataReader
        Dim sqlstatement As String
        ' Rows are cleared first so that choosing another class replaces the grid instead of
        ' adding to it.
        dgvFees.Rows.Clear()
        ' The query sums unitprice over all paid rows of each student. Because totalbill is in the
        ' GROUP BY, a student whose paid rows carry different totalbill values gets one grid row
        ' per value.
        sqlstatement = "SELECT FIRSTNAME,MIDDLENAMES,LASTNAME,tblFeedingfeesPaid.studentid,Class.classname,sum(unitprice) as unitprice,TotalBill " &
            "FROM tblFeedingfeesPaid INNER JOIN student on student.student_id=tblFeedingfeesPaid.studentid " &
            "INNER JOIN Class On student.Class = Class.classID WHERE classid=" & DBCombo(cboClass) &
            "group by FIRSTNAME,MIDDLENAMES,LASTNAME,tblFeedingfeesPaid.studentid,Class.classname,totalbill " &
            "ORDER BY tblFeedingfeesPaid.studentid"
        rs = CreateReader(sqlstatement)
        Do While rs.Read
            Dim dgr As New DataGridViewRow
            dgr.CreateCells(dgvFees)
            With dgr
                .Cells(0).Value = DBGetText(rs.Item("studentid"))
                .Cells(1).Value = DBGetText(rs.Item("FIRSTNAME")) & " " & DBGetText(rs.Item("MIDDLENAMES")) & " " & DBGetText(rs.Item("LASTNAME"))
                .Cells(2).Value = DBGetText(rs.Item("classname"))
                .Cells(3).Value = DBGetDecimal(rs.Item("totalbill"))
                .Cells(4).Value = DBGetDecimal(rs.Item("unitprice"))
                ' The balance is the bill minus the amount paid. For example, a bill of 500 with
                ' 320 paid shows 180.
                .Cells(5).Value = DBGetDecimal(rs.Item("totalbill")) - DBGetDecimal(rs.Item("unitprice"))
            End With
            dgvFees.Rows.Add(dgr)
        Loop
        Me.Cursor = Cursors.Default
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) _
        Handles MyPrintDocument.PrintPage

        ' DrawDataGridView returns True while rows remain. Setting HasMorePages makes the print
        ' system raise PrintPage again for the next page.
        Dim bMorePagesToPrint As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If (bMorePagesToPrint = True) Then
            e.HasMorePages = True
        End If
    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click


        ' The preview opens only after the dialog is confirmed, which also guarantees that
        ' MyDataGridViewPrinter exists before PrintPage uses it.
        If SetupThePrinting() Then
            Dim PPVDialog As PrintPreviewDialog = New PrintingPreviewDialog
            PPVDialog.Document = MyPrintDocument
            PPVDialog.ShowDialog()
        End If

    End Sub

    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        ' If the dialog is cancelled, False is returned and nothing is previewed.
        If (MyPrintDialog.ShowDialog <> DialogResult.OK) Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Feeding Fee Statement"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' PrintDocument margins are in hundredths of an inch, so each margin is 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Define the MyDataGridViewPrinter 
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvFees, MyPrintDocument, True, True, Text,
            New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function


End Class
