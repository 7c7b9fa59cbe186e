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
    Public Class tblDestinyRemarksTableAdapter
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
            tableMapping.DataSetTable = "tblDestinyRemarks"
            tableMapping.ColumnMappings.Add("Column_2", "Column_2")
            tableMapping.ColumnMappings.Add("Column_3", "Column_3")
            tableMapping.ColumnMappings.Add("Column_4", "Column_4")
            tableMapping.ColumnMappings.Add("Column_5", "Column_5")
            tableMapping.ColumnMappings.Add("Column_6", "Column_6")
            tableMapping.ColumnMappings.Add("Column_7", "Column_7")
            tableMapping.ColumnMappings.Add("Column_8", "Column_8")
            tableMapping.ColumnMappings.Add("Column_9", "Column_9")
            tableMapping.ColumnMappings.Add("Column_10", "Column_10")
            tableMapping.ColumnMappings.Add("Column_11", "Column_11")
            tableMapping.ColumnMappings.Add("Column_12", "Column_12")
            tableMapping.ColumnMappings.Add("Column_13", "Column_13")
            tableMapping.ColumnMappings.Add("Column_14", "Column_14")
            tableMapping.ColumnMappings.Add("Column_15", "Column_15")
            tableMapping.ColumnMappings.Add("Column_16", "Column_16")
            tableMapping.ColumnMappings.Add("Column_17", "Column_17")
            tableMapping.ColumnMappings.Add("Column_18", "Column_18")
            tableMapping.ColumnMappings.Add("Column_19", "Column_19")
            tableMapping.ColumnMappings.Add("Column_20", "Column_20")
            tableMapping.ColumnMappings.Add("Column_21", "Column_21")
            tableMapping.ColumnMappings.Add("Column_22", "Column_22")
            tableMapping.ColumnMappings.Add("Column_23", "Column_23")
            tableMapping.ColumnMappings.Add("Column_24", "Column_24")
            tableMapping.ColumnMappings.Add("Column_25", "Column_25")
            tableMapping.ColumnMappings.Add("Column_26", "Column_26")
            tableMapping.ColumnMappings.Add("Column_27", "Column_27")
            tableMapping.ColumnMappings.Add("Column_28", "Column_28")
            tableMapping.ColumnMappings.Add("Column_29", "Column_29")
            tableMapping.ColumnMappings.Add("Column_30", "Column_30")
            tableMapping.ColumnMappings.Add("Column_31", "Column_31")
            tableMapping.ColumnMappings.Add("Column_32", "Column_32")
            tableMapping.ColumnMappings.Add("Column_33", "Column_33")
            tableMapping.ColumnMappings.Add("Column_34", "Column_34")
            tableMapping.ColumnMappings.Add("Column_35", "Column_35")
            tableMapping.ColumnMappings.Add("Column_36", "Column_36")
            tableMapping.ColumnMappings.Add("Column_37", "Column_37")
            tableMapping.ColumnMappings.Add("Column_38", "Column_38")
            tableMapping.ColumnMappings.Add("Column_39", "Column_39")
            tableMapping.ColumnMappings.Add("Column_40", "Column_40")
            tableMapping.ColumnMappings.Add("Column_41", "Column_41")
            tableMapping.ColumnMappings.Add("Column_42", "Column_42")
            tableMapping.ColumnMappings.Add("Column_43", "Column_43")
            tableMapping.ColumnMappings.Add("Column_44", "Column_44")
            tableMapping.ColumnMappings.Add("Column_45", "Column_45")
            tableMapping.ColumnMappings.Add("Column_46", "Column_46")
            tableMapping.ColumnMappings.Add("Column_47", "Column_47")
            tableMapping.ColumnMappings.Add("Column_48", "Column_48")
            tableMapping.ColumnMappings.Add("Column_49", "Column_49")
            tableMapping.ColumnMappings.Add("Column_50", "Column_50")
            tableMapping.ColumnMappings.Add("Column_51", "Column_51")
            tableMapping.ColumnMappings.Add("Column_52", "Column_52")
            tableMapping.ColumnMappings.Add("Column_53", "Column_53")
            tableMapping.ColumnMappings.Add("Column_54", "Column_54")
            tableMapping.ColumnMappings.Add("Column_55", "Column_55")
            tableMapping.ColumnMappings.Add("Column_56", "Column_56")
            tableMapping.ColumnMappings.Add("Column_57", "Column_57")
            tableMapping.ColumnMappings.Add("Column_58", "Column_58")
            tableMapping.ColumnMappings.Add("Column_59", "Column_59")
            tableMapping.ColumnMappings.Add("Column_60", "Column_60")
            tableMapping.ColumnMappings.Add("Column_61", "Column_61")
            tableMapping.ColumnMappings.Add("Column_62", "Column_62")
            tableMapping.ColumnMappings.Add("Column_63", "Column_63")
            tableMapping.ColumnMappings.Add("Column_64", "Column_64")
            tableMapping.ColumnMappings.Add("Column_65", "Column_65")
            tableMapping.ColumnMappings.Add("Column_66", "Column_66")
            tableMapping.ColumnMappings.Add("Column_67", "Column_67")
            tableMapping.ColumnMappings.Add("Column_68", "Column_68")
            tableMapping.ColumnMappings.Add("Column_69", "Column_69")
            tableMapping.ColumnMappings.Add("Column_70", "Column_70")
            tableMapping.ColumnMappings.Add("Column_71", "Column_71")
            tableMapping.ColumnMappings.Add("Column_72", "Column_72")
            tableMapping.ColumnMappings.Add("Column_73", "Column_73")
            tableMapping.ColumnMappings.Add("Column_74", "Column_74")
            tableMapping.ColumnMappings.Add("Column_75", "Column_75")
            tableMapping.ColumnMappings.Add("Column_76", "Column_76")
            tableMapping.ColumnMappings.Add("Column_77", "Column_77")
            tableMapping.ColumnMappings.Add("Column_78", "Column_78")
            tableMapping.ColumnMappings.Add("Column_79", "Column_79")
            tableMapping.ColumnMappings.Add("Column_80", "Column_80")
            tableMapping.ColumnMappings.Add("Column_81", "Column_81")
            tableMapping.ColumnMappings.Add("Column_82", "Column_82")
            tableMapping.ColumnMappings.Add("Column_83", "Column_83")
            tableMapping.ColumnMappings.Add("Column_84", "Column_84")
            tableMapping.ColumnMappings.Add("Column_85", "Column_85")
            tableMapping.ColumnMappings.Add("Column_86", "Column_86")
            tableMapping.ColumnMappings.Add("Column_87", "Column_87")
            tableMapping.ColumnMappings.Add("Column_88", "Column_88")
            tableMapping.ColumnMappings.Add("Column_89", "Column_89")
            tableMapping.ColumnMappings.Add("Column_90", "Column_90")
            tableMapping.ColumnMappings.Add("Column_91", "Column_91")
            tableMapping.ColumnMappings.Add("Column_92", "Column_92")
            tableMapping.ColumnMappings.Add("Column_93", "Column_93")
            tableMapping.ColumnMappings.Add("Column_94", "Column_94")
            tableMapping.ColumnMappings.Add("Column_95", "Column_95")
            tableMapping.ColumnMappings.Add("Column_96", "Column_96")
            tableMapping.ColumnMappings.Add("Column_97", "Column_97")
            tableMapping.ColumnMappings.Add("Column_98", "Column_98")
            tableMapping.ColumnMappings.Add("Column_99", "Column_99")
            tableMapping.ColumnMappings.Add("Column_100", "Column_100")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[tblDestinyRemarks] ([Column_2], [Column_3], [Column_4], [Colu"& _ 
                "mn_5], [Column_6], [Column_7], [Column_8], [Column_9], [Column_10], [Column_11],"& _ 
                " [Column_12], [Column_13], [Column_14], [Column_15], [Column_16], [Column_17], ["& _ 
                "Column_18], [Column_19], [Column_20], [Column_21], [Column_22], [Column_23], [Col"& _ 
                "umn_24], [Column_25], [Column_26], [Column_27], [Column_28], [Column_29], [Column"& _ 
                "_30], [Column_31], [Column_32], [Column_33], [Column_34], [Column_35], [Column_36"& _ 
                "], [Column_37], [Column_38], [Column_39], [Column_40], [Column_41], [Column_42], "& _ 
                "[Column_43], [Column_44], [Column_45], [Column_46], [Column_47], [Column_48], [Co"& _ 
                "lumn_49], [Column_50], [Column_51], [Column_52], [Column_53], [Column_54], [Colum"& _ 
                "n_55], [Column_56], [Column_57], [Column_58], [Column_59], [Column_60], [Column_6"& _ 
                "1], [Column_62], [Column_63], [Column_64], [Column_65], [Column_66], [Column_67],"& _ 
                " [Column_68], [Column_69], [Column_70], [Column_71], [Column_72], [Column_73], ["& _ 
                "Column_74], [Column_75], [Column_76], [Column_77], [Column_78], [Column_79], [Col"& _ 
                "umn_80], [Column_81], [Column_82], [Column_83], [Column_84], [Column_85], [Column"& _ 
                "_86], [Column_87], [Column_88], [Column_89], [Column_90], [Column_91], [Column_92"& _ 
                "], [Column_93], [Column_94], [Column_95], [Column_96], [Column_97], [Column_98], "& _ 
                "[Column_99], [Column_100]) VALUES (@Column_2, @Column_3, @Column_4, @Column_5, @C"& _ 
                "olumn_6, @Column_7, @Column_8, @Column_9, @Column_10, @Column_11, @Column_12, @Co"& _ 
                "lumn_13, @Column_14, @Column_15, @Column_16, @Column_17, @Column_18, @Column_19, "& _ 
                "@Column_20, @Column_21, @Column_22, @Column_23, @Column_24, @Column_25, @Column_2"& _ 
                "6, @Column_27, @Column_28, @Column_29, @Column_30, @Column_31, @Column_32, @Colum"& _ 
                "n_33, @Column_34, @Column_35, @Column_36, @Column_37, @Column_38, @Column_39, @Co"& _ 
                "lumn_40, @Column_41, @Column_42, @Column_43, @Column_44, @Column_45, @Column_46, "& _ 
                "@Column_47, @Column_48, @Column_49, @Column_50, @Column_51, @Column_52, @Column_5"& _ 
                "3, @Column_54, @Column_55, @Column_56, @Column_57, @Column_58, @Column_59, @Colum"& _ 
                "n_60, @Column_61, @Column_62, @Column_63, @Column_64, @Column_65, @Column_66, @Co"& _ 
                "lumn_67, @Column_68, @Column_69, @Column_70, @Column_71, @Column_72, @Column_73, "& _ 
                "@Column_74, @Column_75, @Column_76, @Column_77, @Column_78, @Column_79, @Column_8"& _ 
                "0, @Column_81, @Column_82, @Column_83, @Column_84, @Column_85, @Column_86, @Colum"& _ 
                "n_87, @Column_88, @Column_89, @Column_90, @Column_91, @Column_92, @Column_93, @Co"& _ 
                "lumn_94, @Column_95, @Column_96, @Column_97, @Column_98, @Column_99, @Column_100)"& _ 
                ""
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_2", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_3", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_4", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_5", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_6", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_7", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_7", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_8", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_8", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_9", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_9", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_10", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_10", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_11", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_11", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_12", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_12", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_13", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_13", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_14", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_14", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_15", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_15", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_16", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_16", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_17", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_17", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_18", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_18", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_19", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_19", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_20", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_20", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_21", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_21", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_22", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_22", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_23", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_23", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_24", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_24", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_25", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_25", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_26", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_26", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_27", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_27", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_28", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_28", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_29", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_29", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_30", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_30", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_31", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_31", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_32", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_32", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_33", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_33", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_34", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_34", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_35", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_35", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_36", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_36", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_37", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_37", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_38", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_38", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_39", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_39", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_40", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_40", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_41", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_41", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_42", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_42", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_43", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_43", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_44", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_44", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_45", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_45", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_46", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_46", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_47", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_47", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_48", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_48", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_49", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_49", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_50", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_50", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_51", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_51", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_52", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_52", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_53", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_53", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_54", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_54", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_55", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_55", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_56", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_56", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_57", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_57", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_58", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_58", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_59", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_59", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_60", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_60", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_61", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_61", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_62", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_62", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_63", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_63", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_64", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_64", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_65", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_65", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_66", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_66", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_67", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_67", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_68", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_68", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_69", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_69", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_70", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_70", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_71", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_71", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_72", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_72", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_73", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_73", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_74", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_74", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_75", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_75", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_76", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_76", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_77", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_77", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_78", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_78", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_79", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_79", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_80", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_80", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_81", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_81", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_82", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_82", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_83", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_83", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_84", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_84", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_85", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_85", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_86", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_86", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_87", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_87", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_88", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_88", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_89", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_89", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_90", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_90", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_91", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_91", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_92", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_92", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_93", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_93", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_94", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_94", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_95", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_95", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_96", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_96", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_97", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_97", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_98", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_98", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_99", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_99", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Column_100", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Column_100", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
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
            Me._commandCollection(0).CommandText = "SELECT Column_2, Column_3, Column_4, Column_5, Column_6, Column_7, Column_8, Col"& _ 
                "umn_9, Column_10, Column_11, Column_12, Column_13, Column_14, Column_15, Column_1"& _ 
                "6, Column_17, Column_18, Column_19, Column_20, Column_21, Column_22, Column_23, C"& _ 
                "olumn_24, Column_25, Column_26, Column_27, Column_28, Column_29, Column_30, Colum"& _ 
                "n_31, Column_32, Column_33, Column_34, Column_35, Column_36, Column_37, Column_38"& _ 
                ", Column_39, Column_40, Column_41, Column_42, Column_43, Column_44, Column_45, Co"& _ 
                "lumn_46, Column_47, Column_48, Column_49, Column_50, Column_51, Column_52, Column"& _ 
                "_53, Column_54, Column_55, Column_56, Column_57, Column_58, Column_59, Column_60,"& _ 
                " Column_61, Column_62, Column_63, Column_64, Column_65, Column_66, Column_67, Col"& _ 
                "umn_68, Column_69, Column_70, Column_71, Column_72, Column_73, Column_74, Column_"& _ 
                "75, Column_76, Column_77, Column_78, Column_79, Column_80, Column_81, Column_82, "& _ 
                "Column_83, Column_84, Column_85, Column_86, Column_87, Column_88, Column_89, Colu"& _ 
                "mn_90, Column_91, Column_92, Column_93, Column_94, Column_95, Column_96, Column_9"& _ 
                "7, Column_98, Column_99, Column_100 FROM dbo.tblDestinyRemarks"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As welrelixDataSet.tblDestinyRemarksDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As welrelixDataSet.tblDestinyRemarksDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As welrelixDataSet.tblDestinyRemarksDataTable = New welrelixDataSet.tblDestinyRemarksDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As welrelixDataSet.tblDestinyRemarksDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As welrelixDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "tblDestinyRemarks")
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
                    ByVal Column_2 As String,  _
                    ByVal Column_3 As String,  _
                    ByVal Column_4 As String,  _
                    ByVal Column_5 As String,  _
                    ByVal Column_6 As String,  _
                    ByVal Column_7 As String,  _
                    ByVal Column_8 As String,  _
                    ByVal Column_9 As String,  _
                    ByVal Column_10 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_11 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_12 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_13 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_14 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_15 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_16 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_17 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_18 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_19 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_20 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_21 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_22 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_23 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_24 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_25 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_26 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_27 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_28 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_29 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_30 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_31 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_32 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_33 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_34 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_35 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_36 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_37 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_38 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_39 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_40 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_41 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_42 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_43 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_44 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_45 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_46 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_47 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_48 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_49 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_50 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_51 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_52 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_53 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_54 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_55 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_56 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_57 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_58 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_59 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_60 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_61 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_62 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_63 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_64 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_65 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_66 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_67 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_68 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_69 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_70 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_71 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_72 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_73 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_74 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_75 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_76 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_77 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_78 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_79 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_80 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_81 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_82 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_83 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_84 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_85 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_86 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_87 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_88 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_89 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_90 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_91 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_92 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_93 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_94 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_95 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_96 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_97 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_98 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_99 As Global.System.Nullable(Of Integer),  _
                    ByVal Column_100 As Global.System.Nullable(Of Integer)) As Integer
            If (Column_2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Column_2,String)
            End If
            If (Column_3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Column_3,String)
            End If
            If (Column_4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Column_4,String)
            End If
            If (Column_5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Column_5,String)
            End If
            If (Column_6 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Column_6,String)
            End If
            If (Column_7 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Column_7,String)
            End If
            If (Column_8 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Column_8,String)
            End If
            If (Column_9 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Column_9,String)
            End If
            If (Column_10.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Column_10.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Column_11.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Column_11.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Column_12.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Column_12.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Column_13.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Column_13.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Column_14.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Column_14.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Column_15.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Column_15.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Column_16.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Column_16.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Column_17.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Column_17.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Column_18.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Column_18.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Column_19.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Column_19.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Column_20.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Column_20.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Column_21.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Column_21.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Column_22.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Column_22.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Column_23.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Column_23.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Column_24.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Column_24.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Column_25.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Column_25.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Column_26.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Column_26.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Column_27.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Column_27.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Column_28.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Column_28.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Column_29.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Column_29.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Column_30.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Column_30.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Column_31.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Column_31.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Column_32.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Column_32.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Column_33.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Column_33.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Column_34.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Column_34.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Column_35.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Column_35.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Column_36.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Column_36.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Column_37.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Column_37.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Column_38.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Column_38.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Column_39.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Column_39.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Column_40.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Column_40.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Column_41.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Column_41.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Column_42.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Column_42.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Column_43.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Column_43.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Column_44.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Column_44.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Column_45.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Column_45.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Column_46.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Column_46.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Column_47.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Column_47.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Column_48.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Column_48.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Column_49.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Column_49.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Column_50.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Column_50.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Column_51.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Column_51.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Column_52.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Column_52.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Column_53.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(Column_53.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Column_54.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(Column_54.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Column_55.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Column_55.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Column_56.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Column_56.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Column_57.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Column_57.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Column_58.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Column_58.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Column_59.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Column_59.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Column_60.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(Column_60.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Column_61.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Column_61.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Column_62.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Column_62.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Column_63.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Column_63.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Column_64.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Column_64.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Column_65.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Column_65.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Column_66.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Column_66.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Column_67.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Column_67.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Column_68.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(Column_68.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Column_69.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Column_69.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Column_70.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Column_70.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Column_71.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Column_71.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Column_72.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Column_72.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Column_73.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(Column_73.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Column_74.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(Column_74.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Column_75.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(Column_75.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Column_76.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(Column_76.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Column_77.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(Column_77.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Column_78.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(Column_78.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Column_79.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(Column_79.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Column_80.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(Column_80.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Column_81.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(Column_81.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Column_82.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(Column_82.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Column_83.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(Column_83.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Column_84.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(82).Value = CType(Column_84.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Column_85.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(83).Value = CType(Column_85.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Column_86.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(84).Value = CType(Column_86.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Column_87.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(85).Value = CType(Column_87.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Column_88.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(86).Value = CType(Column_88.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Column_89.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(87).Value = CType(Column_89.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Column_90.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(88).Value = CType(Column_90.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Column_91.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(89).Value = CType(Column_91.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Column_92.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(90).Value = CType(Column_92.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Column_93.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(91).Value = CType(Column_93.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Column_94.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(92).Value = CType(Column_94.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Column_95.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(93).Value = CType(Column_95.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Column_96.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(94).Value = CType(Column_96.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Column_97.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(95).Value = CType(Column_97.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Column_98.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(96).Value = CType(Column_98.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Column_99.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(97).Value = CType(Column_99.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Column_100.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(98).Value = CType(Column_100.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(98).Value = Global.System.DBNull.Value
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
