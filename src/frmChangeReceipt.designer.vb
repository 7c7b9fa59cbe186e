<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeReceipt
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
        Me.cboDescription = New System.Windows.Forms.ComboBox()
        Me.dtpReceivedDate = New System.Windows.Forms.DateTimePicker()
        Me.lblParentID = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.rtbAmountPaid = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblStudentName = New System.Windows.Forms.Label()
        Me.lblFeeID = New System.Windows.Forms.Label()
        Me.lblOriginalAmtPaid = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblPaymentMode = New System.Windows.Forms.Label()
        Me.lblTerm = New System.Windows.Forms.Label()
        Me.lblAmountWords = New System.Windows.Forms.Label()
        Me.lblAcademicYear = New System.Windows.Forms.Label()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rtbAmountDue = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'cboDescription
        '
        Me.cboDescription.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboDescription.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboDescription.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDescription.FormattingEnabled = True
        Me.cboDescription.Location = New System.Drawing.Point(153, 86)
        Me.cboDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDescription.Name = "cboDescription"
        Me.cboDescription.Size = New System.Drawing.Size(390, 24)
        Me.cboDescription.TabIndex = 274
        '
        'dtpReceivedDate
        '
        Me.dtpReceivedDate.Location = New System.Drawing.Point(153, 125)
        Me.dtpReceivedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpReceivedDate.Name = "dtpReceivedDate"
        Me.dtpReceivedDate.Size = New System.Drawing.Size(390, 22)
        Me.dtpReceivedDate.TabIndex = 273
        '
        'lblParentID
        '
        Me.lblParentID.AutoSize = True
        Me.lblParentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblParentID.ForeColor = System.Drawing.Color.Black
        Me.lblParentID.Location = New System.Drawing.Point(11, 130)
        Me.lblParentID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentID.Name = "lblParentID"
        Me.lblParentID.Size = New System.Drawing.Size(39, 18)
        Me.lblParentID.TabIndex = 271
        Me.lblParentID.Text = "Date"
        Me.lblParentID.Visible = False
        '
        'lblStudentID
        '
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblStudentID.ForeColor = System.Drawing.Color.Black
        Me.lblStudentID.Location = New System.Drawing.Point(148, 52)
        Me.lblStudentID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(12, 18)
        Me.lblStudentID.TabIndex = 272
        Me.lblStudentID.Text = "."
        '
        'rtbAmountPaid
        '
        Me.rtbAmountPaid.Location = New System.Drawing.Point(153, 166)
        Me.rtbAmountPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbAmountPaid.Multiline = False
        Me.rtbAmountPaid.Name = "rtbAmountPaid"
        Me.rtbAmountPaid.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAmountPaid.Size = New System.Drawing.Size(390, 28)
        Me.rtbAmountPaid.TabIndex = 265
        Me.rtbAmountPaid.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 171)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 18)
        Me.Label2.TabIndex = 270
        Me.Label2.Text = "Amount:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(11, 52)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 18)
        Me.Label9.TabIndex = 268
        Me.Label9.Text = "ID:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(11, 87)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 18)
        Me.Label4.TabIndex = 267
        Me.Label4.Text = "Description:"
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblClass.ForeColor = System.Drawing.Color.Black
        Me.lblClass.Location = New System.Drawing.Point(360, 50)
        Me.lblClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(12, 18)
        Me.lblClass.TabIndex = 266
        Me.lblClass.Text = "."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(293, 50)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 18)
        Me.Label1.TabIndex = 264
        Me.Label1.Text = "Class:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 12)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 18)
        Me.Label3.TabIndex = 275
        Me.Label3.Text = "Name:"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(370, 277)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 31)
        Me.btnSave.TabIndex = 276
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(468, 277)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 31)
        Me.btnCancel.TabIndex = 277
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblStudentName
        '
        Me.lblStudentName.AutoSize = True
        Me.lblStudentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblStudentName.ForeColor = System.Drawing.Color.Black
        Me.lblStudentName.Location = New System.Drawing.Point(150, 12)
        Me.lblStudentName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(12, 18)
        Me.lblStudentName.TabIndex = 278
        Me.lblStudentName.Text = "."
        '
        'lblFeeID
        '
        Me.lblFeeID.AutoSize = True
        Me.lblFeeID.Location = New System.Drawing.Point(0, 0)
        Me.lblFeeID.Name = "lblFeeID"
        Me.lblFeeID.Size = New System.Drawing.Size(0, 17)
        Me.lblFeeID.TabIndex = 279
        '
        'lblOriginalAmtPaid
        '
        Me.lblOriginalAmtPaid.AutoSize = True
        Me.lblOriginalAmtPaid.Location = New System.Drawing.Point(465, 14)
        Me.lblOriginalAmtPaid.Name = "lblOriginalAmtPaid"
        Me.lblOriginalAmtPaid.Size = New System.Drawing.Size(0, 17)
        Me.lblOriginalAmtPaid.TabIndex = 280
        Me.lblOriginalAmtPaid.Visible = False
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(316, 230)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 17)
        Me.lblID.TabIndex = 281
        Me.lblID.Visible = False
        '
        'lblPaymentMode
        '
        Me.lblPaymentMode.AutoSize = True
        Me.lblPaymentMode.Location = New System.Drawing.Point(72, 231)
        Me.lblPaymentMode.Name = "lblPaymentMode"
        Me.lblPaymentMode.Size = New System.Drawing.Size(0, 17)
        Me.lblPaymentMode.TabIndex = 282
        Me.lblPaymentMode.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPaymentMode.Visible = False
        '
        'lblTerm
        '
        Me.lblTerm.AutoSize = True
        Me.lblTerm.Location = New System.Drawing.Point(148, 223)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(0, 17)
        Me.lblTerm.TabIndex = 283
        Me.lblTerm.Visible = False
        '
        'lblAmountWords
        '
        Me.lblAmountWords.AutoSize = True
        Me.lblAmountWords.Location = New System.Drawing.Point(185, 217)
        Me.lblAmountWords.Name = "lblAmountWords"
        Me.lblAmountWords.Size = New System.Drawing.Size(0, 17)
        Me.lblAmountWords.TabIndex = 284
        Me.lblAmountWords.Visible = False
        '
        'lblAcademicYear
        '
        Me.lblAcademicYear.AutoSize = True
        Me.lblAcademicYear.Location = New System.Drawing.Point(222, 221)
        Me.lblAcademicYear.Name = "lblAcademicYear"
        Me.lblAcademicYear.Size = New System.Drawing.Size(0, 17)
        Me.lblAcademicYear.TabIndex = 285
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(151, 210)
        Me.cboAcademicYear.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(163, 24)
        Me.cboAcademicYear.TabIndex = 289
        '
        'cboTerm
        '
        Me.cboTerm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboTerm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.cboTerm.Location = New System.Drawing.Point(380, 211)
        Me.cboTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(163, 24)
        Me.cboTerm.TabIndex = 286
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(322, 214)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 18)
        Me.Label5.TabIndex = 288
        Me.Label5.Text = "Term"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(11, 211)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 18)
        Me.Label6.TabIndex = 287
        Me.Label6.Text = "Academic Year"
        '
        'rtbAmountDue
        '
        Me.rtbAmountDue.Location = New System.Drawing.Point(62, 269)
        Me.rtbAmountDue.Name = "rtbAmountDue"
        Me.rtbAmountDue.Size = New System.Drawing.Size(98, 30)
        Me.rtbAmountDue.TabIndex = 290
        Me.rtbAmountDue.Text = ""
        Me.rtbAmountDue.Visible = False
        '
        'frmChangeReceipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 311)
        Me.Controls.Add(Me.rtbAmountDue)
        Me.Controls.Add(Me.cboAcademicYear)
        Me.Controls.Add(Me.cboTerm)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblAcademicYear)
        Me.Controls.Add(Me.lblAmountWords)
        Me.Controls.Add(Me.lblTerm)
        Me.Controls.Add(Me.lblPaymentMode)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.lblOriginalAmtPaid)
        Me.Controls.Add(Me.lblFeeID)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboDescription)
        Me.Controls.Add(Me.dtpReceivedDate)
        Me.Controls.Add(Me.lblParentID)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.rtbAmountPaid)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmChangeReceipt"
        Me.Text = "Adjust Fee Paid"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboDescription As System.Windows.Forms.ComboBox
    Friend WithEvents dtpReceivedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblParentID As System.Windows.Forms.Label
    Friend WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents rtbAmountPaid As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblStudentName As System.Windows.Forms.Label
    Friend WithEvents lblFeeID As System.Windows.Forms.Label
    Friend WithEvents lblOriginalAmtPaid As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblPaymentMode As System.Windows.Forms.Label
    Friend WithEvents lblTerm As System.Windows.Forms.Label
    Friend WithEvents lblAmountWords As System.Windows.Forms.Label
    Friend WithEvents lblAcademicYear As System.Windows.Forms.Label
    Friend WithEvents cboAcademicYear As ComboBox
    Friend WithEvents cboTerm As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents rtbAmountDue As System.Windows.Forms.RichTextBox
End Class
