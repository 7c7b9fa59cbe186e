<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResizeStudentPhotos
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
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.btnResize = New System.Windows.Forms.Button()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPhoto
        '
        Me.picPhoto.Location = New System.Drawing.Point(166, 40)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(210, 138)
        Me.picPhoto.TabIndex = 0
        Me.picPhoto.TabStop = False
        '
        'btnResize
        '
        Me.btnResize.Location = New System.Drawing.Point(207, 224)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(75, 23)
        Me.btnResize.TabIndex = 1
        Me.btnResize.Text = "Resize Images"
        Me.btnResize.UseVisualStyleBackColor = True
        '
        'frmResizeStudentPhotos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 366)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.picPhoto)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "frmResizeStudentPhotos"
        Me.Text = "Form8"
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents btnResize As System.Windows.Forms.Button
End Class
