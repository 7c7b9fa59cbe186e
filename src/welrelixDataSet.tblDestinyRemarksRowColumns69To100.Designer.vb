Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDestinyRemarksRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_69() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_69Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_69' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_69Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_70() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_70Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_70' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_70Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_71() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_71Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_71' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_72() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_72Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_72' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_73() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_73Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_73' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_74() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_74Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_74' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_75() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_75Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_75' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_76() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_76Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_76' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_76Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_77() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_77Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_77' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_77Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_78() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_78Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_78' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_78Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_79() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_79Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_79' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_79Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_80() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_80Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_80' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_81() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_81Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_81' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_81Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_82() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_82Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_82' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_82Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_83() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_83Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_83' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_83Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_84() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_84Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_84' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_84Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_85() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_85Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_85' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_85Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_86() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_86Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_86' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_86Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_87() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_87Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_87' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_87Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_88() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_88Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_88' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_88Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_89() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_89Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_89' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_89Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_90() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_90Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_90' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_90Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_91() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_91Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_91' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_91Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_92() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_92Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_92' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_92Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_93() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_93Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_93' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_93Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_94() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_94Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_94' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_94Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_95() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_95Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_95' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_95Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_96() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_96Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_96' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_96Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_97() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_97Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_97' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_97Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_98() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_98Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_98' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_98Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_99() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_99Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_99' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_99Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_100() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_100Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_100' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_2Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_2Null()
            Me(Me.tabletblDestinyRemarks.Column_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_3Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_3Null()
            Me(Me.tabletblDestinyRemarks.Column_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_4Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_4Null()
            Me(Me.tabletblDestinyRemarks.Column_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_5Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_5Null()
            Me(Me.tabletblDestinyRemarks.Column_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_6Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_6Null()
            Me(Me.tabletblDestinyRemarks.Column_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_7Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_7Null()
            Me(Me.tabletblDestinyRemarks.Column_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_8Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyRemarks.Column_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_8Null()
            Me(Me.tabletblDestinyRemarks.Column_8Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
