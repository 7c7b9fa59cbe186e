Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblReportMergeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setremark14Null()
            Me(Me.tabletblReportMerge.remark14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Ispositions14Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.positions14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setpositions14Null()
            Me(Me.tabletblReportMerge.positions14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSubjectName15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.SubjectName15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSubjectName15Null()
            Me(Me.tabletblReportMerge.SubjectName15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTotalclassscorepercentage15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.Totalclassscorepercentage15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTotalclassscorepercentage15Null()
            Me(Me.tabletblReportMerge.Totalclassscorepercentage15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isendoftermscorepercentage15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.endoftermscorepercentage15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setendoftermscorepercentage15Null()
            Me(Me.tabletblReportMerge.endoftermscorepercentage15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isoveralltotalpercentage15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.overalltotalpercentage15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setoveralltotalpercentage15Null()
            Me(Me.tabletblReportMerge.overalltotalpercentage15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGrade15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.Grade15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGrade15Null()
            Me(Me.tabletblReportMerge.Grade15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isremark15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.remark15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setremark15Null()
            Me(Me.tabletblReportMerge.remark15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Ispositions15Null() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.positions15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setpositions15Null()
            Me(Me.tabletblReportMerge.positions15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPixNull() As Boolean
            Return Me.IsNull(Me.tabletblReportMerge.PixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPixNull()
            Me(Me.tabletblReportMerge.PixColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblDestinyRemarksRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDestinyRemarks = CType(Me.Table,tblDestinyRemarksDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_2' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_3' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_4' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_5' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_6' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_7' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_8' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_9' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_10' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_11' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_12' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_13() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_13' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_14() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_14' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_15' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_16() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_16Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_16' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_17() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_17Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_17' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_18() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_18Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_18' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_19() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_19Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_19' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_20() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_20' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_21() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_21' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_22() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_22' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_23() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_23' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_24() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_24' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_25() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_25' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_26() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_26Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_26' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_27() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_27Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_27' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_28() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_28Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_28' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_29() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_29Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_29' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_30() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_30Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_30' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_30Column) = value
            End Set
        End Property
        
    End Class
    
End Class
