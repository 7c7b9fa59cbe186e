Imports System.Drawing.Printing

''' <summary>
''' Prints a DataGridView: an optional title, the visible columns' headers on every page, all rows
''' (the new-row placeholder left out), the columns that do not fit on later pages, and page numbers. DrawDataGridView draws one page a call and
''' returns True while rows remain; after the last page it starts again at row 0.
''' </summary>
Public Class DataGridViewPrinter

    Private ReadOnly grid As DataGridView
    Private ReadOnly document As PrintDocument
    Private ReadOnly centerOnPage, withTitle, withPaging As Boolean
    Private ReadOnly title As String
    Private ReadOnly titleFont As Font
    Private ReadOnly titleColor As Color
    Private currentRow, currentColumn As Integer
    Private pageNumber As Integer

    Public Sub New(ByVal dgv As DataGridView, ByVal doc As PrintDocument, ByVal centerOnPage As Boolean, ByVal withTitle As Boolean,
                   ByVal title As String, ByVal titleFont As Font, ByVal titleColor As Color, ByVal withPaging As Boolean)
        grid = dgv
        document = doc
        Me.centerOnPage = centerOnPage
        Me.withTitle = withTitle
        Me.title = title
        Me.titleFont = titleFont
        Me.titleColor = titleColor
        Me.withPaging = withPaging
        ' Each print or preview starts at the first page. Mono's print preview leaves its own
        ' controller on the document, so the document is given back one that prints.
        doc.PrintController = New StandardPrintController()
        AddHandler doc.BeginPrint, Sub()
                                       currentRow = 0 : currentColumn = 0 : pageNumber = 0
                                   End Sub
    End Sub

    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        ' The page is laid out in points (page settings are in 1/100 inch, so times 0.72): Mono's
        ' PostScript printing places text in points whatever the page unit is.
        g.PageUnit = GraphicsUnit.Point
        Dim settings As PageSettings = document.DefaultPageSettings
        Dim margins As Margins = settings.Margins
        Dim paper As New SizeF(settings.PaperSize.Width * 0.72F, settings.PaperSize.Height * 0.72F)
        If settings.Landscape Then paper = New SizeF(paper.Height, paper.Width)
        Dim left As Single = margins.Left * 0.72F, top As Single = margins.Top * 0.72F
        Dim width As Single = paper.Width - (margins.Left + margins.Right) * 0.72F
        Dim bottom As Single = paper.Height - margins.Bottom * 0.72F
        ' Columns that do not fit across the page go to later pages: all rows for the first set of
        ' columns, then all rows for the next set.
        Dim columns As New List(Of DataGridViewColumn), x As Single, firstColumn As Integer
        Dim visible = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(col) col.Visible).OrderBy(Function(col) col.DisplayIndex).ToList()
        For Each c In visible
            If x > 0 AndAlso x + c.Width * 0.72F > width Then
                If firstColumn = currentColumn Then Exit For
                firstColumn += columns.Count : columns.Clear() : x = 0
            End If
            columns.Add(c) : x += c.Width * 0.72F
        Next
        Dim moreColumns As Boolean = visible.Count > currentColumn + columns.Count
        Dim rows = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        Dim font As Font = grid.Font
        Dim total As Single = Math.Max(1, columns.Sum(Function(c) c.Width))
        Dim scale As Single = Math.Min(0.72F, width / total)
        If centerOnPage Then left += (width - total * scale) / 2
        Dim lineHeight As Single = font.GetHeight(g) + 6

        pageNumber += 1
        If withTitle Then
            g.DrawString(title, titleFont, New SolidBrush(titleColor), left, top)
            top += titleFont.GetHeight(g) + 8
        End If
        If withPaging Then
            g.DrawString("Page " & pageNumber, font, Brushes.Black, left + width - 60, bottom + 4)
        End If

        DrawLine(g, columns.Select(Function(c) c.HeaderText).ToList(), columns, left, top, scale, lineHeight, New Font(font, FontStyle.Bold), Brushes.LightGray)
        top += lineHeight
        Do While currentRow < rows.Count AndAlso top + lineHeight <= bottom
            Dim row As DataGridViewRow = rows(currentRow)
            DrawLine(g, columns.Select(Function(c) CStr(row.Cells(c.Index).FormattedValue)).ToList(), columns, left, top, scale, lineHeight, font, Nothing)
            top += lineHeight
            currentRow += 1
        Loop

        If currentRow < rows.Count Then Return True
        currentRow = 0
        currentColumn += columns.Count
        If moreColumns Then Return True
        currentColumn = 0
        pageNumber = 0
        Return False
    End Function

    Private Sub DrawLine(ByVal g As Graphics, ByVal texts As List(Of String), ByVal columns As List(Of DataGridViewColumn), ByVal left As Single, ByVal top As Single,
                         ByVal scale As Single, ByVal height As Single, ByVal font As Font, ByVal fill As Brush)
        Dim x As Single = left
        For i As Integer = 0 To columns.Count - 1
            Dim cell As New RectangleF(x, top, columns(i).Width * scale, height)
            If fill IsNot Nothing Then g.FillRectangle(fill, cell)
            g.DrawRectangle(Pens.Black, cell.X, cell.Y, cell.Width, cell.Height)
            g.DrawString(texts(i), font, Brushes.Black, New RectangleF(cell.X + 2, cell.Y + 3, cell.Width - 4, cell.Height - 3))
            x += cell.Width
        Next
    End Sub

End Class
