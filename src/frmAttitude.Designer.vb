<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttitude
    Inherits BaseCodeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttitude))
        Me.Label1 = New System.Windows.Forms.Label
        Me.stbCut = New System.Windows.Forms.ToolStripButton
        Me.stbCopy = New System.Windows.Forms.ToolStripButton
        Me.stbPaste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.stbSave = New System.Windows.Forms.ToolStripButton
        Me.stbUndo = New System.Windows.Forms.ToolStripButton
        Me.stbRedo = New System.Windows.Forms.ToolStripButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ToolStrip1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Attitude"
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
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stbSave, Me.ToolStripSeparator2, Me.stbUndo, Me.stbRedo, Me.ToolStripSeparator4, Me.stbCut, Me.stbCopy, Me.stbPaste, Me.ToolStripSeparator7, Me.ToolStripButton9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(291, 25)
        Me.ToolStrip1.TabIndex = 25
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(79, 28)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(116, 20)
        Me.NumericUpDown1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 59)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Number of Attitude Year to Enter"
        '
        'frmAttitude
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(291, 441)
        Me.ControlBox = True
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAttitude"
        Me.Text = "Attitude"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents stbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents stbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
