' Declares the fields of a Windows Forms form for entering a student's ID together with father,
' mother and guardian details spread across the pages of a tab control, plus a toolbar with save
' and help buttons. The controls are Friend WithEvents fields, so handlers in any part of this
' partial class can attach to their events with Handles clauses, and other code in the same
' assembly can read them directly. Beside the controls, the class keeps private working state:
' three unsized two-dimensional Object arrays, a term string, three term flags and an integer.
' None of these state fields has an initializer, so each starts at its type's default value.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAddStudent2Monthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as IContainer so that any components placed in it can be disposed together with the
    ''' form; it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' The father and mother fields form two parallel sets: title combo, first and last name,
    ''' phone, postal and residential address, email, occupation, religion and education level. The
    ''' guardian set repeats the same kinds and adds a relationship-to-student field.
    ''' </summary>
    Friend WithEvents txtFatherEduLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherEduLevel As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherReligion As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherOccupation As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtFatherOccupation As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherReligion As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherResidentialAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherResidentialAddress As System.Windows.Forms.TextBox
    Friend WithEvents cboMotherTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtFatherPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFatherTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtMotherPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtMotherLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFatherFirstName As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtGuardianEduLevel As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtGuardianRelationToStudent As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardianReligion As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardianOccupation As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardianEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardianResidentialAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardainPostalAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardianLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtGuardianPhone As System.Windows.Forms.TextBox
    Friend WithEvents cboGuardianTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtGuardianFirstName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtStudent_ID As System.Windows.Forms.TextBox
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The save and help buttons and the separator are items of this ToolStrip. Because they are
    ''' WithEvents fields, their Click events can be handled with Handles tsbSave.Click and Handles
    ''' tsbHelp.Click.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip

    Dim el As ErrorLogger
    ''' <summary>
    ''' A class-level Dim is Private. These arrays have rank two but no bounds, so they are Nothing
    ''' until a ReDim or an assignment gives them storage, and indexing them before that throws a
    ''' NullReferenceException. Their Object elements let each cell hold any type, so values read
    ''' back need conversion.
    ''' </summary>
    Dim StudentArray(,) As Object
    Dim StudentBillArray(,) As Object
    Dim StudentFeeArray(,) As Object
    Dim TermText As String
    ''' <summary>
    ''' The three flags start False and TermText starts as Nothing, so code that reads them before
    ''' they are set sees False for every term.
    ''' </summary>
    Dim Term1 As Boolean
    Dim Term2 As Boolean
    Dim Term3 As Boolean
    ''' <summary>
    ''' Starts at 0 because it has no initializer.
    ''' </summary>
    Dim Ghanaian As Integer

End Class
