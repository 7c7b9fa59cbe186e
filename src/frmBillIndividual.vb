' Holds form-level state (student, bill and fee object tables, term flags, filter values and a
' sort column) and a constructor that builds the form's controls.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Security.Permissions
Partial Public Class frmBillIndividual
    Private el As ErrorLogger
    ''' <summary>
    ''' Each table starts as a 1-by-1 array holding Nothing, so it is never a null reference before
    ''' it is filled.
    ''' </summary>
    Private StudentArray(,) As Object = New Object(0, 0) {}
    Private StudentBillArray(,) As Object = New Object(0, 0) {}
    Private StudentFeeArray(,) As Object = New Object(0, 0) {}

    Private TermText As String
    Private Term1 As Boolean
    Private Term2 As Boolean
    Private Term3 As Boolean
    Private Ghanaian As Integer
    Private m_SortingColumn As ColumnHeader

    Private AcademicYear As String
    Private SchoolTerm As String
    Private ResidenceType As Int16
    Private Gender As Int16
    Private Nationality As Int16
    Private House As Int16
    Private FirstFeeID As Int64

    ''' <summary>
    ''' InitializeComponent creates the designer controls and must run before any code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
