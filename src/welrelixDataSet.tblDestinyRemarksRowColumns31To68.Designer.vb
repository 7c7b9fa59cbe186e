Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDestinyRemarksRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_31() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_31' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_32() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_32' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_33() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_33' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_34() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_34' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_35() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_35Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_35' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_36() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_36Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_36' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_37() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_37Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_37' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_38() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_38Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_38' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_39() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_39Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_39' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_40() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_40Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_40' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_41() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_41Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_41' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_42() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_42Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_42' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_43() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_43Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_43' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_44() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_44Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_44' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_45() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_45Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_45' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_46() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_46Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_46' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_47() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_47Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_47' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_48() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_48Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_48' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_49() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_49Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_49' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_50() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_50Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_50' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_51() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_51Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_51' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_52() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_52Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_52' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_53() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_53Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_53' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_53Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_54() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_54Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_54' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_55() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_55Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_55' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_55Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_56() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_56Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_56' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_56Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_57() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_57Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_57' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_57Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_58() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_58Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_58' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_58Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_59() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_59Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_59' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_59Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_60() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_60Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_60' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_60Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_61() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_61Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_61' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_62() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_62Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_62' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_62Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_63() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_63Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_63' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_63Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_64() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_64Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_64' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_64Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_65() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_65Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_65' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_66() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_66Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_66' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_66Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_67() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_67Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_67' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_67Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_68() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyRemarks.Column_68Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_68' in table 'tblDestinyRemarks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyRemarks.Column_68Column) = value
            End Set
        End Property
        
    End Class
    
End Class
