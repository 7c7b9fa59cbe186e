<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSearchDate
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
        Me.byDate = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboSupplier = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDateSearch = New System.Windows.Forms.Button()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblButtonClicked = New System.Windows.Forms.Label()
        Me.byDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'byDate
        '
        Me.byDate.Controls.Add(Me.Label3)
        Me.byDate.Controls.Add(Me.cboSupplier)
        Me.byDate.Controls.Add(Me.Label2)
        Me.byDate.Controls.Add(Me.dtpEndDate)
        Me.byDate.Controls.Add(Me.Label1)
        Me.byDate.Controls.Add(Me.btnDateSearch)
        Me.byDate.Controls.Add(Me.dtpStartDate)
        Me.byDate.Location = New System.Drawing.Point(3, 3)
        Me.byDate.Name = "byDate"
        Me.byDate.Size = New System.Drawing.Size(244, 162)
        Me.byDate.TabIndex = 3
        Me.byDate.TabStop = False
        Me.byDate.Text = "Search By Date:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Supplier"
        '
        'cboSupplier
        '
        Me.cboSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplier.FormattingEnabled = True
        Me.cboSupplier.Location = New System.Drawing.Point(66, 36)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(156, 21)
        Me.cboSupplier.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "To"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Location = New System.Drawing.Point(65, 89)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(159, 20)
        Me.dtpEndDate.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From"
        '
        'btnDateSearch
        '
        Me.btnDateSearch.Location = New System.Drawing.Point(149, 116)
        Me.btnDateSearch.Name = "btnDateSearch"
        Me.btnDateSearch.Size = New System.Drawing.Size(73, 25)
        Me.btnDateSearch.TabIndex = 3
        Me.btnDateSearch.Text = "Search"
        Me.btnDateSearch.UseVisualStyleBackColor = True
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Location = New System.Drawing.Point(66, 63)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(157, 20)
        Me.dtpStartDate.TabIndex = 1
        '
        'lblButtonClicked
        '
        Me.lblButtonClicked.AutoSize = True
        Me.lblButtonClicked.Location = New System.Drawing.Point(141, 152)
        Me.lblButtonClicked.Name = "lblButtonClicked"
        Me.lblButtonClicked.Size = New System.Drawing.Size(39, 13)
        Me.lblButtonClicked.TabIndex = 4
        Me.lblButtonClicked.Text = "Label3"
        '
        'frmPOSearchDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 150)
        Me.Controls.Add(Me.lblButtonClicked)
        Me.Controls.Add(Me.byDate)
        Me.Name = "frmPOSearchDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PLO Search Date"
        Me.byDate.ResumeLayout(False)
        Me.byDate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents byDate As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDateSearch As System.Windows.Forms.Button
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblButtonClicked As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSupplier As System.Windows.Forms.ComboBox
End Class
