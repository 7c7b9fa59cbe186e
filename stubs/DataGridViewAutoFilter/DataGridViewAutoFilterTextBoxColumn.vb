' Stand-in for the DataGridViewAutoFilter sample library's column. Only the column class is used by
' elneTec's designers; this one is a plain text column for now.
Imports System.Windows.Forms

Namespace DataGridViewAutoFilter

    Public Class DataGridViewAutoFilterTextBoxColumn
        Inherits DataGridViewTextBoxColumn
    End Class

End Namespace
