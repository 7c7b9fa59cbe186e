Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblReportMergeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName5' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage5' in table 'tblReportMerge' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage5' in table 'tblReportMerge' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage5' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade5' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark5' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions5' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName6' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage6' in table 'tblReportMerge' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage6' in table 'tblReportMerge' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage6' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade6' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark6' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions6' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName7' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage7' in table 'tblReportMerge' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage7' in table 'tblReportMerge' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage7' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade7' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark7' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions7' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName8' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage8' in table 'tblReportMerge' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage8' in table 'tblReportMerge' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage8' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade8' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark8' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions8' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName9' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage9' in table 'tblReportMerge' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage9' in table 'tblReportMerge' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage9' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade9' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark9' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions9' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property category() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.categoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'category' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.categoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClassName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.ClassNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassName' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.ClassNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Term() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.TermColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Term' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.TermColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
