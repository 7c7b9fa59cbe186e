<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSubject
    Inherits BaseCodeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubject))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdCreate = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.stbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbUndo = New System.Windows.Forms.ToolStripButton()
        Me.stbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbCut = New System.Windows.Forms.ToolStripButton()
        Me.stbCopy = New System.Windows.Forms.ToolStripButton()
        Me.stbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(71, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Subject"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(151, 39)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(143, 22)
        Me.NumericUpDown1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 38)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(317, 74)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Number of Subject to Enter"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(455, 78)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 34)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdCreate
        '
        Me.cmdCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreate.Location = New System.Drawing.Point(347, 78)
        Me.cmdCreate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(100, 34)
        Me.cmdCreate.TabIndex = 2
        Me.cmdCreate.Text = "Create"
        Me.cmdCreate.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stbSave, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.stbUndo, Me.stbRedo, Me.ToolStripSeparator4, Me.stbCut, Me.stbCopy, Me.stbPaste, Me.ToolStripSeparator7, Me.ToolStripButton9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(591, 27)
        Me.ToolStrip1.TabIndex = 22
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'stbSave
        '
        Me.stbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbSave.Image = CType(resources.GetObject("stbSave.Image"), System.Drawing.Image)
        Me.stbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbSave.Name = "stbSave"
        Me.stbSave.Size = New System.Drawing.Size(24, 24)
        Me.stbSave.Text = "ToolStripButton1"
        Me.stbSave.ToolTipText = "Save"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'stbUndo
        '
        Me.stbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbUndo.Image = CType(resources.GetObject("stbUndo.Image"), System.Drawing.Image)
        Me.stbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbUndo.Name = "stbUndo"
        Me.stbUndo.Size = New System.Drawing.Size(24, 24)
        Me.stbUndo.Text = "ToolStripButton3"
        Me.stbUndo.ToolTipText = "Undo"
        '
        'stbRedo
        '
        Me.stbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbRedo.Image = CType(resources.GetObject("stbRedo.Image"), System.Drawing.Image)
        Me.stbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbRedo.Name = "stbRedo"
        Me.stbRedo.Size = New System.Drawing.Size(24, 24)
        Me.stbRedo.Text = "ToolStripButton4"
        Me.stbRedo.ToolTipText = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'stbCut
        '
        Me.stbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCut.Image = CType(resources.GetObject("stbCut.Image"), System.Drawing.Image)
        Me.stbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCut.Name = "stbCut"
        Me.stbCut.Size = New System.Drawing.Size(24, 24)
        Me.stbCut.Text = "ToolStripButton5"
        Me.stbCut.ToolTipText = "Cut"
        '
        'stbCopy
        '
        Me.stbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCopy.Image = CType(resources.GetObject("stbCopy.Image"), System.Drawing.Image)
        Me.stbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCopy.Name = "stbCopy"
        Me.stbCopy.Size = New System.Drawing.Size(24, 24)
        Me.stbCopy.Text = "ToolStripButton6"
        Me.stbCopy.ToolTipText = "Copy"
        '
        'stbPaste
        '
        Me.stbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbPaste.Image = CType(resources.GetObject("stbPaste.Image"), System.Drawing.Image)
        Me.stbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbPaste.Name = "stbPaste"
        Me.stbPaste.Size = New System.Drawing.Size(24, 24)
        Me.stbPaste.Text = "ToolStripButton7"
        Me.stbPaste.ToolTipText = "Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'frmSubject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(591, 428)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.cmdCancel)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.MaximizeBox = False
        Me.Name = "frmSubject"
        Me.Text = "Enter Subject"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdCreate As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents stbSave As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents stbUndo As ToolStripButton
    Friend WithEvents stbRedo As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents stbCut As ToolStripButton
    Friend WithEvents stbCopy As ToolStripButton
    Friend WithEvents stbPaste As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripButton9 As ToolStripButton
End Class
