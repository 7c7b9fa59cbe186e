Option Strict Off
Option Explicit On

Namespace welrelixDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblReportMergeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblReportMerge"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("SubjectName1", "SubjectName1")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage1", "Totalclassscorepercentage1")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage1", "endoftermscorepercentage1")
            tableMapping.ColumnMappings.Add("overalltotalpercentage1", "overalltotalpercentage1")
            tableMapping.ColumnMappings.Add("Grade1", "Grade1")
            tableMapping.ColumnMappings.Add("remark1", "remark1")
            tableMapping.ColumnMappings.Add("positions1", "positions1")
            tableMapping.ColumnMappings.Add("SubjectName2", "SubjectName2")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage2", "Totalclassscorepercentage2")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage2", "endoftermscorepercentage2")
            tableMapping.ColumnMappings.Add("overalltotalpercentage2", "overalltotalpercentage2")
            tableMapping.ColumnMappings.Add("Grade2", "Grade2")
            tableMapping.ColumnMappings.Add("remark2", "remark2")
            tableMapping.ColumnMappings.Add("positions2", "positions2")
            tableMapping.ColumnMappings.Add("SubjectName3", "SubjectName3")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage3", "Totalclassscorepercentage3")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage3", "endoftermscorepercentage3")
            tableMapping.ColumnMappings.Add("overalltotalpercentage3", "overalltotalpercentage3")
            tableMapping.ColumnMappings.Add("Grade3", "Grade3")
            tableMapping.ColumnMappings.Add("remark3", "remark3")
            tableMapping.ColumnMappings.Add("positions3", "positions3")
            tableMapping.ColumnMappings.Add("SubjectName4", "SubjectName4")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage4", "Totalclassscorepercentage4")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage4", "endoftermscorepercentage4")
            tableMapping.ColumnMappings.Add("overalltotalpercentage4", "overalltotalpercentage4")
            tableMapping.ColumnMappings.Add("Grade4", "Grade4")
            tableMapping.ColumnMappings.Add("remark4", "remark4")
            tableMapping.ColumnMappings.Add("positions4", "positions4")
            tableMapping.ColumnMappings.Add("SubjectName5", "SubjectName5")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage5", "Totalclassscorepercentage5")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage5", "endoftermscorepercentage5")
            tableMapping.ColumnMappings.Add("overalltotalpercentage5", "overalltotalpercentage5")
            tableMapping.ColumnMappings.Add("Grade5", "Grade5")
            tableMapping.ColumnMappings.Add("remark5", "remark5")
            tableMapping.ColumnMappings.Add("positions5", "positions5")
            tableMapping.ColumnMappings.Add("SubjectName6", "SubjectName6")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage6", "Totalclassscorepercentage6")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage6", "endoftermscorepercentage6")
            tableMapping.ColumnMappings.Add("overalltotalpercentage6", "overalltotalpercentage6")
            tableMapping.ColumnMappings.Add("Grade6", "Grade6")
            tableMapping.ColumnMappings.Add("remark6", "remark6")
            tableMapping.ColumnMappings.Add("positions6", "positions6")
            tableMapping.ColumnMappings.Add("SubjectName7", "SubjectName7")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage7", "Totalclassscorepercentage7")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage7", "endoftermscorepercentage7")
            tableMapping.ColumnMappings.Add("overalltotalpercentage7", "overalltotalpercentage7")
            tableMapping.ColumnMappings.Add("Grade7", "Grade7")
            tableMapping.ColumnMappings.Add("remark7", "remark7")
            tableMapping.ColumnMappings.Add("positions7", "positions7")
            tableMapping.ColumnMappings.Add("SubjectName8", "SubjectName8")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage8", "Totalclassscorepercentage8")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage8", "endoftermscorepercentage8")
            tableMapping.ColumnMappings.Add("overalltotalpercentage8", "overalltotalpercentage8")
            tableMapping.ColumnMappings.Add("Grade8", "Grade8")
            tableMapping.ColumnMappings.Add("remark8", "remark8")
            tableMapping.ColumnMappings.Add("positions8", "positions8")
            tableMapping.ColumnMappings.Add("SubjectName9", "SubjectName9")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage9", "Totalclassscorepercentage9")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage9", "endoftermscorepercentage9")
            tableMapping.ColumnMappings.Add("overalltotalpercentage9", "overalltotalpercentage9")
            tableMapping.ColumnMappings.Add("Grade9", "Grade9")
            tableMapping.ColumnMappings.Add("remark9", "remark9")
            tableMapping.ColumnMappings.Add("positions9", "positions9")
            tableMapping.ColumnMappings.Add("category", "category")
            tableMapping.ColumnMappings.Add("ClassName", "ClassName")
            tableMapping.ColumnMappings.Add("Term", "Term")
            tableMapping.ColumnMappings.Add("AcademicYear", "AcademicYear")
            tableMapping.ColumnMappings.Add("FirstName", "FirstName")
            tableMapping.ColumnMappings.Add("MiddleName", "MiddleName")
            tableMapping.ColumnMappings.Add("LastName", "LastName")
            tableMapping.ColumnMappings.Add("StudentID", "StudentID")
            tableMapping.ColumnMappings.Add("ClassSize", "ClassSize")
            tableMapping.ColumnMappings.Add("Programme", "Programme")
            tableMapping.ColumnMappings.Add("Attendance", "Attendance")
            tableMapping.ColumnMappings.Add("OutOf", "OutOf")
            tableMapping.ColumnMappings.Add("Conduct", "Conduct")
            tableMapping.ColumnMappings.Add("Interest", "Interest")
            tableMapping.ColumnMappings.Add("TeacherRemarks", "TeacherRemarks")
            tableMapping.ColumnMappings.Add("HeadMasterRemarks", "HeadMasterRemarks")
            tableMapping.ColumnMappings.Add("SubjectName10", "SubjectName10")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage10", "Totalclassscorepercentage10")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage10", "endoftermscorepercentage10")
            tableMapping.ColumnMappings.Add("overalltotalpercentage10", "overalltotalpercentage10")
            tableMapping.ColumnMappings.Add("Grade10", "Grade10")
            tableMapping.ColumnMappings.Add("remark10", "remark10")
            tableMapping.ColumnMappings.Add("positions10", "positions10")
            tableMapping.ColumnMappings.Add("SubjectName11", "SubjectName11")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage11", "Totalclassscorepercentage11")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage11", "endoftermscorepercentage11")
            tableMapping.ColumnMappings.Add("overalltotalpercentage11", "overalltotalpercentage11")
            tableMapping.ColumnMappings.Add("Grade11", "Grade11")
            tableMapping.ColumnMappings.Add("remark11", "remark11")
            tableMapping.ColumnMappings.Add("positions11", "positions11")
            tableMapping.ColumnMappings.Add("SubjectName12", "SubjectName12")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage12", "Totalclassscorepercentage12")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage12", "endoftermscorepercentage12")
            tableMapping.ColumnMappings.Add("overalltotalpercentage12", "overalltotalpercentage12")
            tableMapping.ColumnMappings.Add("Grade12", "Grade12")
            tableMapping.ColumnMappings.Add("remark12", "remark12")
            tableMapping.ColumnMappings.Add("positions12", "positions12")
            tableMapping.ColumnMappings.Add("SubjectName13", "SubjectName13")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage13", "Totalclassscorepercentage13")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage13", "endoftermscorepercentage13")
            tableMapping.ColumnMappings.Add("overalltotalpercentage13", "overalltotalpercentage13")
            tableMapping.ColumnMappings.Add("Grade13", "Grade13")
            tableMapping.ColumnMappings.Add("remark13", "remark13")
            tableMapping.ColumnMappings.Add("positions13", "positions13")
            tableMapping.ColumnMappings.Add("SubjectName14", "SubjectName14")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage14", "Totalclassscorepercentage14")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage14", "endoftermscorepercentage14")
            tableMapping.ColumnMappings.Add("overalltotalpercentage14", "overalltotalpercentage14")
            tableMapping.ColumnMappings.Add("Grade14", "Grade14")
            tableMapping.ColumnMappings.Add("remark14", "remark14")
            tableMapping.ColumnMappings.Add("positions14", "positions14")
            tableMapping.ColumnMappings.Add("SubjectName15", "SubjectName15")
            tableMapping.ColumnMappings.Add("Totalclassscorepercentage15", "Totalclassscorepercentage15")
            tableMapping.ColumnMappings.Add("endoftermscorepercentage15", "endoftermscorepercentage15")
            tableMapping.ColumnMappings.Add("overalltotalpercentage15", "overalltotalpercentage15")
            tableMapping.ColumnMappings.Add("Grade15", "Grade15")
            tableMapping.ColumnMappings.Add("remark15", "remark15")
            tableMapping.ColumnMappings.Add("positions15", "positions15")
            tableMapping.ColumnMappings.Add("Pix", "Pix")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[tblReportMerge] ([SubjectName1], [Totalclassscorepercentage1]"& _ 
                ", [endoftermscorepercentage1], [overalltotalpercentage1], [Grade1], [remark1], ["& _ 
                "positions1], [SubjectName2], [Totalclassscorepercentage2], [endoftermscorepercen"& _ 
                "tage2], [overalltotalpercentage2], [Grade2], [remark2], [positions2], [SubjectNa"& _ 
                "me3], [Totalclassscorepercentage3], [endoftermscorepercentage3], [overalltotalpe"& _ 
                "rcentage3], [Grade3], [remark3], [positions3], [SubjectName4], [Totalclassscore"& _ 
                "percentage4], [endoftermscorepercentage4], [overalltotalpercentage4], [Grade"& _ 
                "4], [remark4], [positions4], [SubjectName5], [Totalclassscorepercentage5], [endo"& _ 
                "ftermscorepercentage5], [overalltotalpercentage5], [Grade5], [remark5], [positio"& _ 
                "ns5], [SubjectName6], [Totalclassscorepercentage6], [endoftermscorepercentage6],"& _ 
                " [overalltotalpercentage6], [Grade6], [remark6], [positions6], [SubjectName7], [T"& _ 
                "otalclassscorepercentage7], [endoftermscorepercentage7], [overalltotalpercentage"& _ 
                "7], [Grade7], [remark7], [positions7], [SubjectName8], [Totalclassscorepercentag"& _ 
                "e8], [endoftermscorepercentage8], [overalltotalpercentage8], [Grade8], [remark8]"& _ 
                ", [positions8], [SubjectName9], [Totalclassscorepercentage9], [endoftermscoreper"& _ 
                "centage9], [overalltotalpercentage9], [Grade9], [remark9], [positions9], [catego"& _ 
                "ry], [ClassName], [Term], [AcademicYear], [FirstName], [MiddleName], [LastName],"& _ 
                " [StudentID], [ClassSize], [Programme], [Attendance], [OutOf], [Conduct], [Intere"& _ 
                "st], [TeacherRemarks], [HeadMasterRemarks], [SubjectName10], [Totalclassscorepercent"& _ 
                "age10], [endoftermscorepercentage10], [overalltotalpercentage10], "& _ 
                "[Grade10], [remark10], [positions10], [SubjectName11], [Totalclassscorepercentag"& _ 
                "e11], [endoftermscorepercentage11], [overalltotalpercentage11], [Grade11], [rema"& _ 
                "rk11], [positions11], [SubjectName12], [Totalclassscorepercentage12], [endoftermscorepercentage12],"& _ 
                " [overalltotalpercentage12], [Grade12], [remark12], [positions12], [SubjectName1"& _ 
                "3], [Totalclassscorepercentage13], [endoftermscorepercentage13], [overalltotalpe"& _ 
                "rcentage13], [Grade13], [remark13], [positions13], [SubjectName14], [Totalclassscorepercentage14],"& _ 
                " [endoftermscorepercentage14], [overalltotalpercentage14], [Grade14], [remark14]"& _ 
                ", [positions14], [SubjectName15], [Totalclassscorepercentage15], [endoftermscore"& _ 
                "percentage15], [overalltotalpercentage15], [Grade15], [remark15], [positions15],"& _ 
                " [Pix]) VALUES (@SubjectName1, @Totalclassscorepercentage1, @endoftermscorepercentage1, @overalltotalpercentage1, @Grade1, @remark1, @positions1, @SubjectName2, @Totalclassscorepercentage2, @endoftermscorepercentage2, @overalltotalpercentage2, @Grade2, @remark2, @positions2, @SubjectName3, @Totalclassscorepercentage3, @endoftermscorepercentage3, @overalltotalpercentage3, @Grade3, @remark3, @positions3, @SubjectName4, @Totalclassscorepercentage4, @endoftermscorepercentage4, @overalltotalpercentage4, @Grade4, @remark4, @positions4, @SubjectName5, @Totalclassscorepercentage5, @endoftermscorepercentage5, @overalltotalpercentage5, @Grade5, @remark5, @positions5, @SubjectName6, @Totalclassscorepercentage6, @endoftermscorepercentage6, @overalltotalpercentage6, @Grade6, @remark6, @positions6, @SubjectName7, @Totalclassscorepercentage7, @endoftermscorepercentage7, @overalltotalpercentage7, @Grade7, @remark7, @positions7, @SubjectName8, @Totalclassscorepercentage8, @endoftermscorepercentage8, @overalltotalpercentage8, @Grade8, @remark8, @positions8, @SubjectName9, @Totalclassscorepercentage9, @endoftermscorepercentage9, @overalltotalpercentage9, @Grade9, @remark9, @positions9, @category, @ClassName, @Term, @AcademicYear, @FirstName, @MiddleName, @LastName, @StudentID, @ClassSize, @Programme, @Attendance, @OutOf, @Conduct, @Interest, @TeacherRemarks, @HeadMasterRemarks, @SubjectName10, @Totalclassscorepercentage10, @endoftermscorepercentage10, @overalltotalpercentage10, @Grade10, @remark10, @positions10, @SubjectName11, @Totalclassscorepercentage11, @endoftermscorepercentage11, @overalltotalpercentage11, @Grade11, @remark11, @positions11, @SubjectName12, @Totalclassscorepercentage12, @endoftermscorepercentage12, @overalltotalpercentage12, @Grade12, @remark12, @positions12, @SubjectName13, @Totalclassscorepercentage13, @endoftermscorepercentage13, @overalltotalpercentage13, @Grade13, @remark13, @positions13, @SubjectName14, @Totalclassscorepercentage14, @endoftermscorepercentage14, @overalltotalpercentage14, @Grade14, @remark14, @positions14, @SubjectName15, @Totalclassscorepercentage15, @endoftermscorepercentage15, @overalltotalpercentage15, @Grade15, @remark15, @positions15, @Pix)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions1", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@category", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "category", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClassName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ClassName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Term", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Term", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AcademicYear", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AcademicYear", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FirstName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FirstName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MiddleName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MiddleName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@StudentID", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "StudentID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ClassSize", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ClassSize", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Programme", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Programme", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Attendance", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Attendance", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OutOf", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OutOf", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Conduct", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Conduct", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Interest", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Interest", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TeacherRemarks", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TeacherRemarks", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HeadMasterRemarks", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HeadMasterRemarks", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions10", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions11", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions12", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions13", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions14", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SubjectName15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SubjectName15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Totalclassscorepercentage15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Totalclassscorepercentage15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@endoftermscorepercentage15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "endoftermscorepercentage15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@overalltotalpercentage15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "overalltotalpercentage15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Grade15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Grade15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@remark15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "remark15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@positions15", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "positions15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pix", Global.System.Data.SqlDbType.VarBinary, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.elneTec.My.MySettings.Default.GalvezaConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ID, SubjectName1, Totalclassscorepercentage1, endoftermscorepercentage1, o"& _ 
                "veralltotalpercentage1, Grade1, remark1, positions1, SubjectName2, Totalclassscor"& _ 
                "epercentage2, endoftermscorepercentage2, overalltotalpercentage2, Grade2, remark2"& _ 
                ", positions2, SubjectName3, Totalclassscorepercentage3, endoftermscorepercentage"& _ 
                "3, overalltotalpercentage3, Grade3, remark3, positions3, SubjectName4, Totalclass"& _ 
                "scorepercentage4, endoftermscorepercentage4, overalltotalpercentage4, Grade4, rem"& _ 
                "ark4, positions4, SubjectName5, Totalclassscorepercentage5, endoftermscorepercen"& _ 
                "tage5, overalltotalpercentage5, Grade5, remark5, positions5, SubjectName6, Total"& _ 
                "classscorepercentage6, endoftermscorepercentage6, overalltotalpercentage6, Grade6"& _ 
                ", remark6, positions6, SubjectName7, Totalclassscorepercentage7, endoftermscorep"& _ 
                "ercentage7, overalltotalpercentage7, Grade7, remark7, positions7, SubjectName8, "& _ 
                "Totalclassscorepercentage8, endoftermscorepercentage8, overalltotalpercentage8, "& _ 
                "Grade8, remark8, positions8, SubjectName9, Totalclassscorepercentage9, endoftermscorepercentage9, "& _ 
                "overalltotalpercentage9, Grade9, remark9, positions9, category, ClassName, Term,"& _ 
                " AcademicYear, FirstName, MiddleName, LastName, StudentID, ClassSize, Programme,"& _ 
                " Attendance, OutOf, Conduct, Interest, TeacherRemarks, HeadMasterRemarks, Subject"& _ 
                "Name10, Totalclassscorepercentage10, endoftermscorepercentage10, overalltotalperc"& _ 
                "entage10, Grade10, remark10, positions10, SubjectName11, Totalclassscorepercentag"& _ 
                "e11, endoftermscorepercentage11, overalltotalpercentage11, Grade11, remark11, pos"& _ 
                "itions11, SubjectName12, Totalclassscorepercentage12, endoftermscorepercentage12,"& _ 
                " overalltotalpercentage12, Grade12, remark12, positions12, SubjectName13, Totalcl"& _ 
                "assscorepercentage13, endoftermscorepercentage13, overalltotalpercentage13, Grade"& _ 
                "13, remark13, positions13, SubjectName14, Totalclassscorepercentage14, endoftermscorepercentage14,"& _ 
                " overalltotalpercentage14, Grade14, remark14, positions14, SubjectName15, Totalcl"& _ 
                "assscorepercentage15, endoftermscorepercentage15, overalltotalpercentage15, Grade"& _ 
                "15, remark15, positions15, Pix FROM dbo.tblReportMerge"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As welrelixDataSet.tblReportMergeDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As welrelixDataSet.tblReportMergeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As welrelixDataSet.tblReportMergeDataTable = New welrelixDataSet.tblReportMergeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As welrelixDataSet.tblReportMergeDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As welrelixDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "tblReportMerge")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal SubjectName1 As String,  _
                    ByVal Totalclassscorepercentage1 As String,  _
                    ByVal endoftermscorepercentage1 As String,  _
                    ByVal overalltotalpercentage1 As String,  _
                    ByVal Grade1 As String,  _
                    ByVal remark1 As String,  _
                    ByVal positions1 As String,  _
                    ByVal SubjectName2 As String,  _
                    ByVal Totalclassscorepercentage2 As String,  _
                    ByVal endoftermscorepercentage2 As String,  _
                    ByVal overalltotalpercentage2 As String,  _
                    ByVal Grade2 As String,  _
                    ByVal remark2 As String,  _
                    ByVal positions2 As String,  _
                    ByVal SubjectName3 As String,  _
                    ByVal Totalclassscorepercentage3 As String,  _
                    ByVal endoftermscorepercentage3 As String,  _
                    ByVal overalltotalpercentage3 As String,  _
                    ByVal Grade3 As String,  _
                    ByVal remark3 As String,  _
                    ByVal positions3 As String,  _
                    ByVal SubjectName4 As String,  _
                    ByVal Totalclassscorepercentage4 As String,  _
                    ByVal endoftermscorepercentage4 As String,  _
                    ByVal overalltotalpercentage4 As String,  _
                    ByVal Grade4 As String,  _
                    ByVal remark4 As String,  _
                    ByVal positions4 As String,  _
                    ByVal SubjectName5 As String,  _
                    ByVal Totalclassscorepercentage5 As String,  _
                    ByVal endoftermscorepercentage5 As String,  _
                    ByVal overalltotalpercentage5 As String,  _
                    ByVal Grade5 As String,  _
                    ByVal remark5 As String,  _
                    ByVal positions5 As String,  _
                    ByVal SubjectName6 As String,  _
                    ByVal Totalclassscorepercentage6 As String,  _
                    ByVal endoftermscorepercentage6 As String,  _
                    ByVal overalltotalpercentage6 As String,  _
                    ByVal Grade6 As String,  _
                    ByVal remark6 As String,  _
                    ByVal positions6 As String,  _
                    ByVal SubjectName7 As String,  _
                    ByVal Totalclassscorepercentage7 As String,  _
                    ByVal endoftermscorepercentage7 As String,  _
                    ByVal overalltotalpercentage7 As String,  _
                    ByVal Grade7 As String,  _
                    ByVal remark7 As String,  _
                    ByVal positions7 As String,  _
                    ByVal SubjectName8 As String,  _
                    ByVal Totalclassscorepercentage8 As String,  _
                    ByVal endoftermscorepercentage8 As String,  _
                    ByVal overalltotalpercentage8 As String,  _
                    ByVal Grade8 As String,  _
                    ByVal remark8 As String,  _
                    ByVal positions8 As String,  _
                    ByVal SubjectName9 As String,  _
                    ByVal Totalclassscorepercentage9 As String,  _
                    ByVal endoftermscorepercentage9 As String,  _
                    ByVal overalltotalpercentage9 As String,  _
                    ByVal Grade9 As String,  _
                    ByVal remark9 As String,  _
                    ByVal positions9 As String,  _
                    ByVal category As String,  _
                    ByVal ClassName As String,  _
                    ByVal Term As String,  _
                    ByVal AcademicYear As String,  _
                    ByVal FirstName As String,  _
                    ByVal MiddleName As String,  _
                    ByVal LastName As String,  _
                    ByVal StudentID As String,  _
                    ByVal ClassSize As String,  _
                    ByVal Programme As String,  _
                    ByVal Attendance As Global.System.Nullable(Of Integer),  _
                    ByVal OutOf As Global.System.Nullable(Of Integer),  _
                    ByVal Conduct As String,  _
                    ByVal Interest As String,  _
                    ByVal TeacherRemarks As String,  _
                    ByVal HeadMasterRemarks As String,  _
                    ByVal SubjectName10 As String,  _
                    ByVal Totalclassscorepercentage10 As String,  _
                    ByVal endoftermscorepercentage10 As String,  _
                    ByVal overalltotalpercentage10 As String,  _
                    ByVal Grade10 As String,  _
                    ByVal remark10 As String,  _
                    ByVal positions10 As String,  _
                    ByVal SubjectName11 As String,  _
                    ByVal Totalclassscorepercentage11 As String,  _
                    ByVal endoftermscorepercentage11 As String,  _
                    ByVal overalltotalpercentage11 As String,  _
                    ByVal Grade11 As String,  _
                    ByVal remark11 As String,  _
                    ByVal positions11 As String,  _
                    ByVal SubjectName12 As String,  _
                    ByVal Totalclassscorepercentage12 As String,  _
                    ByVal endoftermscorepercentage12 As String,  _
                    ByVal overalltotalpercentage12 As String,  _
                    ByVal Grade12 As String,  _
                    ByVal remark12 As String,  _
                    ByVal positions12 As String,  _
                    ByVal SubjectName13 As String,  _
                    ByVal Totalclassscorepercentage13 As String,  _
                    ByVal endoftermscorepercentage13 As String,  _
                    ByVal overalltotalpercentage13 As String,  _
                    ByVal Grade13 As String,  _
                    ByVal remark13 As String,  _
                    ByVal positions13 As String,  _
                    ByVal SubjectName14 As String,  _
                    ByVal Totalclassscorepercentage14 As String,  _
                    ByVal endoftermscorepercentage14 As String,  _
                    ByVal overalltotalpercentage14 As String,  _
                    ByVal Grade14 As String,  _
                    ByVal remark14 As String,  _
                    ByVal positions14 As String,  _
                    ByVal SubjectName15 As String,  _
                    ByVal Totalclassscorepercentage15 As String,  _
                    ByVal endoftermscorepercentage15 As String,  _
                    ByVal overalltotalpercentage15 As String,  _
                    ByVal Grade15 As String,  _
                    ByVal remark15 As String,  _
                    ByVal positions15 As String,  _
                    ByVal Pix() As Byte) As Integer
            If (SubjectName1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(SubjectName1,String)
            End If
            If (Totalclassscorepercentage1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Totalclassscorepercentage1,String)
            End If
            If (endoftermscorepercentage1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(endoftermscorepercentage1,String)
            End If
            If (overalltotalpercentage1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(overalltotalpercentage1,String)
            End If
            If (Grade1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Grade1,String)
            End If
            If (remark1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(remark1,String)
            End If
            If (positions1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(positions1,String)
            End If
            If (SubjectName2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(SubjectName2,String)
            End If
            If (Totalclassscorepercentage2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Totalclassscorepercentage2,String)
            End If
            If (endoftermscorepercentage2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(endoftermscorepercentage2,String)
            End If
            If (overalltotalpercentage2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(overalltotalpercentage2,String)
            End If
            If (Grade2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Grade2,String)
            End If
            If (remark2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(remark2,String)
            End If
            If (positions2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(positions2,String)
            End If
            If (SubjectName3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(SubjectName3,String)
            End If
            If (Totalclassscorepercentage3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Totalclassscorepercentage3,String)
            End If
            If (endoftermscorepercentage3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(endoftermscorepercentage3,String)
            End If
            If (overalltotalpercentage3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(overalltotalpercentage3,String)
            End If
            If (Grade3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Grade3,String)
            End If
            If (remark3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(remark3,String)
            End If
            If (positions3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(positions3,String)
            End If
            If (SubjectName4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(SubjectName4,String)
            End If
            If (Totalclassscorepercentage4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Totalclassscorepercentage4,String)
            End If
            If (endoftermscorepercentage4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(endoftermscorepercentage4,String)
            End If
            If (overalltotalpercentage4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(overalltotalpercentage4,String)
            End If
            If (Grade4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Grade4,String)
            End If
            If (remark4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(remark4,String)
            End If
            If (positions4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(positions4,String)
            End If
            If (SubjectName5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(SubjectName5,String)
            End If
            If (Totalclassscorepercentage5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Totalclassscorepercentage5,String)
            End If
            If (endoftermscorepercentage5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(endoftermscorepercentage5,String)
            End If
            If (overalltotalpercentage5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(overalltotalpercentage5,String)
            End If
            If (Grade5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Grade5,String)
            End If
            If (remark5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(remark5,String)
            End If
            If (positions5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(positions5,String)
            End If
            If (SubjectName6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(SubjectName6,String)
            End If
            If (Totalclassscorepercentage6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Totalclassscorepercentage6,String)
            End If
            If (endoftermscorepercentage6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(endoftermscorepercentage6,String)
            End If
            If (overalltotalpercentage6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(overalltotalpercentage6,String)
            End If
            If (Grade6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Grade6,String)
            End If
            If (remark6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(remark6,String)
            End If
            If (positions6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(positions6,String)
            End If
            If (SubjectName7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(SubjectName7,String)
            End If
            If (Totalclassscorepercentage7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Totalclassscorepercentage7,String)
            End If
            If (endoftermscorepercentage7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(endoftermscorepercentage7,String)
            End If
            If (overalltotalpercentage7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(overalltotalpercentage7,String)
            End If
            If (Grade7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Grade7,String)
            End If
            If (remark7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(remark7,String)
            End If
            If (positions7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(positions7,String)
            End If
            If (SubjectName8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(SubjectName8,String)
            End If
            If (Totalclassscorepercentage8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Totalclassscorepercentage8,String)
            End If
            If (endoftermscorepercentage8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(endoftermscorepercentage8,String)
            End If
            If (overalltotalpercentage8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(overalltotalpercentage8,String)
            End If
            If (Grade8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Grade8,String)
            End If
            If (remark8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(remark8,String)
            End If
            If (positions8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(positions8,String)
            End If
            If (SubjectName9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(SubjectName9,String)
            End If
            If (Totalclassscorepercentage9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Totalclassscorepercentage9,String)
            End If
            If (endoftermscorepercentage9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(endoftermscorepercentage9,String)
            End If
            If (overalltotalpercentage9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(overalltotalpercentage9,String)
            End If
            If (Grade9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Grade9,String)
            End If
            If (remark9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(remark9,String)
            End If
            If (positions9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(positions9,String)
            End If
            If (category Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(category,String)
            End If
            If (ClassName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(ClassName,String)
            End If
            If (Term Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Term,String)
            End If
            If (AcademicYear Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(AcademicYear,String)
            End If
            If (FirstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(FirstName,String)
            End If
            If (MiddleName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(MiddleName,String)
            End If
            If (LastName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(LastName,String)
            End If
            If (StudentID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(StudentID,String)
            End If
            If (ClassSize Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(ClassSize,String)
            End If
            If (Programme Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Programme,String)
            End If
            If (Attendance.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Attendance.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (OutOf.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(OutOf.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Conduct Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Conduct,String)
            End If
            If (Interest Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(Interest,String)
            End If
            If (TeacherRemarks Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(TeacherRemarks,String)
            End If
            If (HeadMasterRemarks Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(HeadMasterRemarks,String)
            End If
            If (SubjectName10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(SubjectName10,String)
            End If
            If (Totalclassscorepercentage10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(Totalclassscorepercentage10,String)
            End If
            If (endoftermscorepercentage10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(endoftermscorepercentage10,String)
            End If
            If (overalltotalpercentage10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(overalltotalpercentage10,String)
            End If
            If (Grade10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(Grade10,String)
            End If
            If (remark10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(remark10,String)
            End If
            If (positions10 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(positions10,String)
            End If
            If (SubjectName11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(SubjectName11,String)
            End If
            If (Totalclassscorepercentage11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(Totalclassscorepercentage11,String)
            End If
            If (endoftermscorepercentage11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(endoftermscorepercentage11,String)
            End If
            If (overalltotalpercentage11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(overalltotalpercentage11,String)
            End If
            If (Grade11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(Grade11,String)
            End If
            If (remark11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(remark11,String)
            End If
            If (positions11 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(positions11,String)
            End If
            If (SubjectName12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(SubjectName12,String)
            End If
            If (Totalclassscorepercentage12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Totalclassscorepercentage12,String)
            End If
            If (endoftermscorepercentage12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(endoftermscorepercentage12,String)
            End If
            If (overalltotalpercentage12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(overalltotalpercentage12,String)
            End If
            If (Grade12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(Grade12,String)
            End If
            If (remark12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(remark12,String)
            End If
            If (positions12 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(99).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(99).Value = CType(positions12,String)
            End If
            If (SubjectName13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(100).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(100).Value = CType(SubjectName13,String)
            End If
            If (Totalclassscorepercentage13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(101).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(101).Value = CType(Totalclassscorepercentage13,String)
            End If
            If (endoftermscorepercentage13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(102).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(102).Value = CType(endoftermscorepercentage13,String)
            End If
            If (overalltotalpercentage13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(103).Value = CType(overalltotalpercentage13,String)
            End If
            If (Grade13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(104).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(104).Value = CType(Grade13,String)
            End If
            If (remark13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(105).Value = CType(remark13,String)
            End If
            If (positions13 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(106).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(106).Value = CType(positions13,String)
            End If
            If (SubjectName14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(107).Value = CType(SubjectName14,String)
            End If
            If (Totalclassscorepercentage14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(108).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(108).Value = CType(Totalclassscorepercentage14,String)
            End If
            If (endoftermscorepercentage14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(109).Value = CType(endoftermscorepercentage14,String)
            End If
            If (overalltotalpercentage14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(110).Value = CType(overalltotalpercentage14,String)
            End If
            If (Grade14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(Grade14,String)
            End If
            If (remark14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(112).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(remark14,String)
            End If
            If (positions14 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(positions14,String)
            End If
            If (SubjectName15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(114).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(SubjectName15,String)
            End If
            If (Totalclassscorepercentage15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(Totalclassscorepercentage15,String)
            End If
            If (endoftermscorepercentage15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(116).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(endoftermscorepercentage15,String)
            End If
            If (overalltotalpercentage15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(overalltotalpercentage15,String)
            End If
            If (Grade15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(118).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(Grade15,String)
            End If
            If (remark15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(119).Value = CType(remark15,String)
            End If
            If (positions15 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(120).Value = CType(positions15,String)
            End If
            If (Pix Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(Pix,Byte())
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
