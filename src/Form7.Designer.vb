<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.StudentInfoDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudentInfoDataSet = New Global.elneTec.StudentInfoDataSet()
        Me.HousenameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NationalityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgramnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenderDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResidenceTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StudentIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MiddlenamesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DatebirthDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlaceofBirthDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostaladdressDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailAddressDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdmissionYearDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParentIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateCommencedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoofyearsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhysicaladdressDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateAdmittedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YearGroupDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentInfoDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentInfoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HousenameDataGridViewTextBoxColumn, Me.NationalityDataGridViewTextBoxColumn, Me.ProgramnameDataGridViewTextBoxColumn, Me.GenderDataGridViewTextBoxColumn, Me.ClassnameDataGridViewTextBoxColumn, Me.ResidenceTypeDataGridViewTextBoxColumn, Me.StudentIDDataGridViewTextBoxColumn, Me.FirstnameDataGridViewTextBoxColumn, Me.MiddlenamesDataGridViewTextBoxColumn, Me.LastnameDataGridViewTextBoxColumn, Me.DatebirthDataGridViewTextBoxColumn, Me.PlaceofBirthDataGridViewTextBoxColumn, Me.PostaladdressDataGridViewTextBoxColumn, Me.PhoneDataGridViewTextBoxColumn, Me.EmailAddressDataGridViewTextBoxColumn, Me.AdmissionYearDataGridViewTextBoxColumn, Me.ParentIDDataGridViewTextBoxColumn, Me.DateCommencedDataGridViewTextBoxColumn, Me.NoofyearsDataGridViewTextBoxColumn, Me.PhysicaladdressDataGridViewTextBoxColumn, Me.DateAdmittedDataGridViewTextBoxColumn, Me.YearGroupDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.StudentInfoDataSetBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(833, 253)
        Me.DataGridView1.TabIndex = 0
        '
        'StudentInfoDataSetBindingSource
        '
        Me.StudentInfoDataSetBindingSource.DataMember = "vwStudentInformation"
        Me.StudentInfoDataSetBindingSource.DataSource = Me.StudentInfoDataSet
        '
        'StudentInfoDataSet
        '
        Me.StudentInfoDataSet.DataSetName = "StudentInfoDataSet"
        Me.StudentInfoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'HousenameDataGridViewTextBoxColumn
        '
        Me.HousenameDataGridViewTextBoxColumn.DataPropertyName = "housename"
        Me.HousenameDataGridViewTextBoxColumn.HeaderText = "housename"
        Me.HousenameDataGridViewTextBoxColumn.Name = "HousenameDataGridViewTextBoxColumn"
        '
        'NationalityDataGridViewTextBoxColumn
        '
        Me.NationalityDataGridViewTextBoxColumn.DataPropertyName = "Nationality"
        Me.NationalityDataGridViewTextBoxColumn.HeaderText = "Nationality"
        Me.NationalityDataGridViewTextBoxColumn.Name = "NationalityDataGridViewTextBoxColumn"
        '
        'ProgramnameDataGridViewTextBoxColumn
        '
        Me.ProgramnameDataGridViewTextBoxColumn.DataPropertyName = "program_name"
        Me.ProgramnameDataGridViewTextBoxColumn.HeaderText = "program_name"
        Me.ProgramnameDataGridViewTextBoxColumn.Name = "ProgramnameDataGridViewTextBoxColumn"
        '
        'GenderDataGridViewTextBoxColumn
        '
        Me.GenderDataGridViewTextBoxColumn.DataPropertyName = "Gender"
        Me.GenderDataGridViewTextBoxColumn.HeaderText = "Gender"
        Me.GenderDataGridViewTextBoxColumn.Name = "GenderDataGridViewTextBoxColumn"
        '
        'ClassnameDataGridViewTextBoxColumn
        '
        Me.ClassnameDataGridViewTextBoxColumn.DataPropertyName = "classname"
        Me.ClassnameDataGridViewTextBoxColumn.HeaderText = "classname"
        Me.ClassnameDataGridViewTextBoxColumn.Name = "ClassnameDataGridViewTextBoxColumn"
        '
        'ResidenceTypeDataGridViewTextBoxColumn
        '
        Me.ResidenceTypeDataGridViewTextBoxColumn.DataPropertyName = "ResidenceType"
        Me.ResidenceTypeDataGridViewTextBoxColumn.HeaderText = "ResidenceType"
        Me.ResidenceTypeDataGridViewTextBoxColumn.Name = "ResidenceTypeDataGridViewTextBoxColumn"
        '
        'StudentIDDataGridViewTextBoxColumn
        '
        Me.StudentIDDataGridViewTextBoxColumn.DataPropertyName = "student_ID"
        Me.StudentIDDataGridViewTextBoxColumn.HeaderText = "student_ID"
        Me.StudentIDDataGridViewTextBoxColumn.Name = "StudentIDDataGridViewTextBoxColumn"
        '
        'FirstnameDataGridViewTextBoxColumn
        '
        Me.FirstnameDataGridViewTextBoxColumn.DataPropertyName = "firstname"
        Me.FirstnameDataGridViewTextBoxColumn.HeaderText = "firstname"
        Me.FirstnameDataGridViewTextBoxColumn.Name = "FirstnameDataGridViewTextBoxColumn"
        '
        'MiddlenamesDataGridViewTextBoxColumn
        '
        Me.MiddlenamesDataGridViewTextBoxColumn.DataPropertyName = "middlenames"
        Me.MiddlenamesDataGridViewTextBoxColumn.HeaderText = "middlenames"
        Me.MiddlenamesDataGridViewTextBoxColumn.Name = "MiddlenamesDataGridViewTextBoxColumn"
        '
        'LastnameDataGridViewTextBoxColumn
        '
        Me.LastnameDataGridViewTextBoxColumn.DataPropertyName = "lastname"
        Me.LastnameDataGridViewTextBoxColumn.HeaderText = "lastname"
        Me.LastnameDataGridViewTextBoxColumn.Name = "LastnameDataGridViewTextBoxColumn"
        '
        'DatebirthDataGridViewTextBoxColumn
        '
        Me.DatebirthDataGridViewTextBoxColumn.DataPropertyName = "datebirth"
        Me.DatebirthDataGridViewTextBoxColumn.HeaderText = "datebirth"
        Me.DatebirthDataGridViewTextBoxColumn.Name = "DatebirthDataGridViewTextBoxColumn"
        '
        'PlaceofBirthDataGridViewTextBoxColumn
        '
        Me.PlaceofBirthDataGridViewTextBoxColumn.DataPropertyName = "PlaceofBirth"
        Me.PlaceofBirthDataGridViewTextBoxColumn.HeaderText = "PlaceofBirth"
        Me.PlaceofBirthDataGridViewTextBoxColumn.Name = "PlaceofBirthDataGridViewTextBoxColumn"
        '
        'PostaladdressDataGridViewTextBoxColumn
        '
        Me.PostaladdressDataGridViewTextBoxColumn.DataPropertyName = "postaladdress"
        Me.PostaladdressDataGridViewTextBoxColumn.HeaderText = "postaladdress"
        Me.PostaladdressDataGridViewTextBoxColumn.Name = "PostaladdressDataGridViewTextBoxColumn"
        '
        'PhoneDataGridViewTextBoxColumn
        '
        Me.PhoneDataGridViewTextBoxColumn.DataPropertyName = "Phone"
        Me.PhoneDataGridViewTextBoxColumn.HeaderText = "Phone"
        Me.PhoneDataGridViewTextBoxColumn.Name = "PhoneDataGridViewTextBoxColumn"
        '
        'EmailAddressDataGridViewTextBoxColumn
        '
        Me.EmailAddressDataGridViewTextBoxColumn.DataPropertyName = "emailAddress"
        Me.EmailAddressDataGridViewTextBoxColumn.HeaderText = "emailAddress"
        Me.EmailAddressDataGridViewTextBoxColumn.Name = "EmailAddressDataGridViewTextBoxColumn"
        '
        'AdmissionYearDataGridViewTextBoxColumn
        '
        Me.AdmissionYearDataGridViewTextBoxColumn.DataPropertyName = "AdmissionYear"
        Me.AdmissionYearDataGridViewTextBoxColumn.HeaderText = "AdmissionYear"
        Me.AdmissionYearDataGridViewTextBoxColumn.Name = "AdmissionYearDataGridViewTextBoxColumn"
        '
        'ParentIDDataGridViewTextBoxColumn
        '
        Me.ParentIDDataGridViewTextBoxColumn.DataPropertyName = "ParentID"
        Me.ParentIDDataGridViewTextBoxColumn.HeaderText = "ParentID"
        Me.ParentIDDataGridViewTextBoxColumn.Name = "ParentIDDataGridViewTextBoxColumn"
        '
        'DateCommencedDataGridViewTextBoxColumn
        '
        Me.DateCommencedDataGridViewTextBoxColumn.DataPropertyName = "DateCommenced"
        Me.DateCommencedDataGridViewTextBoxColumn.HeaderText = "DateCommenced"
        Me.DateCommencedDataGridViewTextBoxColumn.Name = "DateCommencedDataGridViewTextBoxColumn"
        '
        'NoofyearsDataGridViewTextBoxColumn
        '
        Me.NoofyearsDataGridViewTextBoxColumn.DataPropertyName = "noofyears"
        Me.NoofyearsDataGridViewTextBoxColumn.HeaderText = "noofyears"
        Me.NoofyearsDataGridViewTextBoxColumn.Name = "NoofyearsDataGridViewTextBoxColumn"
        '
        'PhysicaladdressDataGridViewTextBoxColumn
        '
        Me.PhysicaladdressDataGridViewTextBoxColumn.DataPropertyName = "physicaladdress"
        Me.PhysicaladdressDataGridViewTextBoxColumn.HeaderText = "physicaladdress"
        Me.PhysicaladdressDataGridViewTextBoxColumn.Name = "PhysicaladdressDataGridViewTextBoxColumn"
        '
        'DateAdmittedDataGridViewTextBoxColumn
        '
        Me.DateAdmittedDataGridViewTextBoxColumn.DataPropertyName = "DateAdmitted"
        Me.DateAdmittedDataGridViewTextBoxColumn.HeaderText = "DateAdmitted"
        Me.DateAdmittedDataGridViewTextBoxColumn.Name = "DateAdmittedDataGridViewTextBoxColumn"
        '
        'YearGroupDataGridViewTextBoxColumn
        '
        Me.YearGroupDataGridViewTextBoxColumn.DataPropertyName = "YearGroup"
        Me.YearGroupDataGridViewTextBoxColumn.HeaderText = "YearGroup"
        Me.YearGroupDataGridViewTextBoxColumn.Name = "YearGroupDataGridViewTextBoxColumn"
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 253)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Form7"
        Me.Text = "Form7"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentInfoDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentInfoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents StudentInfoDataSetBindingSource As BindingSource
    Friend WithEvents StudentInfoDataSet As Global.elneTec.StudentInfoDataSet
    Friend WithEvents VwStudentInformationTableAdapter As Global.elneTec.StudentInfoDataSetTableAdapters.vwStudentInformationTableAdapter
    Friend WithEvents HousenameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NationalityDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ProgramnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents GenderDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ClassnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ResidenceTypeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents StudentIDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FirstnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents MiddlenamesDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents LastnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DatebirthDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PlaceofBirthDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PostaladdressDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PhoneDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents EmailAddressDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AdmissionYearDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ParentIDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DateCommencedDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NoofyearsDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PhysicaladdressDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DateAdmittedDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents YearGroupDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
