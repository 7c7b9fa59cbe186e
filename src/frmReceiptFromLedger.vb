''' <summary>
''' Declares the class with an empty body, adding no fields, methods or state.
''' </summary>
Public Class frmReceiptFromLedger

End Class
