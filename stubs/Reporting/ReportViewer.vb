' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control), which no package serves here.
' It holds only the members elneTec calls. RefreshReport does not lay out an .rdlc: it shows the
' report's name, its parameters (Base64 images as pictures) and each data source as a table.
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Enum ZoomMode
        Percent
        PageWidth
        FullPage
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Private embeddedResource As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public ReadOnly Property Parameters As New List(Of ReportParameter)

        ''' <summary>A report set here starts without the parameters given to the one shown before.</summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return embeddedResource
            End Get
            Set(value As String)
                embeddedResource = value
                Parameters.Clear()
            End Set
        End Property

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                ' Names are matched exactly and never checked against a report definition, whereas
                ' the real LocalReport throws for a parameter its report does not define.
                Me.Parameters.RemoveAll(Function(x) x.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ProcessingMode As ProcessingMode
        Public Property ZoomMode As ZoomMode
        ''' <summary>
        ''' ZoomMode, ZoomPercent and the button and document-map flags are only stored and never
        ''' read, so unlike the real viewer they change nothing shown.
        ''' </summary>
        Public Property ZoomPercent As Integer = 100
        Public Property ShowBackButton As Boolean = True
        Public Property ShowDocumentMapButton As Boolean = True
        Public Property DocumentMapCollapsed As Boolean
        Public ReadOnly Property DisplayMode As DisplayMode

        Private ReadOnly page As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True,
            .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.White}

        Public Sub New()
            Controls.Add(page)
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
            ' Only the property changes here; the real viewer switches to a print-preview page
            ' layout.
            _DisplayMode = mode
        End Sub

        ''' <summary>Lays the report's name, parameters and data out on the control.</summary>
        Public Sub RefreshReport()
            page.SuspendLayout()
            page.Controls.Clear()
            AddText(If(LocalReport.ReportEmbeddedResource, "(no report)"), New Font(Font, FontStyle.Bold))
            For Each p In LocalReport.Parameters
                Dim value As String = String.Join(", ", p.Values)
                Dim picture As Image = TryImage(value)
                If picture Is Nothing Then
                    AddText(p.Name & ": " & value, Font)
                Else
                    AddText(p.Name & ":", Font)
                    page.Controls.Add(New PictureBox With {.Name = p.Name, .Image = picture, .SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(96, 96)})
                End If
            Next
            For Each source In LocalReport.DataSources
                AddText(source.Name, New Font(Font, FontStyle.Bold))
                Dim grid As New DataGridView With {.Name = source.Name, .ReadOnly = True, .AllowUserToAddRows = False,
                    .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, .Width = Math.Max(400, ClientSize.Width - 30), .Height = 300}
                grid.DataSource = source.Value
                page.Controls.Add(grid)
            Next
            page.ResumeLayout()
        End Sub

        Private Sub AddText(text As String, f As Font)
            page.Controls.Add(New Label With {.Text = text, .Font = f, .AutoSize = True})
        End Sub

        Private Shared Function TryImage(value As String) As Image
            If String.IsNullOrEmpty(value) OrElse value.Length < 64 Then Return Nothing
            Try
                Return Image.FromStream(New IO.MemoryStream(Convert.FromBase64String(value)))
            Catch
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
