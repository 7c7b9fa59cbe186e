<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBodyType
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBodyType = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lstBodyType = New System.Windows.Forms.ListBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Body Type"
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'txtBodyType
        '
        Me.txtBodyType.Location = New System.Drawing.Point(80, 16)
        Me.txtBodyType.Name = "txtBodyType"
        Me.txtBodyType.Size = New System.Drawing.Size(170, 20)
        Me.txtBodyType.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Location = New System.Drawing.Point(260, 14)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 25)
        Me.btnAdd.TabIndex = 2
        '
        'lstBodyType
        '
        Me.lstBodyType.Location = New System.Drawing.Point(12, 48)
        Me.lstBodyType.Name = "lstBodyType"
        Me.lstBodyType.Size = New System.Drawing.Size(240, 200)
        Me.lstBodyType.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Location = New System.Drawing.Point(260, 48)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 25)
        Me.btnDelete.TabIndex = 4
        '
        'frmBodyType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 262)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lstBodyType)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtBodyType)
        Me.Controls.Add(Me.Label1)
        Me.AcceptButton = Me.btnAdd
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmBodyType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Body Type"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBodyType As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lstBodyType As System.Windows.Forms.ListBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class
