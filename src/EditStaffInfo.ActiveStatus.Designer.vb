Partial Class EditStaffInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboActive As System.Windows.Forms.ComboBox
    Friend WithEvents Active As System.Windows.Forms.Label
End Class
