Imports System.Drawing.Printing

''' <summary>Prints a block of text in the given font, page after page.</summary>
Public Class PCPrint
    Inherits PrintDocument

    Public TextToPrint As String = ""
    Public PrinterFont As Font = New Font("Times New Roman", 10)
    Private printed As Integer

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
        printed = 0
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        ' Laid out in points (the margins are in 1/100 inch): Mono's PostScript printing places
        ' text in points whatever the page unit is.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim area As New RectangleF(e.MarginBounds.Left * 0.72F, e.MarginBounds.Top * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim rest As String = TextToPrint.Substring(printed)
        Dim chars, lines As Integer
        e.Graphics.MeasureString(rest, PrinterFont, area.Size, StringFormat.GenericTypographic, chars, lines)
        e.Graphics.DrawString(rest.Substring(0, chars), PrinterFont, Brushes.Black, area, StringFormat.GenericTypographic)
        printed += chars
        e.HasMorePages = chars > 0 AndAlso printed < TextToPrint.Length
    End Sub

End Class
