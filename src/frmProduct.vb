' Partial form class that declares the product form's controls and its private state: a grid with
' a stock ID column and twelve month columns, a checked list box with two link labels, a class
' combo box and a barcode text box. Beside these it holds a settings-based connection string, an
' autocomplete collection, a two-dimensional stock array and sort state.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class attach through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents colStockID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJanOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFebOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMarOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAprOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMayOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJunOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJulOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAugOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSepOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOctOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNovOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDecOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lsbClass As System.Windows.Forms.CheckedListBox
    Friend WithEvents lbkUncheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lbCheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Label29 As Label
    Friend WithEvents cboClass As ComboBox
    Friend WithEvents txtBarcode As TextBox
    Friend WithEvents Label30 As Label

    'Private Declaration
    Dim connectionString As String = My.Settings.DBConnection
    Dim LocationAutoComplete As New AutoCompleteStringCollection
    ''' <summary>
    ''' No bounds are given, so this stays Nothing until it is dimensioned or assigned.
    ''' </summary>
    Dim StockArray(,) As Object
    ''' <summary>
    ''' Starts at 0 until set.
    ''' </summary>
    Dim sortColumn As Integer
    Dim el As ErrorLogger
    Private m_SortingColumn As ColumnHeader

End Class
