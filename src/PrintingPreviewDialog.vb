''' <summary>
''' The print preview the program's previews open: its Print button prints the document.
''' </summary>
Public Class PrintingPreviewDialog
    Inherits PrintPreviewDialog

    Public Sub New()
        ' Mono's preview Print button (its toolbar button tagged 0) only writes "do print here" and leaves the preview's
        ' controller on the document, so the click is handled here with a controller that prints.
        For Each bar As ToolBar In Controls.OfType(Of ToolBar)()
            AddHandler bar.ButtonClick, Sub(sender, e)
                                            If Not Equals(e.Button.Tag, 0) Then Return
                                            Document.PrintController = New System.Drawing.Printing.StandardPrintController()
                                            Document.Print()
                                        End Sub
        Next
    End Sub

End Class
