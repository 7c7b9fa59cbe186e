' Declares part of a Windows Forms window: its labels, grid columns, picture box and term combo
' box, plus private fields for totals, term flags, year strings, Short-coded categories, a sort
' column, a date range and an error logger. Nothing here runs on its own.
Imports System.Drawing.Printing
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Bill
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other members of this partial class handle these controls' events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblArrearLabel As System.Windows.Forms.Label
    Friend WithEvents lblCreditLabel As System.Windows.Forms.Label
    Friend WithEvents lblTotalFeeLabel As System.Windows.Forms.Label
    Friend WithEvents lblSchFeesDebitCedis As System.Windows.Forms.Label
    Friend WithEvents lblTotalCreditLabel As System.Windows.Forms.Label
    Friend WithEvents lblAmtCredit As System.Windows.Forms.Label
    Friend WithEvents lblSchFeesCreditCedis As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmtDue As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblScholarshipLabel As System.Windows.Forms.Label
    Friend WithEvents lblScholarship As System.Windows.Forms.Label
    Friend WithEvents cboTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblFeeForTerm As System.Windows.Forms.Label
    Friend WithEvents lblOutstandingAmt As System.Windows.Forms.Label
    Friend WithEvents lblCredit As System.Windows.Forms.Label

    ''' <summary>
    ''' Decimal keeps these totals exact for base-10 amounts, where Double could drift when
    ''' rounding.
    ''' </summary>
    Private SchoolFeesGrandTotal As Decimal
    Private PTAGrandTotal As Decimal
    Private SaleableGrandTotal As Decimal
    Private OverAllTotalDebit As Decimal

    Private TotalDebit As Decimal
    ''' <summary>
    ''' Three separate Booleans mean any mix of terms can be flagged at once, and each starts as
    ''' False.
    ''' </summary>
    Private Term1 As Boolean
    Private Term2 As Boolean
    Private Term3 As Boolean
    Private AcademicYear As String
    ''' <summary>
    ''' These Short codes default to 0 until set, so 0 also stands for an unassigned value.
    ''' </summary>
    Private ResidenceType As Short
    Private Gender As Short
    Private Nationality As Short
    Private House As Short

    ''' <summary>
    ''' el stays Nothing until assigned.
    ''' </summary>
    Private el As ErrorLogger


    ''' <summary>
    ''' ColumnHeader is the ListView column type, and this stays Nothing until a column is stored.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    Private Ghanaian As Short
    Private FirstFeeID As Long

    ''' <summary>
    ''' This one statement makes both variables Date, and each holds Date.MinValue until assigned.
    ''' </summary>
    Private StartDate, EndDate As Date
    Private PreviousTerm As String
    Private CPAcademicYear As String

End Class
