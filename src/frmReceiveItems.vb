' Declares the fields behind a Windows Forms window that works with received items: the layout
' containers, the input controls for item, vendor, pricing, quantity and date, the list and grid
' views, the navigation and search buttons, and two plain fields holding an error logger and a
' current row number. The class is Partial, so these fields are shared with any other part of
' frmReceiveItems, and that code is what assigns them and reads their values. Because most fields
' are declared WithEvents, any handler elsewhere in the class that names one in a Handles clause
' is attached whenever a control is assigned to that field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmReceiveItems
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form. WithEvents means that replacing the control in a field detaches the Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtWayBill As TextBox
    ''' <summary>
    ''' Typed as ListView, so its entries are ListViewItem objects whose sub-items line up with
    ''' ColumnHeader columns, not plain strings.
    ''' </summary>
    Friend WithEvents lsbProforma As ListView
    Friend WithEvents colHeaderID As ColumnHeader
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents ListView2 As ListView
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents btnLast As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnPrevious As Button
    Friend WithEvents btnFirst As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents btnSearchID As Button
    Friend WithEvents rtbSearchString As RichTextBox
    ''' <summary>
    ''' These numbered columns and the col* columns further down are separate fields of the same
    ''' type, so each one must be referred to by its own field.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dgvItems As DataGridView
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpDateReceived As DateTimePicker
    Friend WithEvents lblProforma As Label
    Friend WithEvents txtCost As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents lblItemCode As Label
    Friend WithEvents lblID As Label
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents btnAdd_Modify As Button
    Friend WithEvents lblDetails As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents txtDetails As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents btnRefresh As Button
    Friend WithEvents lblItemCodeID As Label
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Typed as TextBox despite its prefix, so any quantity typed here arrives as a String and has
    ''' to be parsed before numeric use.
    ''' </summary>
    Friend WithEvents nudQuantity As TextBox
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents txtSellingPrice As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents cboCategory As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cboType As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtItemCode As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents cboItem As ComboBox
    Friend WithEvents cboVendor As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically, so at most one
    ''' of the pair is checked at a time.
    ''' </summary>
    Friend WithEvents rdoNew As RadioButton
    Friend WithEvents rdoExist As RadioButton
    Friend WithEvents lblOrigQty As Label
    ''' <summary>
    ''' Typed as CheckedListBox, so several entries can be checked at once, unlike the
    ''' single-selection combo boxes.
    ''' </summary>
    Friend WithEvents lsbClass As CheckedListBox
    Friend WithEvents lbkUncheckAll As LinkLabel
    Friend WithEvents lbCheckAll As LinkLabel
    Friend WithEvents lblType As Label
    Friend WithEvents colItem As ColumnHeader
    Friend WithEvents Label6 As Label
    Friend WithEvents cboIssueUoM As ComboBox
    ''' <summary>
    ''' Grid columns with named fields, so code can refer to a column directly instead of by its
    ''' position in the grid.
    ''' </summary>
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colItemCode As DataGridViewTextBoxColumn
    Friend WithEvents colDetails As DataGridViewTextBoxColumn
    Friend WithEvents colQty As DataGridViewTextBoxColumn
    Friend WithEvents colItemCodeID As DataGridViewTextBoxColumn
    Friend WithEvents colSellingPrice As DataGridViewTextBoxColumn
    Friend WithEvents colCostPrice As DataGridViewTextBoxColumn
    Friend WithEvents colCategory As DataGridViewTextBoxColumn
    Friend WithEvents colVendor As DataGridViewTextBoxColumn
    Friend WithEvents colType As DataGridViewTextBoxColumn
    Friend WithEvents colWayBill As DataGridViewTextBoxColumn
    Friend WithEvents ColDate As DataGridViewTextBoxColumn
    Friend WithEvents colInsert As DataGridViewTextBoxColumn
    Friend WithEvents colClass As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Not declared WithEvents, so no Handles clause can bind to it. It is Nothing until some code
    ''' assigns it.
    ''' </summary>
    Private el As ErrorLogger
    ''' <summary>
    ''' Dim at class level makes this field Private to the form. As an Integer it holds 0 until code
    ''' assigns it, so 0 can't be told apart from a row whose number really is 0.
    ''' </summary>
    Dim currentRowID As Integer
End Class
