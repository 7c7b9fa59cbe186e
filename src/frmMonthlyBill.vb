' Declares, as one part of the partial form class frmMonthlyBill, the controls the form holds:
' labels, buttons, a student ListView with ID and name columns, a fee ListBox, a month ComboBox,
' layout panels and a PrintDocument. It also declares private fields for decimal totals, term
' flags, year and term text, Short-coded student attributes, an error logger and a sort column.
Imports System.Drawing.Printing
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMonthlyBill
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so methods of this class can bind to these controls' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents lblSchFeesDebit As System.Windows.Forms.Label
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblSchoolFeeCedis As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblStudentName As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The two column headers declared just below belong to this ListView.
    ''' </summary>
    Friend WithEvents lsbStudent As System.Windows.Forms.ListView
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstSelectedFees As System.Windows.Forms.ListBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SasDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grbClass As System.Windows.Forms.GroupBox
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cboSearchMonth As ComboBox
    Friend WithEvents GroupBox3 As GroupBox

    ''' <summary>
    ''' Revised: 20070119
    ''' Purpose: To keep track of total amount due from students in a class for a particular term
    ''' </summary>
    Private SchoolFeesGrandTotal As Decimal
    ''' <summary>
    ''' Decimal keeps money totals exact in base ten when many fee amounts are added.
    ''' </summary>
    Private PTAGrandTotal As Decimal
    Private SaleableGrandTotal As Decimal
    Private OverAllTotalDebit As Decimal
    Private TotalDebit As Decimal
    ''' <summary>
    ''' Three independent flags, one per term; nothing in these declarations stops more than one
    ''' from being True at once.
    ''' </summary>
    Private Term1 As Boolean
    Private Term2 As Boolean
    Private Term3 As Boolean
    Private AcademicYear As String
    Private SchoolTerm As String
    ''' <summary>
    ''' These student attributes are held as Short codes, not as text.
    ''' </summary>
    Private ResidenceType As Short
    Private Gender As Short
    Private Nationality As Short
    Private House As Short
    Private el As ErrorLogger
    ''' <summary>
    ''' Holds Nothing until a ColumnHeader is assigned.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    Private Ghanaian As Short
    ''' <summary>
    ''' Starts at zero until assigned.
    ''' </summary>
    Private FirstFeeID As Long
End Class
