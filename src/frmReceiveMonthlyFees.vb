' Declares the controls and form-level state of a Windows Forms window for receiving monthly fees:
' grid columns, academic year, term and month selectors, and payment entry fields for cash,
' cheque, pay-in slip and postal order with their bank, branch, number and amount boxes. Every
' control is a Friend WithEvents field, so event handlers can attach to it through Handles clauses
' and code elsewhere in the assembly can reach it. The remaining fields hold per-form state that
' starts at each type's default value.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports DataGridViewAutoFilter

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReceiveMonthlyFees
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Generically named grid columns carry no meaning in their names, so a column's role has to be
    ''' read from the grid it is added to and the header text it is given.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboAcademicYear As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These three are RadioButtons despite the chk prefix, so among those sharing one parent
    ''' container only one can be checked at a time.
    ''' </summary>
    Friend WithEvents grbTerm As System.Windows.Forms.GroupBox
    Friend WithEvents chk3rdTerm As System.Windows.Forms.RadioButton
    Friend WithEvents chk1stTerm As System.Windows.Forms.RadioButton
    Friend WithEvents chk2ndTerm As System.Windows.Forms.RadioButton
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cheque bank and branch are kept in their own boxes, apart from rtbBank and rtbBranch, so
    ''' cheque details can be entered separately from the other bank details.
    ''' </summary>
    Friend WithEvents rtbChequeBankBranch As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbChequeBank As System.Windows.Forms.RichTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rtbBranch As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbBank As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' The payment method options are independent CheckBoxes, so more than one method can be ticked
    ''' at the same time.
    ''' </summary>
    Friend WithEvents chkPostalOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rtbSlipAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rtbSlipNumber As System.Windows.Forms.RichTextBox
    Friend WithEvents chkPayInSlip As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents rtbDraftAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents rtbBDReceipt As System.Windows.Forms.RichTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rtbChequeNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rtbCheckAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents chkCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboDescription As System.Windows.Forms.ComboBox
    Friend WithEvents rtbAmountPaid As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnPrintFeeSchedule As System.Windows.Forms.Button

    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Named grid columns hold fee name, currency, amount, amount paid, balance and total paid,
    ''' with ID columns kept beside them so a row can be tied back to its record.
    ''' </summary>
    Friend WithEvents colFeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmtPaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalPaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOriginal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFeeID As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' This two-dimensional array stays Nothing until it is sized with ReDim, so indexing it before
    ''' then throws.
    ''' </summary>
    Dim FeeArray(,) As Object
    Dim el As ErrorLogger
    ''' <summary>
    ''' This is a ListView ColumnHeader rather than a DataGridView column, so it can only refer to a
    ''' column of a ListView.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Int16 holds values from -32768 to 32767, and each of these flags starts at 0.
    ''' </summary>
    Dim Ghanaian As Int16
    Dim FirstFeeID As Long
    ''' <summary>
    ''' A Decimal running total starts at 0 and must be reset before it is summed again, or the
    ''' amounts will carry over.
    ''' </summary>
    Dim TotalAmtPaid As Decimal
    Dim ResidenceType As Int16
    Dim Gender As Int16
    Dim Nationality As Int16
    Dim House As Int16
    ''' <summary>
    ''' This is the only Public field, so code outside the assembly can set the term string; it
    ''' starts as Nothing.
    ''' </summary>
    Public PaymentTerm As String
    Dim IntCounter As Int16

End Class
