<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StudentIDPrefix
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StudentIDPrefix))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIDPrefix = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Delete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbUndo = New System.Windows.Forms.ToolStripButton()
        Me.stbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbCut = New System.Windows.Forms.ToolStripButton()
        Me.stbCopy = New System.Windows.Forms.ToolStripButton()
        Me.stbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.lsbIDPrefix = New System.Windows.Forms.ListBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.stbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID Prefix:"
        '
        'txtIDPrefix
        '
        Me.txtIDPrefix.Location = New System.Drawing.Point(66, 47)
        Me.txtIDPrefix.Name = "txtIDPrefix"
        Me.txtIDPrefix.Size = New System.Drawing.Size(170, 20)
        Me.txtIDPrefix.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stbSave, Me.Delete, Me.ToolStripSeparator2, Me.stbUndo, Me.stbRedo, Me.ToolStripSeparator4, Me.stbCut, Me.stbCopy, Me.stbPaste, Me.ToolStripSeparator7})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(249, 25)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Delete
        '
        Me.Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Delete.Enabled = False
        Me.Delete.Image = My.Resources.Resources.delete_on1
        Me.Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(23, 22)
        Me.Delete.Text = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'stbUndo
        '
        Me.stbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbUndo.Image = CType(resources.GetObject("stbUndo.Image"), System.Drawing.Image)
        Me.stbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbUndo.Name = "stbUndo"
        Me.stbUndo.Size = New System.Drawing.Size(23, 22)
        Me.stbUndo.Text = "ToolStripButton3"
        Me.stbUndo.ToolTipText = "Undo"
        '
        'stbRedo
        '
        Me.stbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbRedo.Image = CType(resources.GetObject("stbRedo.Image"), System.Drawing.Image)
        Me.stbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbRedo.Name = "stbRedo"
        Me.stbRedo.Size = New System.Drawing.Size(23, 22)
        Me.stbRedo.Text = "ToolStripButton4"
        Me.stbRedo.ToolTipText = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'stbCut
        '
        Me.stbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCut.Image = CType(resources.GetObject("stbCut.Image"), System.Drawing.Image)
        Me.stbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCut.Name = "stbCut"
        Me.stbCut.Size = New System.Drawing.Size(23, 22)
        Me.stbCut.Text = "ToolStripButton5"
        Me.stbCut.ToolTipText = "Cut"
        '
        'stbCopy
        '
        Me.stbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCopy.Image = CType(resources.GetObject("stbCopy.Image"), System.Drawing.Image)
        Me.stbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCopy.Name = "stbCopy"
        Me.stbCopy.Size = New System.Drawing.Size(23, 22)
        Me.stbCopy.Text = "ToolStripButton6"
        Me.stbCopy.ToolTipText = "Copy"
        '
        'stbPaste
        '
        Me.stbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbPaste.Image = CType(resources.GetObject("stbPaste.Image"), System.Drawing.Image)
        Me.stbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbPaste.Name = "stbPaste"
        Me.stbPaste.Size = New System.Drawing.Size(23, 22)
        Me.stbPaste.Text = "ToolStripButton7"
        Me.stbPaste.ToolTipText = "Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'lsbIDPrefix
        '
        Me.lsbIDPrefix.FormattingEnabled = True
        Me.lsbIDPrefix.Location = New System.Drawing.Point(66, 72)
        Me.lsbIDPrefix.Name = "lsbIDPrefix"
        Me.lsbIDPrefix.Size = New System.Drawing.Size(170, 95)
        Me.lsbIDPrefix.TabIndex = 4
        Me.lsbIDPrefix.Visible = False
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(12, 86)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(18, 13)
        Me.lblID.TabIndex = 8
        Me.lblID.Text = "ID"
        Me.lblID.Visible = False
        '
        'stbSave
        '
        Me.stbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbSave.Image = CType(resources.GetObject("stbSave.Image"), System.Drawing.Image)
        Me.stbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbSave.Name = "stbSave"
        Me.stbSave.Size = New System.Drawing.Size(23, 22)
        Me.stbSave.Text = "ToolStripButton1"
        Me.stbSave.ToolTipText = "Save"
        '
        'StudentIDPrefix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(249, 84)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lsbIDPrefix)
        Me.Controls.Add(Me.txtIDPrefix)
        Me.Controls.Add(Me.Label1)
        Me.Name = "StudentIDPrefix"
        Me.Text = "Student ID Prefix"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIDPrefix As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents lsbIDPrefix As System.Windows.Forms.ListBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents stbSave As ToolStripButton
End Class
