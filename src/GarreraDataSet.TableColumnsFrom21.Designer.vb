Option Strict Off
Option Explicit On

Partial Public Class GarreraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwMultiPrintStudentBillMergeDataTable
        Inherits Global.System.Data.TypedTableBase(Of vwMultiPrintStudentBillMergeRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ColName30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColName30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Col30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StudentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStudentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TermColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AcademicYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAcademicYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MiddleNamesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMiddleNames
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ClassNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DebitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TotalBillColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBill
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AmtDueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtDue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit1AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit1Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit2AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit2Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit3AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit3Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit4AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit4Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit5AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit5Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit6AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit6Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit7AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit7Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Credit8AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit8Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As vwMultiPrintStudentBillMergeRow
            Get
                Return CType(Me.Rows(index),vwMultiPrintStudentBillMergeRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddvwMultiPrintStudentBillMergeRow(ByVal row As vwMultiPrintStudentBillMergeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddvwMultiPrintStudentBillMergeRow(ByVal Balance As Decimal, ByVal ColName1 As String, ByVal Col1 As String, ByVal ColName2 As String, ByVal Col2 As String, ByVal ColName3 As String, ByVal Col3 As String, ByVal ColName4 As String, ByVal Col4 As String, ByVal ColName5 As String, ByVal Col5 As String, ByVal ColName6 As String, ByVal Col6 As String, ByVal ColName7 As String, ByVal Col7 As String, ByVal ColName8 As String, ByVal Col8 As String, ByVal ColName9 As String, ByVal Col9 As String, ByVal ColName10 As String, ByVal Col10 As String, ByVal ColName11 As String, ByVal Col11 As String, ByVal ColName12 As String, ByVal Col12 As String, ByVal ColName13 As String, ByVal Col13 As String, ByVal ColName14 As String, ByVal Col14 As String, ByVal ColName15 As String, ByVal Col15 As String, ByVal ColName16 As String, ByVal Col16 As String, ByVal ColName17 As String, ByVal Col17 As String, ByVal ColName18 As String, ByVal Col18 As String, ByVal ColName19 As String, ByVal Col19 As String, ByVal ColName20 As String, ByVal Col20 As String, ByVal ColName21 As String, ByVal Col21 As String, ByVal ColName22 As String, ByVal Col22 As String, ByVal ColName23 As String, ByVal Col23 As String, ByVal ColName24 As String, ByVal Col24 As String, ByVal ColName25 As String, ByVal Col25 As String, ByVal ColName26 As String, ByVal Col26 As String, ByVal ColName27 As String, ByVal Col27 As String, ByVal ColName28 As String, ByVal Col28 As String, ByVal ColName29 As String, ByVal Col29 As String, ByVal ColName30 As String, ByVal Col30 As String, ByVal StudentID As String, ByVal Term As String, ByVal AcademicYear As String, ByVal FirstName As String, ByVal MiddleNames As String, ByVal LastName As String, ByVal ClassName As String, ByVal Debit As Decimal, ByVal Credit As Decimal, ByVal TotalBill As Decimal, ByVal AmtDue As Decimal, ByVal Credit1 As String, ByVal Credit1Amount As Decimal, ByVal Credit2 As String, ByVal Credit2Amount As Decimal, ByVal Credit3 As String, ByVal Credit3Amount As Decimal, ByVal Credit4 As String, ByVal Credit4Amount As Decimal, ByVal Credit5 As String, ByVal Credit5Amount As Decimal, ByVal Credit6 As String, ByVal Credit6Amount As Decimal, ByVal Credit7 As String, ByVal Credit7Amount As Decimal, ByVal Credit8 As String, ByVal Credit8Amount As Decimal) As vwMultiPrintStudentBillMergeRow
            Dim rowvwMultiPrintStudentBillMergeRow As vwMultiPrintStudentBillMergeRow = CType(Me.NewRow,vwMultiPrintStudentBillMergeRow)
            Dim columnValuesArray() As Object = New Object() {Balance, Nothing, ColName1, Col1, ColName2, Col2, ColName3, Col3, ColName4, Col4, ColName5, Col5, ColName6, Col6, ColName7, Col7, ColName8, Col8, ColName9, Col9, ColName10, Col10, ColName11, Col11, ColName12, Col12, ColName13, Col13, ColName14, Col14, ColName15, Col15, ColName16, Col16, ColName17, Col17, ColName18, Col18, ColName19, Col19, ColName20, Col20, ColName21, Col21, ColName22, Col22, ColName23, Col23, ColName24, Col24, ColName25, Col25, ColName26, Col26, ColName27, Col27, ColName28, Col28, ColName29, Col29, ColName30, Col30, StudentID, Term, AcademicYear, FirstName, MiddleNames, LastName, ClassName, Debit, Credit, TotalBill, AmtDue, Credit1, Credit1Amount, Credit2, Credit2Amount, Credit3, Credit3Amount, Credit4, Credit4Amount, Credit5, Credit5Amount, Credit6, Credit6Amount, Credit7, Credit7Amount, Credit8, Credit8Amount}
            rowvwMultiPrintStudentBillMergeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvwMultiPrintStudentBillMergeRow)
            Return rowvwMultiPrintStudentBillMergeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As vwMultiPrintStudentBillMergeRow
            Return CType(Me.Rows.Find(New Object() {ID}),vwMultiPrintStudentBillMergeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vwMultiPrintStudentBillMergeDataTable = CType(MyBase.Clone,vwMultiPrintStudentBillMergeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vwMultiPrintStudentBillMergeDataTable()
        End Function
        
    End Class
    
End Class
