' Declares a Windows Forms form's controls and the form-level state it keeps: a binding source, a
' SQL data adapter, a grid printer, class and house values, three two-dimensional object arrays,
' term text and flags, and an integer field. The constructor builds the control tree through
' InitializeComponent before any of these controls can be used. Dispose releases the designer's
' component container and then hands off to the base form.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMonthlyBillSetup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets handler methods attach to their events with Handles
    ''' clauses, and these fields stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents lbkUncheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents BillSetupDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents stbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbCheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbApplyBill As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClone As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblFeeID As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lsbClass As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFemale As System.Windows.Forms.CheckBox
    Friend WithEvents chkMale As System.Windows.Forms.CheckBox
    Friend WithEvents chkBoarding As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkDay As System.Windows.Forms.CheckBox
    Friend WithEvents International As System.Windows.Forms.GroupBox
    Friend WithEvents chkLocal As System.Windows.Forms.CheckBox
    Friend WithEvents chkInternational As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cboShow As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboAcademicYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rtbAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSearchMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents grbTerm As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoThird As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSecond As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFirst As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboFindAcademicYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chk3rdTerm As System.Windows.Forms.RadioButton
    Friend WithEvents chk2ndTerm As System.Windows.Forms.RadioButton
    Friend WithEvents chk1stTerm As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents cboFeeName As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' el is declared without New, so it is Nothing until some code assigns a logger to it.
    ''' </summary>
    Dim el As ErrorLogger
    ''' <summary>
    ''' bindingSource1 and dataAdapter are created along with the form, so they are never Nothing
    ''' and can be used before any handler runs.
    ''' </summary>
    Dim bindingSource1 As New BindingSource
    Dim dataAdapter As New SqlDataAdapter
    ''' <summary>
    ''' Unlike the binding source and adapter, the printer field has no initializer and holds
    ''' Nothing until it is assigned.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Several variables share one Dim here; each String starts as Nothing rather than an empty
    ''' string.
    ''' </summary>
    Dim ClassID As String, ClassName As String
    Dim HouseID As String, HouseName As String
    ''' <summary>
    ''' New Object(0, 0) {} makes a one-element array at index (0, 0), so these arrays are never
    ''' Nothing. Growing them needs ReDim, and ReDim Preserve can change only the last dimension of
    ''' a two-dimensional array.
    ''' </summary>
    Dim StudentArray(,) As Object = New Object(0, 0) {}
    Dim StudentBillArray(,) As Object = New Object(0, 0) {}
    Dim StudentFeeArray(,) As Object = New Object(0, 0) {}
    Dim TermText As String
    ''' <summary>
    ''' These three Boolean flags start False.
    ''' </summary>
    Dim Term1 As Boolean, Term2 As Boolean, Term3 As Boolean
    ''' <summary>
    ''' Ghanaian is an Integer and starts at 0.
    ''' </summary>
    Dim Ghanaian As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because it creates and lays out every control field
    ''' above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' components is checked for Nothing, and disposal runs only when disposing is True,
            ' that is, when Dispose was called explicitly rather than from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
