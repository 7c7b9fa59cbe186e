Partial Class frmCAClassView
    Inherits System.Windows.Forms.Form

End Class
