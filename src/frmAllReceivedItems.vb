''' <summary>
''' Declares a public class that defines no fields, methods or behavior here.
''' </summary>
Public Class frmAllReceivedItems
End Class
