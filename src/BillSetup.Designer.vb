<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BillSetupDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents stbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblFeeID As System.Windows.Forms.Label
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lsbClass As System.Windows.Forms.CheckedListBox
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboFindAcademicYear As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoThird As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSecond As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFirst As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents tsbApplyBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFemale As System.Windows.Forms.CheckBox
    Friend WithEvents chkMale As System.Windows.Forms.CheckBox
    Friend WithEvents International As System.Windows.Forms.GroupBox
    Friend WithEvents chkLocal As System.Windows.Forms.CheckBox
    Friend WithEvents chkInternational As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBoarding As System.Windows.Forms.CheckBox
    Friend WithEvents chkDay As System.Windows.Forms.CheckBox
    Friend WithEvents cboShow As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboFeeType As System.Windows.Forms.ComboBox
    Friend WithEvents rtbFeeCode As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboAcademicYear As System.Windows.Forms.ComboBox
    Friend WithEvents grbTerm As System.Windows.Forms.GroupBox
    Friend WithEvents chk3rdTerm As System.Windows.Forms.CheckBox
    Friend WithEvents chk2ndTerm As System.Windows.Forms.CheckBox
    Friend WithEvents chk1stTerm As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rtbFeeName As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rtbAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbkUncheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lbCheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents tsbClone As System.Windows.Forms.ToolStripButton
End Class
