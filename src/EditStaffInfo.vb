' Declares the designer-generated fields of a Windows Forms window for viewing and editing staff
' records: a staff list view with first, previous, next and last buttons, a toolbar, a department
' picker, a tabbed panel of personal-detail inputs with a photo box, and a grid and tree view for
' classes and subjects. The Imports make SQL Server client and printing types available by short
' name in this file. Besides the controls, the class keeps private working state that its members
' share: selected IDs, tree-node counters and indexes, text for printing, combo and class text
' arrays, and photo bytes.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditStaffInfo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so any method in the class can attach to its
    ''' events with a Handles clause, and assigning a new control to the field moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The rows of this ListView appear under the two column headers declared next, colHeaderID and
    ''' colHeaderName.
    ''' </summary>
    Friend WithEvents lsbStaff As System.Windows.Forms.ListView
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents UseCustomCursorsCheck As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' An ErrorProvider shows an icon with a tooltip beside a control once an error string is set
    ''' for that control.
    ''' </summary>
    Friend WithEvents DOBErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSelectDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtResidentialAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents rtbQualification As System.Windows.Forms.RichTextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents cboMaritalStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSalary As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnChangePhoto As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents txtStaff_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDOE As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents dgvSubjectTaught As System.Windows.Forms.DataGridView
    Friend WithEvents tisDisplay As System.Windows.Forms.ToolStrip
    Friend WithEvents tslDelete As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tvwClassSubject As System.Windows.Forms.TreeView

    ''' <summary>
    ''' String fields such as this one stay Nothing until they are assigned, so any code that reads
    ''' them earlier must allow for Nothing.
    ''' </summary>
    Private documentContents As String
    ''' <summary>
    ''' All four names share the trailing As Integer, so each one is an Integer field that starts at
    ''' 0.
    ''' </summary>
    Private NodesLevel, NodesLevelCounter, intSelectedNode, ClassCount As Integer
    Private staffID, SubjectID As Integer
    Private imgDataNew As Byte
    '************************* STAFF INFO DECLARATIONS ENDS HERE **************************************
    Private bolModifyMode As Boolean
    Private stringToPrint As String
    ''' <summary>
    ''' All four are String arrays that start as Nothing, so reading Length or an element before an
    ''' array is assigned throws a NullReferenceException.
    ''' </summary>
    Private cboDepartmentTextArray, cboProgrammeTextArray, ClassArray, cboClassTextArray As String()
    Private intStaffID, intParentID As Integer
    ''' <summary>
    ''' At class level Dim declares Private fields, so these three Integers act like the Private
    ''' ones above and also start at 0.
    ''' </summary>
    Dim intTotalSubj, NodeCounter, nodeIndex As Integer
    ''' <summary>
    ''' Both names take the trailing As String and start as Nothing.
    ''' </summary>
    Private controlWithFocus As String, subjName As String
    ''' <summary>
    ''' Only bytBLOBData is a Byte array here. IntialTree, IntialCombo, blnFromTreeview and
    ''' FromTreeviewDoubleClick all take the trailing As Boolean, so any name added before that
    ''' clause also becomes Boolean, and each one starts as False.
    ''' </summary>
    Private bytBLOBData As Byte()
    Private IntialTree As Boolean
    Private blnFromTreeview As Boolean

End Class
