<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOAmtSearch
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
        Me.byAmount = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboSupplier = New System.Windows.Forms.ComboBox()
        Me.btnSearchAmount = New System.Windows.Forms.Button()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.cboAmountType = New System.Windows.Forms.ComboBox()
        Me.lblButtonClicked = New System.Windows.Forms.Label()
        Me.byAmount.SuspendLayout()
        Me.SuspendLayout()
        '
        'byAmount
        '
        Me.byAmount.Controls.Add(Me.Label1)
        Me.byAmount.Controls.Add(Me.cboSupplier)
        Me.byAmount.Controls.Add(Me.btnSearchAmount)
        Me.byAmount.Controls.Add(Me.txtAmount)
        Me.byAmount.Controls.Add(Me.cboAmountType)
        Me.byAmount.Location = New System.Drawing.Point(2, 8)
        Me.byAmount.Name = "byAmount"
        Me.byAmount.Size = New System.Drawing.Size(240, 134)
        Me.byAmount.TabIndex = 2
        Me.byAmount.TabStop = False
        Me.byAmount.Text = "Search By Amount:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Supplier"
        '
        'cboSupplier
        '
        Me.cboSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplier.FormattingEnabled = True
        Me.cboSupplier.Location = New System.Drawing.Point(80, 41)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(149, 21)
        Me.cboSupplier.TabIndex = 0
        '
        'btnSearchAmount
        '
        Me.btnSearchAmount.Location = New System.Drawing.Point(156, 104)
        Me.btnSearchAmount.Name = "btnSearchAmount"
        Me.btnSearchAmount.Size = New System.Drawing.Size(73, 25)
        Me.btnSearchAmount.TabIndex = 3
        Me.btnSearchAmount.Text = "Search"
        Me.btnSearchAmount.UseVisualStyleBackColor = True
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(171, 73)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(58, 20)
        Me.txtAmount.TabIndex = 2
        '
        'cboAmountType
        '
        Me.cboAmountType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAmountType.FormattingEnabled = True
        Me.cboAmountType.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cboAmountType.Location = New System.Drawing.Point(80, 72)
        Me.cboAmountType.Name = "cboAmountType"
        Me.cboAmountType.Size = New System.Drawing.Size(85, 21)
        Me.cboAmountType.TabIndex = 1
        '
        'lblButtonClicked
        '
        Me.lblButtonClicked.AutoSize = True
        Me.lblButtonClicked.Location = New System.Drawing.Point(241, 80)
        Me.lblButtonClicked.Name = "lblButtonClicked"
        Me.lblButtonClicked.Size = New System.Drawing.Size(39, 13)
        Me.lblButtonClicked.TabIndex = 3
        Me.lblButtonClicked.Text = "Label1"
        '
        'frmPOAmtSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 143)
        Me.Controls.Add(Me.lblButtonClicked)
        Me.Controls.Add(Me.byAmount)
        Me.MaximizeBox = False
        Me.Name = "frmPOAmtSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Order Search"
        Me.byAmount.ResumeLayout(False)
        Me.byAmount.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents byAmount As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchAmount As System.Windows.Forms.Button
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents cboAmountType As System.Windows.Forms.ComboBox
    Friend WithEvents lblButtonClicked As System.Windows.Forms.Label
    Friend WithEvents cboSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
