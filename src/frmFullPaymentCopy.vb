' Partial declaration of a form that keeps its grid, total buttons, labels and no-fee checkbox as
' WithEvents fields, so Handles clauses can bind to their events. It also keeps per-instance
' totals and counters. The constructor runs InitializeComponent, and Dispose releases the
' component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFullPaymentCopy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields are declared without New, so they stay Nothing until InitializeComponent
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is skipped when disposing is False or when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnTotalBill As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnTotalPaid As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnTotalBursary As System.Windows.Forms.Button
    Friend WithEvents btnTotalBalance As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvPayment As System.Windows.Forms.DataGridView
    Friend WithEvents colPaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStud_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSqlText As System.Windows.Forms.Label
    Friend WithEvents chkNoFee As System.Windows.Forms.CheckBox

    Dim el As New ErrorLogger                   'error logging
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    Dim TotalPayment As Decimal
    Dim m_SortingColumn As System.Windows.Forms.ColumnHeader 'Class listview sorting
    ''' <summary>
    ''' As an Int16, this count cannot exceed 32767 without overflowing.
    ''' </summary>
    Dim NoOnRoll As Int16
    ''' <summary>
    ''' Both counters start at 1, not 0, for each new form instance.
    ''' </summary>
    Dim intCounterPartPayment As Integer = 1
    Dim intCounterOverPayment As Integer = 1
    Private _TotalBill As Decimal
    Private _TotalBursary As Decimal
    Private _TotalPaid As Decimal
    Private _TotalBalance As Decimal

End Class
