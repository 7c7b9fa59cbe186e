' Declares the designer-managed part of a Windows Forms form, together with its private form-level
' state. The controls are numbered subject combo boxes, class and exam score rich text boxes, and
' total, remark and original-subject labels. Each is declared Friend WithEvents, so handlers
' elsewhere in the form can attach to it through Handles clauses. The variables region holds
' numbered Short, String and Decimal fields that keep their type defaults until other code assigns
' them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any WithEvents field detaches handlers from the old control and attaches them to
    ''' the new one, so replacing a control at run time keeps its Handles bindings.
    ''' </summary>
    Friend WithEvents rtbExamScore6 As RichTextBox
    Friend WithEvents cboSubject7 As ComboBox
    Friend WithEvents rtbClassScore7 As RichTextBox
    Friend WithEvents rtbExamScore7 As RichTextBox
    Friend WithEvents cboSubject8 As ComboBox
    Friend WithEvents rtbClassScore8 As RichTextBox
    Friend WithEvents rtbExamScore8 As RichTextBox
    Friend WithEvents cboSubject9 As ComboBox
    Friend WithEvents rtbClassScore9 As RichTextBox
    Friend WithEvents rtbExamScore9 As RichTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblClassTest As Label
    Friend WithEvents lblExam As Label
    ''' <summary>
    ''' Despite the rtb prefix, each total-score field is a Label, not a RichTextBox, so the user
    ''' cannot type into it and any value must be set from code.
    ''' </summary>
    Friend WithEvents rtbTotalScore1 As Label
    Friend WithEvents Remark1 As Label
    Friend WithEvents rtbTotalScore2 As Label
    Friend WithEvents Remark2 As Label
    Friend WithEvents rtbTotalScore3 As Label
    Friend WithEvents Remark3 As Label
    Friend WithEvents rtbTotalScore4 As Label
    Friend WithEvents Remark4 As Label
    Friend WithEvents rtbTotalScore5 As Label
    Friend WithEvents Remark5 As Label
    Friend WithEvents rtbTotalScore6 As Label
    Friend WithEvents Remark6 As Label
    Friend WithEvents rtbTotalScore7 As Label
    Friend WithEvents Remark7 As Label
    Friend WithEvents rtbTotalScore8 As Label
    Friend WithEvents Remark8 As Label
    Friend WithEvents rtbTotalScore9 As Label
    Friend WithEvents Remark9 As Label
    Friend WithEvents lblCurrentClass As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents lblOriginalSubject6 As Label
    Friend WithEvents lblOriginalSubject9 As Label
    Friend WithEvents lblOriginalSubject8 As Label
    Friend WithEvents lblOriginalSubject7 As Label
    Friend WithEvents lblOriginalSubject5 As Label
    Friend WithEvents lblOriginalSubject4 As Label
    Friend WithEvents lblOriginalSubject3 As Label
    Friend WithEvents lblOriginalSubject2 As Label
    Friend WithEvents lblOriginalSubject1 As Label

#Region "variables"
    ''' <summary>
    ''' Holds a ListView ColumnHeader and is Nothing until first assigned, so code reading it must
    ''' allow for the unset case.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' A class-level Dim is Private, and this flag starts as False.
    ''' </summary>
    Dim HasRow As Boolean
    Dim ResultClass As String
    Dim SubjectText As String
    ''' <summary>
    ''' Short limits each value to the range -32768 to 32767, and both start at 0.
    ''' </summary>
    Dim PercentageUsed1 As Short
    Dim PercentageUsed2 As Short
    ''' <summary>
    ''' The nine counters share the 1 to 9 suffixes used by the numbered control rows, and each
    ''' starts at 0.
    ''' </summary>
    Dim Intcounter1 As Short
    Dim Intcounter2 As Short
    Dim Intcounter3 As Short
    Dim Intcounter4 As Short
    Dim Intcounter5 As Short
    Dim Intcounter6 As Short
    Dim Intcounter7 As Short
    Dim Intcounter8 As Short
    Dim Intcounter9 As Short
    ''' <summary>
    ''' The twenty grade strings start as Nothing, not an empty string, so comparisons made before
    ''' assignment must allow for that.
    ''' </summary>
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
    ''' The lower values start at 0D and share suffixes 1 to 20 with the grade and upper fields.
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
    ''' <summary>
    ''' Every upper value also starts at 0D, so until assigned each lower and upper pair is equal at
    ''' zero.
    ''' </summary>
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
    ''' The nine noonroll Short fields start at 0 and carry the same 1 to 9 suffixes as the counters
    ''' above.
    ''' </summary>
    Dim noonroll1 As Short
    Dim noonroll2 As Short
    Dim noonroll3 As Short
    Dim noonroll4 As Short
    Dim noonroll5 As Short
    Dim noonroll6 As Short
    Dim noonroll7 As Short
    Dim noonroll8 As Short
    Dim noonroll9 As Short
#End Region
End Class
