<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintMonthlyBill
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
        Me.btnPrintReport = New System.Windows.Forms.Button()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gr = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboMonth = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.btsmsn = New System.Windows.Forms.Button()
        Me.gr.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrintReport
        '
        Me.btnPrintReport.Location = New System.Drawing.Point(399, 153)
        Me.btnPrintReport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrintReport.Name = "btnPrintReport"
        Me.btnPrintReport.Size = New System.Drawing.Size(129, 35)
        Me.btnPrintReport.TabIndex = 133
        Me.btnPrintReport.Text = "Print Bills"
        Me.btnPrintReport.UseVisualStyleBackColor = True
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(156, 118)
        Me.cboAcademicYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(182, 28)
        Me.cboAcademicYear.TabIndex = 132
        '
        'cboTerm
        '
        Me.cboTerm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboTerm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.cboTerm.Location = New System.Drawing.Point(156, 77)
        Me.cboTerm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(182, 28)
        Me.cboTerm.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 121)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 22)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Academic Year"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 22)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Term"
        '
        'gr
        '
        Me.gr.Controls.Add(Me.btsmsn)
        Me.gr.Controls.Add(Me.Label4)
        Me.gr.Controls.Add(Me.cboMonth)
        Me.gr.Controls.Add(Me.btnPrintReport)
        Me.gr.Controls.Add(Me.cboAcademicYear)
        Me.gr.Controls.Add(Me.cboTerm)
        Me.gr.Controls.Add(Me.Label1)
        Me.gr.Controls.Add(Me.Label2)
        Me.gr.Controls.Add(Me.Label3)
        Me.gr.Controls.Add(Me.cboClass)
        Me.gr.Location = New System.Drawing.Point(2, -6)
        Me.gr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gr.Name = "gr"
        Me.gr.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gr.Size = New System.Drawing.Size(551, 194)
        Me.gr.TabIndex = 275
        Me.gr.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 36)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 22)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Month"
        '
        'cboMonth
        '
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.FormattingEnabled = True
        Me.cboMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cboMonth.Location = New System.Drawing.Point(156, 35)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(182, 28)
        Me.cboMonth.TabIndex = 134
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 163)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 22)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Class"
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(156, 160)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(182, 28)
        Me.cboClass.TabIndex = 38
        '
        'btsmsn
        '
        Me.btsmsn.Location = New System.Drawing.Point(399, 108)
        Me.btsmsn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btsmsn.Name = "btsmsn"
        Me.btsmsn.Size = New System.Drawing.Size(129, 35)
        Me.btsmsn.TabIndex = 136
        Me.btsmsn.Text = "Send SMS"
        Me.btsmsn.UseVisualStyleBackColor = True
        '
        'frmPrintMonthlyBill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 190)
        Me.Controls.Add(Me.gr)
        Me.Name = "frmPrintMonthlyBill"
        Me.Text = "Print Monthly Bill"
        Me.gr.ResumeLayout(False)
        Me.gr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPrintReport As Button
    Friend WithEvents cboAcademicYear As ComboBox
    Friend WithEvents cboTerm As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents gr As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cboClass As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cboMonth As ComboBox
    Friend WithEvents btsmsn As Button
End Class
