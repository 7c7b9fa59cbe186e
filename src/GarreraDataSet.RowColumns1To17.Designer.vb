Option Strict Off
Option Explicit On

Partial Public Class GarreraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwMultiPrintStudentBillMergeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevwMultiPrintStudentBillMerge = CType(Me.Table,vwMultiPrintStudentBillMergeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Balance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.BalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.BalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.IDColumn),Long)
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName1() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName1' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col1() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col1' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName2() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName2' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col2() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col2' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName3() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName3' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col3() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col3' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName4() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName4' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col4() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col4' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName5() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName5' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col5() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col5' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName6() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName6' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col6() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col6' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName7() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName7' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col7() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col7' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName8() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName8' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col8() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col8' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName9() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName9' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col9() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col9' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName10() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName10' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col10() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col10' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName11() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName11' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col11() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col11' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName12() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName12' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col12() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col12' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName13() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName13' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col13() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col13' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName14() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName14' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col14() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col14' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName15() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName15' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col15() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col15' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName16() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName16' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col16() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col16' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName17() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName17' in table 'vwMultiPrintStudentBillMerge' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col17() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col17' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col17Column) = value
            End Set
        End Property
        
    End Class
    
End Class
