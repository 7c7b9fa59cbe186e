' Declares the controls and form-level state of a Windows Forms form, as the designer-generated
' half of a partial class. The controls are declared WithEvents so that handler methods in the
' class can bind to their events with Handles clauses. The Dim fields below are private, are
' shared by every method of a form instance, and start at their default values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AddStaff
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend exposes each control to other code in the same assembly, and reassigning a WithEvents
    ''' field moves its Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents clbSubjects As System.Windows.Forms.CheckedListBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tvwClassSubject As System.Windows.Forms.TreeView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tisDisplay As System.Windows.Forms.ToolStrip
    Friend WithEvents tslDelete As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cxtmnuDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update the controls
    ''' above without marshalling calls.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtResidentialAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dgvSubjectTaught As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubject As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubjectID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClassID As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private, and each one keeps its value between event handlers:
    ''' Integers start at 0, Booleans at False and Strings at Nothing until assigned.
    ''' </summary>
    Dim documentContents As String
    Dim NodesLevel As Integer
    Dim NodesLevelCounter As Integer
    Dim intSelectedNode As Integer
    Dim ClassCount As Integer
    Dim staffID As Integer
    Dim SubjectID As Integer
    Dim bolModifyMode As Boolean

    Dim stringToPrint As String
    ''' <summary>
    ''' These arrays are declared without bounds, so they stay Nothing until assigned or ReDim'd,
    ''' and indexing them or reading Length before that throws a NullReferenceException.
    ''' </summary>
    Dim cboDepartmentTextArray() As String
    Dim cboProgrammeTextArray() As String
    Dim ClassArray() As String

    Dim cboClassTextArray() As String
    Dim intStaffID As Integer
    Dim intParentID As Integer
    Dim intTotalSubj As Integer
    Dim NodeCounter As Integer
    Dim nodeIndex As Integer

    ''' <summary>
    ''' VB's = operator treats a Nothing string as equal to "", but calling a member such as Length
    ''' or Trim on it throws.
    ''' </summary>
    Dim controlWithFocus As String
    Dim subjName As String


    Dim IntialTree As Boolean
    Dim blnFromTreeview As Boolean

End Class
