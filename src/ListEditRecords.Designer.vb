<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListEditRecords
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ActAdd = New System.Windows.Forms.Button()
        Me.ActEdit = New System.Windows.Forms.Button()
        Me.ActDelete = New System.Windows.Forms.Button()
        Me.ActLookup = New System.Windows.Forms.Button()
        Me.ActClose = New System.Windows.Forms.Button()
        Me.RecordsList = New System.Windows.Forms.ListBox()
        Me.ResultCount = New System.Windows.Forms.Label()
        Me.TitleBackground = New System.Windows.Forms.Label()
        Me.TitleDivider = New System.Windows.Forms.Label()
        Me.RecordsTitle = New System.Windows.Forms.Label()
        Me.RecordsInfo = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ActAdd
        '
        Me.ActAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ActAdd.Location = New System.Drawing.Point(501, 118)
        Me.ActAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActAdd.Name = "ActAdd"
        Me.ActAdd.Size = New System.Drawing.Size(107, 30)
        Me.ActAdd.TabIndex = 1
        Me.ActAdd.Text = "  &Add..."
        Me.ActAdd.UseVisualStyleBackColor = True
        '
        'ActEdit
        '
        Me.ActEdit.Enabled = False
        Me.ActEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ActEdit.Location = New System.Drawing.Point(501, 158)
        Me.ActEdit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActEdit.Name = "ActEdit"
        Me.ActEdit.Size = New System.Drawing.Size(107, 30)
        Me.ActEdit.TabIndex = 2
        Me.ActEdit.Text = "  &Edit..."
        Me.ActEdit.UseVisualStyleBackColor = True
        '
        'ActDelete
        '
        Me.ActDelete.Enabled = False
        Me.ActDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ActDelete.Location = New System.Drawing.Point(501, 197)
        Me.ActDelete.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActDelete.Name = "ActDelete"
        Me.ActDelete.Size = New System.Drawing.Size(107, 30)
        Me.ActDelete.TabIndex = 3
        Me.ActDelete.Text = "  &Delete"
        Me.ActDelete.UseVisualStyleBackColor = True
        '
        'ActLookup
        '
        Me.ActLookup.Location = New System.Drawing.Point(501, 354)
        Me.ActLookup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActLookup.Name = "ActLookup"
        Me.ActLookup.Size = New System.Drawing.Size(107, 30)
        Me.ActLookup.TabIndex = 4
        Me.ActLookup.Text = "&Lookup..."
        Me.ActLookup.UseVisualStyleBackColor = True
        '
        'ActClose
        '
        Me.ActClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActClose.Location = New System.Drawing.Point(501, 414)
        Me.ActClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActClose.Name = "ActClose"
        Me.ActClose.Size = New System.Drawing.Size(107, 30)
        Me.ActClose.TabIndex = 5
        Me.ActClose.Text = "Close"
        Me.ActClose.UseVisualStyleBackColor = True
        '
        'RecordsList
        '
        Me.RecordsList.FormattingEnabled = True
        Me.RecordsList.ItemHeight = 16
        Me.RecordsList.Location = New System.Drawing.Point(11, 118)
        Me.RecordsList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordsList.Name = "RecordsList"
        Me.RecordsList.Size = New System.Drawing.Size(479, 324)
        Me.RecordsList.TabIndex = 0
        '
        'ResultCount
        '
        Me.ResultCount.AutoSize = True
        Me.ResultCount.Location = New System.Drawing.Point(11, 453)
        Me.ResultCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ResultCount.Name = "ResultCount"
        Me.ResultCount.Size = New System.Drawing.Size(132, 17)
        Me.ResultCount.TabIndex = 6
        Me.ResultCount.Text = "0 records displayed"
        Me.ResultCount.UseMnemonic = False
        '
        'TitleBackground
        '
        Me.TitleBackground.BackColor = System.Drawing.SystemColors.Window
        Me.TitleBackground.Location = New System.Drawing.Point(0, 0)
        Me.TitleBackground.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TitleBackground.Name = "TitleBackground"
        Me.TitleBackground.Size = New System.Drawing.Size(624, 98)
        Me.TitleBackground.TabIndex = 7
        '
        'TitleDivider
        '
        Me.TitleDivider.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TitleDivider.Location = New System.Drawing.Point(0, 98)
        Me.TitleDivider.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TitleDivider.Name = "TitleDivider"
        Me.TitleDivider.Size = New System.Drawing.Size(640, 1)
        Me.TitleDivider.TabIndex = 10
        '
        'RecordsTitle
        '
        Me.RecordsTitle.AutoSize = True
        Me.RecordsTitle.BackColor = System.Drawing.SystemColors.Window
        Me.RecordsTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordsTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RecordsTitle.Location = New System.Drawing.Point(21, 10)
        Me.RecordsTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RecordsTitle.Name = "RecordsTitle"
        Me.RecordsTitle.Size = New System.Drawing.Size(152, 17)
        Me.RecordsTitle.TabIndex = 8
        Me.RecordsTitle.Text = "General Information"
        Me.RecordsTitle.UseMnemonic = False
        '
        'RecordsInfo
        '
        Me.RecordsInfo.BackColor = System.Drawing.SystemColors.Window
        Me.RecordsInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordsInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RecordsInfo.Location = New System.Drawing.Point(43, 34)
        Me.RecordsInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RecordsInfo.Name = "RecordsInfo"
        Me.RecordsInfo.Size = New System.Drawing.Size(555, 54)
        Me.RecordsInfo.TabIndex = 9
        Me.RecordsInfo.Text = "General Information"
        Me.RecordsInfo.UseMnemonic = False
        '
        'btnPrint
        '
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(501, 234)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 30)
        Me.btnPrint.TabIndex = 11
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'ListEditRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.CancelButton = Me.ActClose
        Me.ClientSize = New System.Drawing.Size(621, 481)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.RecordsInfo)
        Me.Controls.Add(Me.RecordsTitle)
        Me.Controls.Add(Me.TitleDivider)
        Me.Controls.Add(Me.TitleBackground)
        Me.Controls.Add(Me.ResultCount)
        Me.Controls.Add(Me.RecordsList)
        Me.Controls.Add(Me.ActClose)
        Me.Controls.Add(Me.ActLookup)
        Me.Controls.Add(Me.ActDelete)
        Me.Controls.Add(Me.ActEdit)
        Me.Controls.Add(Me.ActAdd)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ListEditRecords"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Records List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ActAdd As System.Windows.Forms.Button
    Friend WithEvents ActEdit As System.Windows.Forms.Button
    Friend WithEvents ActDelete As System.Windows.Forms.Button
    Friend WithEvents ActLookup As System.Windows.Forms.Button
    Friend WithEvents ActClose As System.Windows.Forms.Button
    Friend WithEvents RecordsList As System.Windows.Forms.ListBox
    Friend WithEvents ResultCount As System.Windows.Forms.Label
    Friend WithEvents TitleBackground As System.Windows.Forms.Label
    Friend WithEvents TitleDivider As System.Windows.Forms.Label
    Friend WithEvents RecordsTitle As System.Windows.Forms.Label
    Friend WithEvents RecordsInfo As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
