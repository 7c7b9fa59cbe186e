<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectCAOptions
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
        Me.tlpSubjects = New System.Windows.Forms.TableLayoutPanel()
        Me.lsbSubjectSelected = New System.Windows.Forms.ListBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.tlpSubject = New System.Windows.Forms.TableLayoutPanel()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.txtSubjectID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRoll = New System.Windows.Forms.TextBox()
        Me.rdoReport = New System.Windows.Forms.RadioButton()
        Me.rdoFull = New System.Windows.Forms.RadioButton()
        Me.rdoSummary = New System.Windows.Forms.RadioButton()
        Me.rdoConverted = New System.Windows.Forms.RadioButton()
        Me.rdoStudentView = New System.Windows.Forms.RadioButton()
        Me.rdoSBA = New System.Windows.Forms.RadioButton()
        Me.lblsubjecttype = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tlpSubjects
        '
        Me.tlpSubjects.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpSubjects.AutoScroll = True
        Me.tlpSubjects.BackColor = System.Drawing.SystemColors.Control
        Me.tlpSubjects.CausesValidation = False
        Me.tlpSubjects.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.tlpSubjects.ColumnCount = 4
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpSubjects.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.tlpSubjects.Location = New System.Drawing.Point(0, 0)
        Me.tlpSubjects.Name = "tlpSubjects"
        Me.tlpSubjects.RowCount = 2
        Me.tlpSubjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubjects.Size = New System.Drawing.Size(200, 100)
        Me.tlpSubjects.TabIndex = 0
        '
        'lsbSubjectSelected
        '
        Me.lsbSubjectSelected.FormattingEnabled = True
        Me.lsbSubjectSelected.ItemHeight = 20
        Me.lsbSubjectSelected.Location = New System.Drawing.Point(6, 9)
        Me.lsbSubjectSelected.Name = "lsbSubjectSelected"
        Me.lsbSubjectSelected.Size = New System.Drawing.Size(120, 84)
        Me.lsbSubjectSelected.TabIndex = 36
        Me.lsbSubjectSelected.Visible = False
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(78, 20)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(128, 21)
        Me.cboClass.TabIndex = 3
        '
        'tlpSubject
        '
        Me.tlpSubject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpSubject.AutoScroll = True
        Me.tlpSubject.BackColor = System.Drawing.Color.White
        Me.tlpSubject.CausesValidation = False
        Me.tlpSubject.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.tlpSubject.ColumnCount = 4
        Me.tlpSubject.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.91176!))
        Me.tlpSubject.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.29412!))
        Me.tlpSubject.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.07313!))
        Me.tlpSubject.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.02703!))
        Me.tlpSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpSubject.ForeColor = System.Drawing.SystemColors.InfoText
        Me.tlpSubject.Location = New System.Drawing.Point(-2, 54)
        Me.tlpSubject.Name = "tlpSubject"
        Me.tlpSubject.RowCount = 2
        Me.tlpSubject.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSubject.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpSubject.Size = New System.Drawing.Size(782, 301)
        Me.tlpSubject.TabIndex = 16
        '
        'btnContinue
        '
        Me.btnContinue.Enabled = False
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContinue.Location = New System.Drawing.Point(575, 367)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(75, 23)
        Me.btnContinue.TabIndex = 17
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(302, 371)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(57, 20)
        Me.txtSubject.TabIndex = 18
        Me.txtSubject.Visible = False
        '
        'txtSubjectID
        '
        Me.txtSubjectID.Location = New System.Drawing.Point(180, 371)
        Me.txtSubjectID.Name = "txtSubjectID"
        Me.txtSubjectID.Size = New System.Drawing.Size(85, 20)
        Me.txtSubjectID.TabIndex = 19
        Me.txtSubjectID.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Select Class"
        '
        'txtRoll
        '
        Me.txtRoll.Location = New System.Drawing.Point(376, 371)
        Me.txtRoll.Name = "txtRoll"
        Me.txtRoll.Size = New System.Drawing.Size(85, 20)
        Me.txtRoll.TabIndex = 21
        Me.txtRoll.Visible = False
        '
        'rdoReport
        '
        Me.rdoReport.AutoSize = True
        Me.rdoReport.Location = New System.Drawing.Point(219, 24)
        Me.rdoReport.Name = "rdoReport"
        Me.rdoReport.Size = New System.Drawing.Size(83, 17)
        Me.rdoReport.TabIndex = 22
        Me.rdoReport.Text = "Report View"
        Me.rdoReport.UseVisualStyleBackColor = True
        '
        'rdoFull
        '
        Me.rdoFull.AutoSize = True
        Me.rdoFull.Location = New System.Drawing.Point(599, 23)
        Me.rdoFull.Name = "rdoFull"
        Me.rdoFull.Size = New System.Drawing.Size(67, 17)
        Me.rdoFull.TabIndex = 23
        Me.rdoFull.Text = "Full View"
        Me.rdoFull.UseVisualStyleBackColor = True
        '
        'rdoSummary
        '
        Me.rdoSummary.AutoSize = True
        Me.rdoSummary.Location = New System.Drawing.Point(467, 23)
        Me.rdoSummary.Name = "rdoSummary"
        Me.rdoSummary.Size = New System.Drawing.Size(94, 17)
        Me.rdoSummary.TabIndex = 24
        Me.rdoSummary.Text = "Summary View"
        Me.rdoSummary.UseVisualStyleBackColor = True
        '
        'rdoConverted
        '
        Me.rdoConverted.AutoSize = True
        Me.rdoConverted.Location = New System.Drawing.Point(334, 23)
        Me.rdoConverted.Name = "rdoConverted"
        Me.rdoConverted.Size = New System.Drawing.Size(100, 17)
        Me.rdoConverted.TabIndex = 25
        Me.rdoConverted.Text = "Converted View"
        Me.rdoConverted.UseVisualStyleBackColor = True
        '
        'rdoStudentView
        '
        Me.rdoStudentView.AutoSize = True
        Me.rdoStudentView.Location = New System.Drawing.Point(342, 0)
        Me.rdoStudentView.Name = "rdoStudentView"
        Me.rdoStudentView.Size = New System.Drawing.Size(88, 17)
        Me.rdoStudentView.TabIndex = 26
        Me.rdoStudentView.Text = "Student View"
        Me.rdoStudentView.UseVisualStyleBackColor = True
        Me.rdoStudentView.Visible = False
        '
        'rdoSBA
        '
        Me.rdoSBA.AutoSize = True
        Me.rdoSBA.Checked = True
        Me.rdoSBA.Location = New System.Drawing.Point(703, 24)
        Me.rdoSBA.Name = "rdoSBA"
        Me.rdoSBA.Size = New System.Drawing.Size(72, 17)
        Me.rdoSBA.TabIndex = 27
        Me.rdoSBA.TabStop = True
        Me.rdoSBA.Text = "SBA View"
        Me.rdoSBA.UseVisualStyleBackColor = True
        '
        'lblsubjecttype
        '
        Me.lblsubjecttype.AutoSize = True
        Me.lblsubjecttype.Location = New System.Drawing.Point(691, 371)
        Me.lblsubjecttype.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblsubjecttype.Name = "lblsubjecttype"
        Me.lblsubjecttype.Size = New System.Drawing.Size(0, 13)
        Me.lblsubjecttype.TabIndex = 28
        Me.lblsubjecttype.Visible = False
        '
        'SelectCAOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(779, 400)
        Me.Controls.Add(Me.lblsubjecttype)
        Me.Controls.Add(Me.rdoSBA)
        Me.Controls.Add(Me.rdoStudentView)
        Me.Controls.Add(Me.rdoConverted)
        Me.Controls.Add(Me.rdoSummary)
        Me.Controls.Add(Me.rdoFull)
        Me.Controls.Add(Me.rdoReport)
        Me.Controls.Add(Me.txtRoll)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSubjectID)
        Me.Controls.Add(Me.cboClass)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.tlpSubject)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectCAOptions"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Subject"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpSubjects As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lsbSubjectSelected As System.Windows.Forms.ListBox
    Public WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents tlpSubject As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Public WithEvents txtSubject As System.Windows.Forms.TextBox
    Public WithEvents txtSubjectID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRoll As System.Windows.Forms.TextBox
    Friend WithEvents rdoReport As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFull As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSummary As System.Windows.Forms.RadioButton
    Friend WithEvents rdoConverted As System.Windows.Forms.RadioButton
    Friend WithEvents rdoStudentView As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSBA As System.Windows.Forms.RadioButton
    Public WithEvents lblsubjecttype As System.Windows.Forms.Label
End Class
