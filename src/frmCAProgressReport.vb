' Holds the controls of a Windows Forms screen as WithEvents fields, along with a remembered list
' column and an error logger created with each form instance. The constructor builds the controls
' through InitializeComponent before anything else touches them. Dispose releases the component
' container only when disposing explicitly, then always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCAProgressReport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these WithEvents lets event handlers bind to the controls with Handles clauses;
    ''' Friend makes them reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents btnSearchID As Button
    Friend WithEvents rtbIndexNo As RichTextBox
    Friend WithEvents Label63 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents btnSearchName As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents rtbLastName As RichTextBox
    Friend WithEvents rtbFirstName As RichTextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents cboSelectClass As ComboBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents btnFirst As Button
    Friend WithEvents btnPrevious As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnLast As Button
    Friend WithEvents lsbStudent As ListView
    Friend WithEvents colHeaderID As ColumnHeader
    Friend WithEvents colHeaderName As ColumnHeader
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cboStageType As ComboBox
    Friend WithEvents lblClass As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lblClassID As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents lblStudentID As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblStudentName As Label
    Friend WithEvents cboTerm As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents cboAcademicYear As ComboBox
    Friend WithEvents cboType As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents dgvProgressReport As DataGridView
    Friend WithEvents lblCAID As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cboMonth As ComboBox
    ''' <summary>
    ''' The grid has six columns: two text columns, three check box columns and a combo box column.
    ''' </summary>
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colType As DataGridViewTextBoxColumn
    Friend WithEvents colOutstanding As DataGridViewCheckBoxColumn
    Friend WithEvents colAchieved As DataGridViewCheckBoxColumn
    Friend WithEvents colNeed As DataGridViewCheckBoxColumn
    Friend WithEvents colRating As DataGridViewComboBoxColumn

    ''' <summary>
    ''' Stays Nothing until code assigns a column header to it.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Field initializers run before the constructor body, so el already exists when
    ''' InitializeComponent runs.
    ''' </summary>
    Dim el As New ErrorLogger

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees MyBase.Dispose runs even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization and managed components are
            ' left alone; the Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
