' Declares the fields shared across this partial class (a SQL data adapter with a binding source,
' a grid printer, ID and name strings, term flags and object arrays) and builds the controls in
' its constructor.
Imports System.Data.SqlClient
Partial Public Class BillSetup
    '---------------------Error handling connection and objects--------------------------
    Dim el As ErrorLogger

    Dim bindingSource1 As New BindingSource
    Dim dataAdapter As New SqlDataAdapter

    '-------------------------Making printing of datgridview possible------------------------

    Dim MyDataGridViewPrinter As DataGridViewPrinter

    '-------------------------Declaring variables---------------------------------

    Dim ClassID As String
    Dim ClassName As String
    Dim HouseID As String
    Dim HouseName As String
    ''' <summary>
    ''' Bounds of (0, 0) give each array one row and one column, so it holds a single element until
    ''' it is resized.
    ''' </summary>
    Dim StudentArray(0, 0) As Object
    Dim StudentBillArray(0, 0) As Object
    Dim StudentFeeArray(0, 0) As Object
    Dim TermText As String
    Dim Term1 As Boolean
    Dim Term2 As Boolean
    Dim Term3 As Boolean
    Dim Ghanaian As Integer

    ''' <summary>
    ''' InitializeComponent must run here before any control on the instance is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
