' Declares the EditStudentInfo Windows Form's controls and the form-level variables its handlers
' share. The controls include guardian and father contact fields, numbered combo/text box pairs,
' two subject list views, grid columns for attendance, credit and remark rows, webcam buttons,
' toolbar buttons and printing components. Every control is declared Friend WithEvents, so event
' handlers in the class can bind to it with Handles clauses and other code in the same assembly
' can reach it directly. The Imports let the class use SQL Server and OLE DB data access, path
' helpers, report viewer types and the WebCam_Capture library without qualifying their names.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Path
Imports Microsoft.Reporting.WinForms
Imports WebCam_Capture

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A control declared here without WithEvents could not appear in a Handles clause, so renaming
    ''' or retyping one of these fields also means updating any handler that names it.
    ''' </summary>
    Friend WithEvents txtGuardianFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The cboSpecify and txtSpecify fields pair up by their trailing number, one to five. They are
    ''' declared out of numeric order, so the order of these lines says nothing about the controls'
    ''' layout or tab order.
    ''' </summary>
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
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtFatherEduLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherReligion As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherOccupation As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherResidentialAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherPhone As System.Windows.Forms.TextBox
    Friend WithEvents cboFatherTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtFatherFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Toolbar buttons and separators; each ToolStripButton raises its own Click event, which a
    ''' handler picks up through its Handles clause.
    ''' </summary>
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCummulative As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbTerminalReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAccounts As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' DropLocationLabel is declared as a TextBox, not a Label, so code that uses it gets TextBox
    ''' members.
    ''' </summary>
    Friend WithEvents UseCustomCursorsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents DropLocationLabel As System.Windows.Forms.TextBox
    ''' <summary>
    ''' An ErrorProvider shows an icon beside whichever control is given a message through SetError,
    ''' and the icon stays until the message is set back to an empty string.
    ''' </summary>
    Friend WithEvents DOBErrorProvider As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' PrintPreviewDialog renders whichever PrintDocument is assigned to its Document property, so
    ''' the preview shows PrintDocument1 or PrintDocument2 depending on which one it is given.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents tsbPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' Two separate ListView controls; moving an entry between them means removing the ListViewItem
    ''' from one list before adding it to the other, because an item can belong to only one ListView
    ''' at a time.
    ''' </summary>
    Friend WithEvents lvwSubAvaliable As System.Windows.Forms.ListView
    Friend WithEvents lvwSubStudOffered As System.Windows.Forms.ListView
    ''' <summary>
    ''' Text box columns accept free values, while combo box columns only display values found in
    ''' their item lists; a cell value outside the list makes the grid raise its DataError event.
    ''' </summary>
    Friend WithEvents colAttendanceNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOutOf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAttendanceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCreditAcademicYear As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colCreditTerm As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOriginalAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The cbomed and txtmed fields follow the same one-to-five numbered pairing as the cboSpecify
    ''' and txtSpecify controls above.
    ''' </summary>
    Friend WithEvents cbomed4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed5 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed4 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed3 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed2 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed1 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents lblStudentName As System.Windows.Forms.Label
    Friend WithEvents cboResidentialArea As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    ''' <summary>
    ''' Buttons whose Click handlers drive the webcam field declared further down.
    ''' </summary>
    Friend WithEvents btnStartCam As System.Windows.Forms.Button
    Friend WithEvents camSigStop As System.Windows.Forms.Button
    Friend WithEvents btnSigVideoFormat As System.Windows.Forms.Button
    Friend WithEvents camSigCapture As System.Windows.Forms.Button
    Friend WithEvents btnClearImage As System.Windows.Forms.Button
    Friend WithEvents DataGridViewComboBoxColumn8 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn9 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn10 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn11 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAcademicYear As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colTerm As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colConduct As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colInterest As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colTeacherRemark As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colHeadRemark As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAttitude As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colHouseMaster As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn12 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn13 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Inside a class, Dim declares a Private field, so these fields and the ones marked Private
    ''' below have the same access. The String fields start as Nothing until something assigns them.
    ''' </summary>
    Dim dbReset As Integer
    Dim documentContents As String
    Dim stringToPrint As String
    ''' <summary>
    ''' These arrays stay Nothing until they are assigned, so indexing one earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim cboHouseTextArray() As String
    Dim cboProgrammeTextArray() As String
    Dim cboClassTextArray() As String
    ''' <summary>
    ''' The Integer fields start at 0, so a handler reading intStudentID or intParentID before
    ''' either is set gets 0.
    ''' </summary>
    Dim intStudentID As Integer
    Dim intParentID As Integer
    Dim intTotalSubj As Integer
    Dim OriginalClass As Integer
    Dim controlWithFocus As String
    Dim subjName As String
    ''' <summary>
    ''' Both indexes start at 0, which is also the index of the first list item, so 0 cannot signal
    ''' that no item was chosen.
    ''' </summary>
    Private indexOfItemUnderMouseToDrag As Integer
    Private indexOfItemUnderMouseToDrop As Integer
    Dim count As Integer
    ''' <summary>
    ''' A Rectangle field starts as Rectangle.Empty, with zero position and size, and screenOffset
    ''' starts at the origin.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    Private screenOffset As Point

    ''' <summary>
    ''' Both cursors stay Nothing until created; assigning Nothing to a control's Cursor property
    ''' makes the control use its default cursor.
    ''' </summary>
    Private MyNormalCursor As Cursor
    Private MyNoDropCursor As Cursor

    ''' <summary>
    ''' Holds a ColumnHeader reference, Nothing at first, and shared by every handler in the form.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' The WebCam object from WebCam_Capture is Nothing until constructed, so the camera buttons'
    ''' handlers cannot call it before then.
    ''' </summary>
    Private webcam As WebCam
    ''' <summary>
    ''' Short holds values from -32768 to 32767. With Visual Basic's default overflow checking,
    ''' storing a larger total, such as 40000, throws an OverflowException rather than wrapping
    ''' around.
    ''' </summary>
    Dim NoOnRoll As Short
    Dim TotalAttendance As Short

End Class
