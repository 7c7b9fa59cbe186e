''' <summary>
''' Lets the user pick, preview and reset the font held in the SystemFont application setting.
''' Loading, choosing and resetting each end by showing the setting's text description in one label
''' and rendering a sample label in that font, while Close only dismisses the form.
''' </summary>
Public Class frmSetFont

    Private Sub btnSetFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetFont.Click
        Try
            Dim results As DialogResult
            results = FontDialog1.ShowDialog
            If (results = DialogResult.OK) Then
                Try
                    ' Any exception from this assignment is swallowed, so the labels below then
                    ' show the font the setting already held.
                    My.Settings.SystemFont = FontDialog1.Font
                Catch ex As Exception

                End Try
            End If
            lblFont.Text = My.Settings.SystemFont.ToString
            lblSampleText.Font = My.Settings.SystemFont

        Catch ex As Exception
            ' Shown when the dialog or the label refresh throws.
            MsgBox("These Font Are Not Suported", MsgBoxStyle.Information, "")
        End Try
    End Sub

    Private Sub frmSetFont_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblFont.Text = My.Settings.SystemFont.ToString
        lblSampleText.Font = My.Settings.SystemFont
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Reset builds a fixed 8-point regular font instead of reading a stored default.
        Dim fontName As String = "Microsoft Sans Serif"
        Dim fontSize As Integer = 8
        Dim ultrafont As New Font(fontName, fontSize, FontStyle.Regular)
        My.Settings.SystemFont = ultrafont
        lblFont.Text = My.Settings.SystemFont.ToString
        lblSampleText.Font = My.Settings.SystemFont
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
