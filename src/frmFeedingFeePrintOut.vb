''' <summary>
''' Declares an empty public class with no fields, methods or events.
''' </summary>
Public Class frmFeedingFeePrintOut

End Class
