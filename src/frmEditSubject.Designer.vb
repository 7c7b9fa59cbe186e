<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSubject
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditSubject))
        Me.txtSubjectID = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.stbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbUndo = New System.Windows.Forms.ToolStripButton()
        Me.stbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbCut = New System.Windows.Forms.ToolStripButton()
        Me.stbCopy = New System.Windows.Forms.ToolStripButton()
        Me.stbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.rtbSubject = New System.Windows.Forms.RichTextBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lbkUncheckAll = New System.Windows.Forms.LinkLabel()
        Me.lbCheckAll = New System.Windows.Forms.LinkLabel()
        Me.lsbClass = New System.Windows.Forms.CheckedListBox()
        Me.txtClassID = New System.Windows.Forms.TextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSubjectID
        '
        Me.txtSubjectID.Enabled = False
        Me.txtSubjectID.Location = New System.Drawing.Point(97, 34)
        Me.txtSubjectID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSubjectID.Name = "txtSubjectID"
        Me.txtSubjectID.Size = New System.Drawing.Size(51, 22)
        Me.txtSubjectID.TabIndex = 14
        Me.txtSubjectID.Visible = False
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(379, 491)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(100, 28)
        Me.cmdSave.TabIndex = 12
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = " Subject"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 107)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Category"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stbSave, Me.ToolStripSeparator2, Me.stbUndo, Me.stbRedo, Me.ToolStripSeparator4, Me.stbCut, Me.stbCopy, Me.stbPaste, Me.ToolStripSeparator7, Me.ToolStripButton9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(528, 25)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'stbSave
        '
        Me.stbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbSave.Image = Global.elneTec.My.Resources.Resources.save_on
        Me.stbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbSave.Name = "stbSave"
        Me.stbSave.Size = New System.Drawing.Size(23, 22)
        Me.stbSave.Text = "ToolStripButton1"
        Me.stbSave.ToolTipText = "Save"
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
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'rtbSubject
        '
        Me.rtbSubject.Location = New System.Drawing.Point(97, 66)
        Me.rtbSubject.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbSubject.Name = "rtbSubject"
        Me.rtbSubject.Size = New System.Drawing.Size(219, 25)
        Me.rtbSubject.TabIndex = 18
        Me.rtbSubject.Text = ""
        '
        'cboCategory
        '
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"Core", "Elective"})
        Me.cboCategory.Location = New System.Drawing.Point(97, 103)
        Me.cboCategory.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(219, 24)
        Me.cboCategory.TabIndex = 19
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbkUncheckAll)
        Me.GroupBox5.Controls.Add(Me.lbCheckAll)
        Me.GroupBox5.Controls.Add(Me.lsbClass)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(16, 148)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(496, 336)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Select Class(es) offering"
        '
        'lbkUncheckAll
        '
        Me.lbkUncheckAll.AutoSize = True
        Me.lbkUncheckAll.Location = New System.Drawing.Point(397, 21)
        Me.lbkUncheckAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbkUncheckAll.Name = "lbkUncheckAll"
        Me.lbkUncheckAll.Size = New System.Drawing.Size(86, 18)
        Me.lbkUncheckAll.TabIndex = 3
        Me.lbkUncheckAll.TabStop = True
        Me.lbkUncheckAll.Text = "Uncheck All"
        '
        'lbCheckAll
        '
        Me.lbCheckAll.AutoSize = True
        Me.lbCheckAll.Location = New System.Drawing.Point(317, 21)
        Me.lbCheckAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCheckAll.Name = "lbCheckAll"
        Me.lbCheckAll.Size = New System.Drawing.Size(70, 18)
        Me.lbCheckAll.TabIndex = 2
        Me.lbCheckAll.TabStop = True
        Me.lbCheckAll.Text = "Check All"
        '
        'lsbClass
        '
        Me.lsbClass.CheckOnClick = True
        Me.lsbClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lsbClass.FormattingEnabled = True
        Me.lsbClass.Location = New System.Drawing.Point(24, 44)
        Me.lsbClass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lsbClass.MultiColumn = True
        Me.lsbClass.Name = "lsbClass"
        Me.lsbClass.ScrollAlwaysVisible = True
        Me.lsbClass.Size = New System.Drawing.Size(453, 270)
        Me.lsbClass.TabIndex = 0
        '
        'txtClassID
        '
        Me.txtClassID.Location = New System.Drawing.Point(363, 84)
        Me.txtClassID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtClassID.Name = "txtClassID"
        Me.txtClassID.Size = New System.Drawing.Size(132, 22)
        Me.txtClassID.TabIndex = 21
        Me.txtClassID.Visible = False
        '
        'frmEditSubject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(528, 527)
        Me.Controls.Add(Me.txtClassID)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.rtbSubject)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSubjectID)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmEditSubject"
        Me.Text = "Edit Subject"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSubjectID As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents stbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents rtbSubject As System.Windows.Forms.RichTextBox
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbkUncheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lbCheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lsbClass As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtClassID As System.Windows.Forms.TextBox
End Class
