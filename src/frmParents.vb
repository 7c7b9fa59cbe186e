''' <summary>
''' Declares the frmParents form, which adds no members here.
''' </summary>
Public Class frmParents

End Class
