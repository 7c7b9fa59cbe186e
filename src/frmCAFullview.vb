' Declares part of a designer-generated partial form class: the controls it exposes to event
' handlers, plus private fields for printing, percentages, counters, a two-dimensional array, an
' edit flag and sets of twenty string and decimal values, with no logic of its own.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Data.Sql
Imports System.Drawing.Drawing2D

Imports System.Drawing.Printing
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCAFullview
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each control field is WithEvents, a handler with a Handles clause naming it is bound
    ''' to its events, and Friend makes the control reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboAcademicYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboTerm As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
    ''' <summary>
    ''' Declaring each grid column as its own field lets code refer to it by name instead of by its
    ''' position in the grid's column collection.
    ''' </summary>
    Friend WithEvents colNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEditID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStudentID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStudName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomeWork1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomeWork2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomeWork3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomeWork4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClassTest1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClassTest2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClassTest3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProject1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProject2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProject3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProject4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExamination As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOverAll As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cboPercentageType As System.Windows.Forms.ComboBox
    Friend WithEvents chkRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents lblClassID As System.Windows.Forms.Label
    Friend WithEvents lblCurrentClass As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label

    Dim el As ErrorLogger

    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Decimal keeps these percentages exact in base ten, avoiding the binary rounding a Double
    ''' would bring.
    ''' </summary>
    Dim Percentage1 As Decimal
    Dim Percentage2 As Decimal

    ''' <summary>
    ''' Int16 limits this counter to -32,768 through 32,767, a narrower range than the two Int32
    ''' counters below.
    ''' </summary>
    Dim RowCounter As Int16
    Dim Counter As Int32
    Dim IntCounter As Int32
    ''' <summary>
    ''' A two-dimensional Object array can hold values of any type per cell, and the field stays
    ''' Nothing until it is sized with ReDim or assigned.
    ''' </summary>
    Dim PositionArray As Object(,)

    ''' <summary>
    ''' Starts as False when the form is created, as every Boolean field does.
    ''' </summary>
    Dim ScoreEdited As Boolean

    ''' <summary>
    ''' In VB, a trailing As applies to every name in the list, so all twenty of these are String
    ''' and start as Nothing.
    ''' </summary>
    Dim grade1, grade2, grade3, grade4, grade5, grade6, grade7, grade8, grade9, grade10 As String
    Dim grade11, grade12, grade13, grade14, grade15, grade16, grade17, grade18, grade19, grade20 As String

    ''' <summary>
    ''' All forty fields on these four lines are Decimal and start at zero.
    ''' </summary>
    Dim lower1, lower2, lower3, lower4, lower5, lower6, lower7, lower8, lower9, lower10 As Decimal
    Dim lower11, lower12, lower13, lower14, lower15, lower16, lower17, lower18, lower19, lower20 As Decimal

    Dim upper1, upper2, upper3, upper4, upper5, upper6, upper7, upper8, upper9, upper10 As Decimal
    Dim upper11, upper12, upper13, upper14, upper15, upper16, upper17, upper18, upper19, upper20 As Decimal

    ''' <summary>
    ''' Like RowCounter, this is an Int16 that starts at zero.
    ''' </summary>
    Dim noonroll As Int16

End Class
