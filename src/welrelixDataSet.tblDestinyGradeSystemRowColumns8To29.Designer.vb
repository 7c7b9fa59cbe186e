Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDestinyGradeSystemRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_8' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_9' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_10' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_11' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_12' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_13' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_14() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_14' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_15() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_15' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_16() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_16' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_17() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_17' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_18() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_18' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_19() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_19' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_20() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_20' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_21() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_21' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_22() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_22' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_23() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_23' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_24() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_24' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_25() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_25' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_26() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_26' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_27() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_27' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_28() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_28Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_28' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Column_29() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDestinyGradeSystem.Column_29Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column_29' in table 'tblDestinyGradeSystem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDestinyGradeSystem.Column_29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_2Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_2Null()
            Me(Me.tabletblDestinyGradeSystem.Column_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_3Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_3Null()
            Me(Me.tabletblDestinyGradeSystem.Column_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_4Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_4Null()
            Me(Me.tabletblDestinyGradeSystem.Column_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_5Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_5Null()
            Me(Me.tabletblDestinyGradeSystem.Column_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_6Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_6Null()
            Me(Me.tabletblDestinyGradeSystem.Column_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_7Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_7Null()
            Me(Me.tabletblDestinyGradeSystem.Column_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_8Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_8Null()
            Me(Me.tabletblDestinyGradeSystem.Column_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_9Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_9Null()
            Me(Me.tabletblDestinyGradeSystem.Column_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_10Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_10Null()
            Me(Me.tabletblDestinyGradeSystem.Column_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_11Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_11Null()
            Me(Me.tabletblDestinyGradeSystem.Column_11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_12Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_12Null()
            Me(Me.tabletblDestinyGradeSystem.Column_12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_13Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_13Null()
            Me(Me.tabletblDestinyGradeSystem.Column_13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_14Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_14Null()
            Me(Me.tabletblDestinyGradeSystem.Column_14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_15Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_15Null()
            Me(Me.tabletblDestinyGradeSystem.Column_15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_16Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_16Null()
            Me(Me.tabletblDestinyGradeSystem.Column_16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_17Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_17Null()
            Me(Me.tabletblDestinyGradeSystem.Column_17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_18Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_18Null()
            Me(Me.tabletblDestinyGradeSystem.Column_18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_19Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetColumn_19Null()
            Me(Me.tabletblDestinyGradeSystem.Column_19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsColumn_20Null() As Boolean
            Return Me.IsNull(Me.tabletblDestinyGradeSystem.Column_20Column)
        End Function
        
    End Class
    
End Class
