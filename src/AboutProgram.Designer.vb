<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutProgram
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Mono closes a modeless form by disposing it: without the base Dispose the window stays on screen.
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
        Me.VersionDivider = New System.Windows.Forms.Label()
        Me.LabelLicensed = New System.Windows.Forms.Label()
        Me.ActClose = New System.Windows.Forms.Button()
        Me.CompanyEmail = New System.Windows.Forms.LinkLabel()
        Me.CompanyCopyright = New System.Windows.Forms.Label()
        Me.DeveloperName = New System.Windows.Forms.Label()
        Me.DevelopedBy = New System.Windows.Forms.Label()
        Me.ProgramVersion = New System.Windows.Forms.Label()
        Me.ProgramName = New System.Windows.Forms.Label()
        Me.BackgroundDivider = New System.Windows.Forms.Label()
        Me.BackgroundSide = New System.Windows.Forms.Label()
        Me.CompanyWeb = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VersionDivider
        '
        Me.VersionDivider.BackColor = System.Drawing.Color.Black
        Me.VersionDivider.Location = New System.Drawing.Point(136, 96)
        Me.VersionDivider.Name = "VersionDivider"
        Me.VersionDivider.Size = New System.Drawing.Size(381, 2)
        Me.VersionDivider.TabIndex = 5
        '
        'LabelLicensed
        '
        Me.LabelLicensed.Location = New System.Drawing.Point(136, 76)
        Me.LabelLicensed.Name = "LabelLicensed"
        Me.LabelLicensed.Size = New System.Drawing.Size(280, 12)
        Me.LabelLicensed.TabIndex = 4
        Me.LabelLicensed.Text = "Unlicensed"
        Me.LabelLicensed.UseMnemonic = False
        Me.LabelLicensed.Visible = False
        '
        'ActClose
        '
        Me.ActClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActClose.Location = New System.Drawing.Point(436, 271)
        Me.ActClose.Name = "ActClose"
        Me.ActClose.Size = New System.Drawing.Size(80, 24)
        Me.ActClose.TabIndex = 13
        Me.ActClose.Text = "Close"
        '
        'CompanyEmail
        '
        Me.CompanyEmail.AutoSize = True
        Me.CompanyEmail.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.CompanyEmail.Location = New System.Drawing.Point(160, 172)
        Me.CompanyEmail.Name = "CompanyEmail"
        Me.CompanyEmail.Size = New System.Drawing.Size(133, 13)
        Me.CompanyEmail.TabIndex = 11
        Me.CompanyEmail.TabStop = True
        Me.CompanyEmail.Text = "support@vendor.example"
        '
        'CompanyCopyright
        '
        Me.CompanyCopyright.AutoSize = True
        Me.CompanyCopyright.Location = New System.Drawing.Point(136, 224)
        Me.CompanyCopyright.Name = "CompanyCopyright"
        Me.CompanyCopyright.Size = New System.Drawing.Size(126, 13)
        Me.CompanyCopyright.TabIndex = 12
        Me.CompanyCopyright.Text = "Copyright (c) 2010 - 2019"
        '
        'DeveloperName
        '
        Me.DeveloperName.AutoSize = True
        Me.DeveloperName.Location = New System.Drawing.Point(160, 128)
        Me.DeveloperName.Name = "DeveloperName"
        Me.DeveloperName.Size = New System.Drawing.Size(152, 13)
        Me.DeveloperName.TabIndex = 7
        Me.DeveloperName.Text = "Sample Software Vendor (SSV)"
        '
        'DevelopedBy
        '
        Me.DevelopedBy.AutoSize = True
        Me.DevelopedBy.Location = New System.Drawing.Point(136, 104)
        Me.DevelopedBy.Name = "DevelopedBy"
        Me.DevelopedBy.Size = New System.Drawing.Size(73, 13)
        Me.DevelopedBy.TabIndex = 6
        Me.DevelopedBy.Text = "Developed by"
        '
        'ProgramVersion
        '
        Me.ProgramVersion.AutoSize = True
        Me.ProgramVersion.Location = New System.Drawing.Point(252, 62)
        Me.ProgramVersion.Name = "ProgramVersion"
        Me.ProgramVersion.Size = New System.Drawing.Size(0, 13)
        Me.ProgramVersion.TabIndex = 3
        '
        'ProgramName
        '
        Me.ProgramName.AutoSize = True
        Me.ProgramName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramName.Location = New System.Drawing.Point(250, 10)
        Me.ProgramName.Name = "ProgramName"
        Me.ProgramName.Size = New System.Drawing.Size(68, 13)
        Me.ProgramName.TabIndex = 2
        Me.ProgramName.Text = "ElneTec"
        '
        'BackgroundDivider
        '
        Me.BackgroundDivider.BackColor = System.Drawing.Color.Black
        Me.BackgroundDivider.Location = New System.Drawing.Point(120, 0)
        Me.BackgroundDivider.Name = "BackgroundDivider"
        Me.BackgroundDivider.Size = New System.Drawing.Size(1, 296)
        Me.BackgroundDivider.TabIndex = 1
        Me.BackgroundDivider.Text = "Label3"
        '
        'BackgroundSide
        '
        Me.BackgroundSide.BackColor = System.Drawing.Color.White
        Me.BackgroundSide.Location = New System.Drawing.Point(0, 0)
        Me.BackgroundSide.Name = "BackgroundSide"
        Me.BackgroundSide.Size = New System.Drawing.Size(120, 326)
        Me.BackgroundSide.TabIndex = 0
        '
        'CompanyWeb
        '
        Me.CompanyWeb.AutoSize = True
        Me.CompanyWeb.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.CompanyWeb.Location = New System.Drawing.Point(160, 150)
        Me.CompanyWeb.Name = "CompanyWeb"
        Me.CompanyWeb.Size = New System.Drawing.Size(145, 13)
        Me.CompanyWeb.TabIndex = 10
        Me.CompanyWeb.TabStop = True
        Me.CompanyWeb.Text = "http://www.vendor.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(136, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(361, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Tel: (+000) 000-555-0100 / 000-555-0101 / 000-555-0102 / 000-555-0103 "
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.elneTec.My.Resources.Resources._1475761297logo
        Me.PictureBox1.Location = New System.Drawing.Point(138, 10)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(87, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(268, 271)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 19)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'AboutProgram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ActClose
        Me.ClientSize = New System.Drawing.Size(526, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CompanyWeb)
        Me.Controls.Add(Me.VersionDivider)
        Me.Controls.Add(Me.ActClose)
        Me.Controls.Add(Me.CompanyEmail)
        Me.Controls.Add(Me.CompanyCopyright)
        Me.Controls.Add(Me.DeveloperName)
        Me.Controls.Add(Me.DevelopedBy)
        Me.Controls.Add(Me.ProgramVersion)
        Me.Controls.Add(Me.ProgramName)
        Me.Controls.Add(Me.BackgroundDivider)
        Me.Controls.Add(Me.LabelLicensed)
        Me.Controls.Add(Me.BackgroundSide)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "AboutProgram"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About elneTec"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VersionDivider As System.Windows.Forms.Label
    Friend WithEvents LabelLicensed As System.Windows.Forms.Label
    Friend WithEvents ActClose As System.Windows.Forms.Button
    Friend WithEvents CompanyEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents CompanyCopyright As System.Windows.Forms.Label
    Friend WithEvents DeveloperName As System.Windows.Forms.Label
    Friend WithEvents DevelopedBy As System.Windows.Forms.Label
    Friend WithEvents ProgramVersion As System.Windows.Forms.Label
    Friend WithEvents ProgramName As System.Windows.Forms.Label
    Friend WithEvents BackgroundDivider As System.Windows.Forms.Label
    Friend WithEvents BackgroundSide As System.Windows.Forms.Label
    Friend WithEvents CompanyWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
