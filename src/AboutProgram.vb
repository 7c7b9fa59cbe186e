' An about dialog that shows the licensee and serial number when the license check reports a valid
' license, plus the application's assembly version. Link labels and a button open addresses
' externally, F1 opens a help topic, and closing fades the form out before returning Cancel.
Imports System.Threading

Public Class AboutProgram
    Private Sub CompanyWeb_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles CompanyWeb.LinkClicked
        OpenAddress("http://www.vendor.example")
    End Sub

    Private Sub CompanyEmail_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles CompanyEmail.LinkClicked
        OpenAddress("mailto:info@vendor.example")
    End Sub
    Private Sub AboutProgram_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            OnlineHelp(Me, "Welcome.htm")
        End If
    End Sub

    Private Sub AboutProgram_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' For any status other than ValidLicense the label keeps its designer text.
        Dim LicStatus As LicenseFileDetail = ExamineLicense()
        If LicStatus.Status = LicenseStatus.ValidLicense Then
            LabelLicensed.Text = "Licensed to " + LicStatus.Licensee + vbNewLine + "Serial number " + LicStatus.SerialNumber
        End If
        Dim vers As Version = (My.Application.Info.Version)
        ProgramVersion.Text = "Version : " + vers.ToString()
    End Sub

    Private Sub ActClose_Click(sender As Object, e As System.EventArgs) Handles ActClose.Click
        ' Opacity steps through 0.9, 0.7, 0.5, 0.3 and 0.1 with 50 ms pauses, about a quarter
        ' second in total. Refresh repaints each step because Sleep blocks the UI thread.
        For i As Integer = 90 To 10 Step -20
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next i
        ' The caller of a modal ShowDialog always sees Cancel from this button.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("http://www.vendor-downloads.example/elneTecFull/elneTec.application")
    End Sub
End Class
