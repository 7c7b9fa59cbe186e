''' <summary>
''' Fills the lstPrinters list with the name of every printer installed on this machine when the
''' form loads.
''' </summary>
Public Class frmPrinterSetup
    Private scanPrinter As String

    Private Sub frmPrinterSetup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The loop uses the scanPrinter field as its variable, so afterwards it holds the last
        ' name listed, or Nothing if no printers are installed.
        For Each scanPrinter In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            lstPrinters.Items.Add(scanPrinter)
        Next
    End Sub

End Class
