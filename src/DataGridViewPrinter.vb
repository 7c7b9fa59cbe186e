Imports System.Drawing.Printing

''' <summary>
''' Prints a DataGridView: an optional title, the visible columns' headers on every page, all rows
''' (the new-row placeholder left out) and page numbers. DrawDataGridView draws one page a call and
''' returns True while rows remain; after the last page it starts again at row 0.
''' </summary>
Public Class DataGridViewPrinter

    Private ReadOnly grid As DataGridView
    Private ReadOnly document As PrintDocument
    Private ReadOnly centerOnPage, withTitle, withPaging As Boolean
    Private ReadOnly title As String
    Private ReadOnly titleFont As Font
    Private ReadOnly titleColor As Color
    Private currentRow As Integer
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
    End Sub

    Public Function DrawDataGridView(ByVal g As Graphics) As Boolean
        Dim margins As Margins = document.DefaultPageSettings.Margins
        Dim bounds As Rectangle = document.DefaultPageSettings.Bounds
        Dim left As Single = margins.Left, top As Single = margins.Top
        Dim width As Single = bounds.Width - margins.Left - margins.Right
        Dim bottom As Single = bounds.Height - margins.Bottom
        Dim columns = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim rows = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        Dim font As Font = grid.Font
        Dim total As Single = Math.Max(1, columns.Sum(Function(c) c.Width))
        Dim scale As Single = Math.Min(1, width / total)
        If centerOnPage Then left += (width - total * scale) / 2
        Dim lineHeight As Single = font.GetHeight(g) + 6

        pageNumber += 1
        If withTitle Then
            g.DrawString(title, titleFont, New SolidBrush(titleColor), left, top)
            top += titleFont.GetHeight(g) + 8
        End If
        If withPaging Then
            g.DrawString("Page " & pageNumber, font, Brushes.Black, bounds.Width - margins.Right - 80, bounds.Height - margins.Bottom + 5)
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
