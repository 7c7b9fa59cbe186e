<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBusLocation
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
        Me.clbLocation = New System.Windows.Forms.CheckedListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboBus = New System.Windows.Forms.ComboBox()
        Me.lblFeeID = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'clbLocation
        '
        Me.clbLocation.CheckOnClick = True
        Me.clbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.clbLocation.FormattingEnabled = True
        Me.clbLocation.Location = New System.Drawing.Point(13, 59)
        Me.clbLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.clbLocation.MultiColumn = True
        Me.clbLocation.Name = "clbLocation"
        Me.clbLocation.ScrollAlwaysVisible = True
        Me.clbLocation.Size = New System.Drawing.Size(483, 479)
        Me.clbLocation.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(15, 22)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 20)
        Me.Label6.TabIndex = 172
        Me.Label6.Text = "Bus:"
        '
        'cboBus
        '
        Me.cboBus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBus.FormattingEnabled = True
        Me.cboBus.Location = New System.Drawing.Point(85, 18)
        Me.cboBus.Name = "cboBus"
        Me.cboBus.Size = New System.Drawing.Size(265, 24)
        Me.cboBus.TabIndex = 171
        '
        'lblFeeID
        '
        Me.lblFeeID.AutoSize = True
        Me.lblFeeID.Location = New System.Drawing.Point(93, 16)
        Me.lblFeeID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFeeID.Name = "lblFeeID"
        Me.lblFeeID.Size = New System.Drawing.Size(0, 17)
        Me.lblFeeID.TabIndex = 170
        Me.lblFeeID.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(384, 546)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 36)
        Me.btnSave.TabIndex = 173
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmBusLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 591)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboBus)
        Me.Controls.Add(Me.lblFeeID)
        Me.Controls.Add(Me.clbLocation)
        Me.MaximizeBox = False
        Me.Name = "frmBusLocation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bus Location"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents clbLocation As CheckedListBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboBus As ComboBox
    Friend WithEvents lblFeeID As Label
    Friend WithEvents btnSave As Button
End Class
