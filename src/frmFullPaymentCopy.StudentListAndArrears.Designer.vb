Partial Class frmFullPaymentCopy
    Inherits System.Windows.Forms.Form

#Region "controls definition"
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip

    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Private WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents btnGrandTotal As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn1 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents dgvArrears As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rtbLastName As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFirstName As System.Windows.Forms.RichTextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lsbStudent As System.Windows.Forms.ListView
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents UseCustomCursorsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboSelectClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStudent_ID As System.Windows.Forms.TextBox
    Friend WithEvents chkShow As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboterm As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboacadyear As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbStatus As System.Windows.Forms.RadioButton
    Friend WithEvents rdbAcadYear As System.Windows.Forms.RadioButton
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colStudentID As DataGridViewTextBoxColumn
    Friend WithEvents colStudentName As DataGridViewTextBoxColumn
    Friend WithEvents colClass As DataGridViewTextBoxColumn
    Friend WithEvents colTotalBill As DataGridViewTextBoxColumn
    Friend WithEvents colAmtPaid As DataGridViewTextBoxColumn
    Friend WithEvents colBursary As DataGridViewTextBoxColumn
    Friend WithEvents colBalance As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label8 As Label
    Friend WithEvents notworking As Button
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
#End Region

End Class
