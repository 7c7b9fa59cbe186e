Option Strict Off
Option Explicit On

Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblReportMergeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AcademicYear() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.AcademicYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AcademicYear' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.AcademicYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.FirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FirstName' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.FirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MiddleName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.MiddleNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MiddleName' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.MiddleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LastName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.LastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastName' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.LastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property StudentID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.StudentIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StudentID' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.StudentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClassSize() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.ClassSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassSize' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.ClassSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Programme() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.ProgrammeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Programme' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.ProgrammeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Attendance() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.AttendanceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Attendance' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.AttendanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OutOf() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.OutOfColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OutOf' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.OutOfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Conduct() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.ConductColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Conduct' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.ConductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Interest() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.InterestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Interest' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.InterestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TeacherRemarks() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.TeacherRemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TeacherRemarks' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.TeacherRemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HeadMasterRemarks() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.HeadMasterRemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HeadMasterRemarks' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.HeadMasterRemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName10' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage10' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage10' in table 'tblReportMerge' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage10' in table 'tblReportMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade10' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark10' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions10' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName11' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage11' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage11' in table 'tblReportMerge' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage11' in table 'tblReportMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade11' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark11' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions11' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName12' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage12' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage12' in table 'tblReportMerge' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage12' in table 'tblReportMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Grade12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Grade12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Grade12' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Grade12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property remark12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.remark12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remark12' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.remark12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property positions12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.positions12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'positions12' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.positions12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SubjectName13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.SubjectName13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubjectName13' in table 'tblReportMerge' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.SubjectName13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Totalclassscorepercentage13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.Totalclassscorepercentage13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Totalclassscorepercentage13' in table 'tblReportMerge' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.Totalclassscorepercentage13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property endoftermscorepercentage13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.endoftermscorepercentage13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'endoftermscorepercentage13' in table 'tblReportMerge' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.endoftermscorepercentage13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property overalltotalpercentage13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblReportMerge.overalltotalpercentage13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'overalltotalpercentage13' in table 'tblReportMerge' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletblReportMerge.overalltotalpercentage13Column) = value
            End Set
        End Property
        
    End Class
    
End Class
