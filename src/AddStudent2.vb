' Declares the state of a Windows Forms form, AddStudent2, as one part of a partial class. The
' first part holds controls: labels, one text box, a tab page, two panels, and twenty numbered
' text box and combo box pairs, txtmed1–txtmed20 with cbomed1–cbomed20. The second part holds
' private working state: an ErrorLogger, three two-dimensional Object arrays, a string, three
' Booleans and an Integer. All of these fields start empty (Nothing, False or 0), so the rest of
' the class must assign them before reading them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to each control's events through Handles
    ''' clauses. Friend lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSpecify5 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabPage5 and the two panels are container controls. Where a control appears on screen
    ''' depends on which container it is added to, not on where it is declared here.
    ''' </summary>
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each number from 1 to 20 names one TextBox and one ComboBox. They are declared in blocks of
    ''' four numbers, and each block has four labels beside it. Renaming or removing one member of a
    ''' pair leaves its partner unmatched.
    ''' </summary>
    Friend WithEvents cbomed4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed3 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed2 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed1 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtmed8 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed8 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed6 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed7 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed6 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed7 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed5 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtmed4 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed20 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed20 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed17 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed18 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed19 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed18 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed19 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed17 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtmed16 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed16 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed13 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed14 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed15 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed14 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed15 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed13 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtmed12 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed12 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed9 As System.Windows.Forms.ComboBox
    Friend WithEvents cbomed10 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed11 As System.Windows.Forms.TextBox
    Friend WithEvents txtmed10 As System.Windows.Forms.TextBox
    Friend WithEvents cbomed11 As System.Windows.Forms.ComboBox
    Friend WithEvents txtmed9 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label

    ''' <summary>
    ''' Private, so only this class's own code can use the logger. It stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Private el As ErrorLogger
    ''' <summary>
    ''' These three arrays are rectangular and typed Object, so each cell can hold any value, and
    ''' reads need a cast or late binding. Each array is Nothing until it is allocated, and indexing
    ''' it before then throws a NullReferenceException.
    ''' </summary>
    Private StudentArray As Object(,)
    Private StudentBillArray As Object(,)
    Private StudentFeeArray As Object(,)
    Private TermText As String
    ''' <summary>
    ''' In VB one As clause applies to every name in the list, so all three fields are Boolean and
    ''' start as False.
    ''' </summary>
    Private Term1, Term2, Term3 As Boolean
    ''' <summary>
    ''' Typed Integer, it starts at 0 until it is assigned.
    ''' </summary>
    Private Ghanaian As Integer
End Class
