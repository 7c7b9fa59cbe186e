Option Strict Off
Option Explicit On

Partial Public Class GarreraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class vwMultiPrintStudentBillMergeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName18() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName18' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col18() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col18' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName19() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName19' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col19() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col19' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName20() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName20' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col20() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col20' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName21() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName21' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col21() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col21' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName22() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName22' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col22() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col22' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName23() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName23' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col23() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col23' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName24() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName24' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col24() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col24' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName25() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName25' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col25() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col25' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName26() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName26' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col26() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col26' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName27() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName27' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col27() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col27' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName28() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName28' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col28() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col28' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName29() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName29' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col29() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col29' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ColName30() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ColName30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ColName30' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ColName30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Col30() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.Col30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Col30' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.Col30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StudentID() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.StudentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StudentID' in table 'vwMultiPrintStudentBillMerge' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.StudentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Term() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.TermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Term' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.TermColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AcademicYear() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.AcademicYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcademicYear' in table 'vwMultiPrintStudentBillMerge' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.AcademicYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.FirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstName' in table 'vwMultiPrintStudentBillMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MiddleNames() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.MiddleNamesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MiddleNames' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.MiddleNamesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LastName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.LastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastName' in table 'vwMultiPrintStudentBillMerge' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.LastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClassName() As String
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.ClassNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassName' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.ClassNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Debit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.DebitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.CreditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'vwMultiPrintStudentBillMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalBill() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevwMultiPrintStudentBillMerge.TotalBillColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalBill' in table 'vwMultiPrintStudentBillMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevwMultiPrintStudentBillMerge.TotalBillColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
