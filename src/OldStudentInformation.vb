Imports System.Data.OleDb
Imports System.IO.StringWriter
Imports System.Drawing.Color
Imports DataGridViewAutoFilter
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OldStudentInformation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents wraps each of these fields in a property, so assigning a different control
    ''' detaches any Handles-clause handlers from the old object and attaches them to the new one.
    ''' Friend lets other code in the same assembly read or replace them. Each field stays Nothing
    ''' until it is assigned, so touching one before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ComboBox and TextBox fields here are numbered 1 to 10 but are declared out of order: 10
    ''' down to 6, then 4, 5, 1, 2, 3. Code that walks them by number must name each field, because
    ''' reflection or declaration order will not give 1 to 10.
    ''' </summary>
    Friend WithEvents cboSpecify10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify6 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify7 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify8 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify9 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify10 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify6 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify5 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify4 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify2 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Labels 51 to 55 are declared in ascending order, while Labels 56 to 60 above run in
    ''' descending order, so their numbers alone do not tell their order of declaration.
    ''' </summary>
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' These items carry the suffix 1 and are separate fields from the unsuffixed navigator items
    ''' further down. A Handles clause names one exact field, so a handler written for one set never
    ''' fires for the matching item in the other.
    ''' </summary>
    Friend WithEvents BindingNavigatorCountItem1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCummulativeRec As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbTerminalReports As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick when its main part is pressed, apart from the
    ''' Click of each drop-down item. So the two menu items declared next each need their own
    ''' handler, and clicking the split button does not reach them.
    ''' </summary>
    Friend WithEvents mnuGraphs As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuGraphClassReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGraphSubjectReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAccount As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMoveTo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPrintDetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbHelpInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A BindingNavigator moves through records only after its BindingSource property is set. Its
    ''' buttons act as navigation controls only once they are assigned to properties such as
    ''' MoveFirstItem and MoveNextItem.
    ''' </summary>
    Friend WithEvents StudentBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblNoSubjectOffered As System.Windows.Forms.Label
    ''' <summary>
    ''' This button belongs with the unsuffixed navigator items but is declared after the label.
    ''' Declaration order has no effect on which navigator property it is assigned to.
    ''' </summary>
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' MaskedTextBox is the only type here written without its namespace. It resolves only through
    ''' a project-level import of System.Windows.Forms, since the Imports at the top of this file do
    ''' not supply it.
    ''' </summary>
    Friend WithEvents txtPhoneSMS As MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label

#Region "Private Variables"

    ''' <summary>
    ''' At class level Dim means Private, so this field is exactly as hidden as stringToPrint below.
    ''' </summary>
    Dim documentContents As String
    ''' <summary>
    ''' This is Nothing until assigned. VB concatenation with &amp; treats Nothing as an empty
    ''' string, but calling a member such as Length or Substring on it throws.
    ''' </summary>
    Private stringToPrint As String
    ''' <summary>
    ''' These arrays are Nothing until assigned, and reading Length or indexing them before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private cboHouseTextArray As String()
    Private cboProgrammeTextArray As String()
    Private cboClassTextArray As String()
    ''' <summary>
    ''' These start at 0 and the String fields at Nothing, with NewBind False, until code assigns
    ''' them. A read before that sees only these defaults.
    ''' </summary>
    Private intStudentID As Integer
    Private intParentID As Integer
    Private intTotalSubj As Integer
    ''' <summary>
    ''' This holds text, not a reference to a control, so getting back to the control means looking
    ''' it up by this value.
    ''' </summary>
    Private controlWithFocus As String
    ''' <summary>
    ''' Like the fields above, this holds Nothing until assigned, and the &amp; operator treats that
    ''' as an empty string, so text built from it before assignment comes out blank.
    ''' </summary>
    Private subjName As String
#End Region

End Class
