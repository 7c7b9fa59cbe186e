' Declares the state of a designer-managed Windows Forms class: the WithEvents controls for a
' report view (labels, eight text columns for a grid, four combo boxes, an attendance text box and
' a save button) and the private fields its code shares. The shared fields are a
' DataGridViewPrinter, an ErrorLogger, twenty numbered sets of grade, lower and upper fields,
' twenty numbered remark strings, several user and class strings, an attendance total and a
' two-dimensional position table. Every field starts as Nothing or zero, so a value must be
' assigned before any member reads it.
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.IO.Path
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStudentReport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach handlers to these controls' events, and
    ''' Friend makes each control reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents lblHeadMasterRemarks As System.Windows.Forms.Label
    Friend WithEvents lblClassTeacherRemark As System.Windows.Forms.Label
    Friend WithEvents lblInterest As System.Windows.Forms.Label
    Friend WithEvents lblOutOf As System.Windows.Forms.Label
    Friend WithEvents lblAttendance As System.Windows.Forms.Label
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubject As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClassTest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExams As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotalScore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPosition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblPercentage2 As System.Windows.Forms.Label
    Friend WithEvents lblPercentage1 As System.Windows.Forms.Label
    Friend WithEvents cboRemark2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboInterest As System.Windows.Forms.ComboBox
    Friend WithEvents cboConduct As System.Windows.Forms.ComboBox
    Friend WithEvents cboRemark1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtAttendance As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblAverageScore As System.Windows.Forms.Label
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' A class-level Dim declares a private instance field, the same access as the Private
    ''' declaration above, so each open form keeps its own copy.
    ''' </summary>
    Dim el As ErrorLogger
    Dim grade1 As String
    Dim grade2 As String
    Dim grade3 As String
    Dim grade4 As String
    Dim grade5 As String
    Dim grade6 As String
    Dim grade7 As String
    Dim grade8 As String
    Dim grade9 As String
    Dim grade10 As String
    Dim grade11 As String
    Dim grade12 As String
    Dim grade13 As String
    Dim grade14 As String
    Dim grade15 As String
    Dim grade16 As String
    Dim grade17 As String
    Dim grade18 As String
    Dim grade19 As String
    Dim grade20 As String
    ''' <summary>
    ''' Decimal keeps a bound such as 49.5 exact, so comparing a score against it has no binary
    ''' floating-point rounding.
    ''' </summary>
    Dim lower1 As Decimal
    Dim lower2 As Decimal
    Dim lower3 As Decimal
    Dim lower4 As Decimal
    Dim lower5 As Decimal
    Dim lower6 As Decimal
    Dim lower7 As Decimal
    Dim lower8 As Decimal
    Dim lower9 As Decimal
    Dim lower10 As Decimal
    Dim lower11 As Decimal
    Dim lower12 As Decimal
    Dim lower13 As Decimal
    Dim lower14 As Decimal
    Dim lower15 As Decimal
    Dim lower16 As Decimal
    Dim lower17 As Decimal
    Dim lower18 As Decimal
    Dim lower19 As Decimal
    Dim lower20 As Decimal
    Dim upper1 As Decimal
    Dim upper2 As Decimal
    Dim upper3 As Decimal
    Dim upper4 As Decimal
    Dim upper5 As Decimal
    Dim upper6 As Decimal
    Dim upper7 As Decimal
    Dim upper8 As Decimal
    Dim upper9 As Decimal
    Dim upper10 As Decimal
    Dim upper11 As Decimal
    Dim upper12 As Decimal
    Dim upper13 As Decimal
    Dim upper14 As Decimal
    Dim upper15 As Decimal
    Dim upper16 As Decimal
    Dim upper17 As Decimal
    Dim upper18 As Decimal
    Dim upper19 As Decimal
    Dim upper20 As Decimal

    ''' <summary>
    ''' These are twenty separate fields rather than an array, so code must name each one and cannot
    ''' loop over them by index.
    ''' </summary>
    Dim Remark1 As String
    Dim Remark2 As String
    Dim Remark3 As String
    Dim Remark4 As String
    Dim Remark5 As String
    Dim Remark6 As String
    Dim Remark7 As String
    Dim Remark8 As String
    Dim Remark9 As String
    Dim Remark10 As String
    Dim Remark11 As String
    Dim Remark12 As String
    Dim Remark13 As String
    Dim Remark14 As String
    Dim Remark15 As String
    Dim Remark16 As String
    Dim Remark17 As String
    Dim Remark18 As String
    Dim Remark19 As String
    Dim Remark20 As String

    Dim Password As String

    Dim SenderName As String

    Dim UserName As String
    Dim PhoneNum As String
    Dim ClassName As String
    Dim PercentageUsed As Integer
    ''' <summary>
    ''' This holds a ListView ColumnHeader, not a grid column, and stays Nothing until assigned.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader


    ''' <summary>
    ''' Short caps the total at 32,767, and assigning a larger count raises an OverflowException.
    ''' </summary>
    Dim TotalAttendance As Short

    ''' <summary>
    ''' The array has rank two but no bounds, so it stays Nothing until ReDim or an assignment gives
    ''' it storage, and indexing it before then throws NullReferenceException. Its Object elements
    ''' box any value type stored in them.
    ''' </summary>
    Dim PositionArray(,) As Object

End Class
