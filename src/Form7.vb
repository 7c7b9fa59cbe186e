''' <summary>
''' Handles the form's Load event with an empty handler, so loading does no extra setup.
''' </summary>
Public Class Form7
    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
