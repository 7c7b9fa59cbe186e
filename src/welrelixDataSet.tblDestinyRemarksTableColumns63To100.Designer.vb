Partial Public Class welrelixDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDestinyRemarksDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDestinyRemarksRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_63Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_63
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_64Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_64
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_65Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_65
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_66Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_66
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_67Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_67
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_68Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_68
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_69Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_69
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_70Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_70
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_71Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_71
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_72Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_72
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_73Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_73
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_74Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_74
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_75Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_75
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_76Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_76
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_77Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_77
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_78Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_78
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_79Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_79
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_80Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_80
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_81Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_81
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_82Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_82
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_83Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_83
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_84Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_84
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_85Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_85
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_86Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_86
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_87Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_87
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_88Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_88
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_89Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_89
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_90Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_90
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_91Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_91
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_92Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_92
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_93Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_93
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_94Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_94
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_95Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_95
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_96Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_96
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_97Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_97
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_98Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_98
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_99Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_99
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Column_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn_100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDestinyRemarksRow
            Get
                Return CType(Me.Rows(index),tblDestinyRemarksRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddtblDestinyRemarksRow(ByVal row As tblDestinyRemarksRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddtblDestinyRemarksRow( _
                    ByVal Column_2 As String,  _
                    ByVal Column_3 As String,  _
                    ByVal Column_4 As String,  _
                    ByVal Column_5 As String,  _
                    ByVal Column_6 As String,  _
                    ByVal Column_7 As String,  _
                    ByVal Column_8 As String,  _
                    ByVal Column_9 As String,  _
                    ByVal Column_10 As Integer,  _
                    ByVal Column_11 As Integer,  _
                    ByVal Column_12 As Integer,  _
                    ByVal Column_13 As Integer,  _
                    ByVal Column_14 As Integer,  _
                    ByVal Column_15 As Integer,  _
                    ByVal Column_16 As Integer,  _
                    ByVal Column_17 As Integer,  _
                    ByVal Column_18 As Integer,  _
                    ByVal Column_19 As Integer,  _
                    ByVal Column_20 As Integer,  _
                    ByVal Column_21 As Integer,  _
                    ByVal Column_22 As Integer,  _
                    ByVal Column_23 As Integer,  _
                    ByVal Column_24 As Integer,  _
                    ByVal Column_25 As Integer,  _
                    ByVal Column_26 As Integer,  _
                    ByVal Column_27 As Integer,  _
                    ByVal Column_28 As Integer,  _
                    ByVal Column_29 As Integer,  _
                    ByVal Column_30 As Integer,  _
                    ByVal Column_31 As Integer,  _
                    ByVal Column_32 As Integer,  _
                    ByVal Column_33 As Integer,  _
                    ByVal Column_34 As Integer,  _
                    ByVal Column_35 As Integer,  _
                    ByVal Column_36 As Integer,  _
                    ByVal Column_37 As Integer,  _
                    ByVal Column_38 As Integer,  _
                    ByVal Column_39 As Integer,  _
                    ByVal Column_40 As Integer,  _
                    ByVal Column_41 As Integer,  _
                    ByVal Column_42 As Integer,  _
                    ByVal Column_43 As Integer,  _
                    ByVal Column_44 As Integer,  _
                    ByVal Column_45 As Integer,  _
                    ByVal Column_46 As Integer,  _
                    ByVal Column_47 As Integer,  _
                    ByVal Column_48 As Integer,  _
                    ByVal Column_49 As Integer,  _
                    ByVal Column_50 As Integer,  _
                    ByVal Column_51 As Integer,  _
                    ByVal Column_52 As Integer,  _
                    ByVal Column_53 As Integer,  _
                    ByVal Column_54 As Integer,  _
                    ByVal Column_55 As Integer,  _
                    ByVal Column_56 As Integer,  _
                    ByVal Column_57 As Integer,  _
                    ByVal Column_58 As Integer,  _
                    ByVal Column_59 As Integer,  _
                    ByVal Column_60 As Integer,  _
                    ByVal Column_61 As Integer,  _
                    ByVal Column_62 As Integer,  _
                    ByVal Column_63 As Integer,  _
                    ByVal Column_64 As Integer,  _
                    ByVal Column_65 As Integer,  _
                    ByVal Column_66 As Integer,  _
                    ByVal Column_67 As Integer,  _
                    ByVal Column_68 As Integer,  _
                    ByVal Column_69 As Integer,  _
                    ByVal Column_70 As Integer,  _
                    ByVal Column_71 As Integer,  _
                    ByVal Column_72 As Integer,  _
                    ByVal Column_73 As Integer,  _
                    ByVal Column_74 As Integer,  _
                    ByVal Column_75 As Integer,  _
                    ByVal Column_76 As Integer,  _
                    ByVal Column_77 As Integer,  _
                    ByVal Column_78 As Integer,  _
                    ByVal Column_79 As Integer,  _
                    ByVal Column_80 As Integer,  _
                    ByVal Column_81 As Integer,  _
                    ByVal Column_82 As Integer,  _
                    ByVal Column_83 As Integer,  _
                    ByVal Column_84 As Integer,  _
                    ByVal Column_85 As Integer,  _
                    ByVal Column_86 As Integer,  _
                    ByVal Column_87 As Integer,  _
                    ByVal Column_88 As Integer,  _
                    ByVal Column_89 As Integer,  _
                    ByVal Column_90 As Integer,  _
                    ByVal Column_91 As Integer,  _
                    ByVal Column_92 As Integer,  _
                    ByVal Column_93 As Integer,  _
                    ByVal Column_94 As Integer,  _
                    ByVal Column_95 As Integer,  _
                    ByVal Column_96 As Integer,  _
                    ByVal Column_97 As Integer,  _
                    ByVal Column_98 As Integer,  _
                    ByVal Column_99 As Integer,  _
                    ByVal Column_100 As Integer) As tblDestinyRemarksRow
            Dim rowtblDestinyRemarksRow As tblDestinyRemarksRow = CType(Me.NewRow,tblDestinyRemarksRow)
            Dim columnValuesArray() As Object = New Object() {Column_2, Column_3, Column_4, Column_5, Column_6, Column_7, Column_8, Column_9, Column_10, Column_11, Column_12, Column_13, Column_14, Column_15, Column_16, Column_17, Column_18, Column_19, Column_20, Column_21, Column_22, Column_23, Column_24, Column_25, Column_26, Column_27, Column_28, Column_29, Column_30, Column_31, Column_32, Column_33, Column_34, Column_35, Column_36, Column_37, Column_38, Column_39, Column_40, Column_41, Column_42, Column_43, Column_44, Column_45, Column_46, Column_47, Column_48, Column_49, Column_50, Column_51, Column_52, Column_53, Column_54, Column_55, Column_56, Column_57, Column_58, Column_59, Column_60, Column_61, Column_62, Column_63, Column_64, Column_65, Column_66, Column_67, Column_68, Column_69, Column_70, Column_71, Column_72, Column_73, Column_74, Column_75, Column_76, Column_77, Column_78, Column_79, Column_80, Column_81, Column_82, Column_83, Column_84, Column_85, Column_86, Column_87, Column_88, Column_89, Column_90, Column_91, Column_92, Column_93, Column_94, Column_95, Column_96, Column_97, Column_98, Column_99, Column_100}
            rowtblDestinyRemarksRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDestinyRemarksRow)
            Return rowtblDestinyRemarksRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDestinyRemarksDataTable = CType(MyBase.Clone,tblDestinyRemarksDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDestinyRemarksDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnColumn_2 = MyBase.Columns("Column_2")
            Me.columnColumn_3 = MyBase.Columns("Column_3")
            Me.columnColumn_4 = MyBase.Columns("Column_4")
            Me.columnColumn_5 = MyBase.Columns("Column_5")
            Me.columnColumn_6 = MyBase.Columns("Column_6")
            Me.columnColumn_7 = MyBase.Columns("Column_7")
            Me.columnColumn_8 = MyBase.Columns("Column_8")
            Me.columnColumn_9 = MyBase.Columns("Column_9")
            Me.columnColumn_10 = MyBase.Columns("Column_10")
            Me.columnColumn_11 = MyBase.Columns("Column_11")
            Me.columnColumn_12 = MyBase.Columns("Column_12")
            Me.columnColumn_13 = MyBase.Columns("Column_13")
            Me.columnColumn_14 = MyBase.Columns("Column_14")
            Me.columnColumn_15 = MyBase.Columns("Column_15")
            Me.columnColumn_16 = MyBase.Columns("Column_16")
            Me.columnColumn_17 = MyBase.Columns("Column_17")
            Me.columnColumn_18 = MyBase.Columns("Column_18")
            Me.columnColumn_19 = MyBase.Columns("Column_19")
            Me.columnColumn_20 = MyBase.Columns("Column_20")
            Me.columnColumn_21 = MyBase.Columns("Column_21")
            Me.columnColumn_22 = MyBase.Columns("Column_22")
            Me.columnColumn_23 = MyBase.Columns("Column_23")
            Me.columnColumn_24 = MyBase.Columns("Column_24")
            Me.columnColumn_25 = MyBase.Columns("Column_25")
            Me.columnColumn_26 = MyBase.Columns("Column_26")
            Me.columnColumn_27 = MyBase.Columns("Column_27")
            Me.columnColumn_28 = MyBase.Columns("Column_28")
            Me.columnColumn_29 = MyBase.Columns("Column_29")
            Me.columnColumn_30 = MyBase.Columns("Column_30")
            Me.columnColumn_31 = MyBase.Columns("Column_31")
            Me.columnColumn_32 = MyBase.Columns("Column_32")
            Me.columnColumn_33 = MyBase.Columns("Column_33")
            Me.columnColumn_34 = MyBase.Columns("Column_34")
            Me.columnColumn_35 = MyBase.Columns("Column_35")
            Me.columnColumn_36 = MyBase.Columns("Column_36")
            Me.columnColumn_37 = MyBase.Columns("Column_37")
            Me.columnColumn_38 = MyBase.Columns("Column_38")
            Me.columnColumn_39 = MyBase.Columns("Column_39")
            Me.columnColumn_40 = MyBase.Columns("Column_40")
            Me.columnColumn_41 = MyBase.Columns("Column_41")
            Me.columnColumn_42 = MyBase.Columns("Column_42")
            Me.columnColumn_43 = MyBase.Columns("Column_43")
            Me.columnColumn_44 = MyBase.Columns("Column_44")
            Me.columnColumn_45 = MyBase.Columns("Column_45")
            Me.columnColumn_46 = MyBase.Columns("Column_46")
            Me.columnColumn_47 = MyBase.Columns("Column_47")
            Me.columnColumn_48 = MyBase.Columns("Column_48")
            Me.columnColumn_49 = MyBase.Columns("Column_49")
            Me.columnColumn_50 = MyBase.Columns("Column_50")
            Me.columnColumn_51 = MyBase.Columns("Column_51")
            Me.columnColumn_52 = MyBase.Columns("Column_52")
            Me.columnColumn_53 = MyBase.Columns("Column_53")
            Me.columnColumn_54 = MyBase.Columns("Column_54")
            Me.columnColumn_55 = MyBase.Columns("Column_55")
            Me.columnColumn_56 = MyBase.Columns("Column_56")
            Me.columnColumn_57 = MyBase.Columns("Column_57")
            Me.columnColumn_58 = MyBase.Columns("Column_58")
            Me.columnColumn_59 = MyBase.Columns("Column_59")
            Me.columnColumn_60 = MyBase.Columns("Column_60")
            Me.columnColumn_61 = MyBase.Columns("Column_61")
            Me.columnColumn_62 = MyBase.Columns("Column_62")
            Me.columnColumn_63 = MyBase.Columns("Column_63")
            Me.columnColumn_64 = MyBase.Columns("Column_64")
            Me.columnColumn_65 = MyBase.Columns("Column_65")
            Me.columnColumn_66 = MyBase.Columns("Column_66")
            Me.columnColumn_67 = MyBase.Columns("Column_67")
            Me.columnColumn_68 = MyBase.Columns("Column_68")
            Me.columnColumn_69 = MyBase.Columns("Column_69")
            Me.columnColumn_70 = MyBase.Columns("Column_70")
            Me.columnColumn_71 = MyBase.Columns("Column_71")
            Me.columnColumn_72 = MyBase.Columns("Column_72")
            Me.columnColumn_73 = MyBase.Columns("Column_73")
            Me.columnColumn_74 = MyBase.Columns("Column_74")
            Me.columnColumn_75 = MyBase.Columns("Column_75")
            Me.columnColumn_76 = MyBase.Columns("Column_76")
            Me.columnColumn_77 = MyBase.Columns("Column_77")
            Me.columnColumn_78 = MyBase.Columns("Column_78")
            Me.columnColumn_79 = MyBase.Columns("Column_79")
            Me.columnColumn_80 = MyBase.Columns("Column_80")
            Me.columnColumn_81 = MyBase.Columns("Column_81")
            Me.columnColumn_82 = MyBase.Columns("Column_82")
            Me.columnColumn_83 = MyBase.Columns("Column_83")
            Me.columnColumn_84 = MyBase.Columns("Column_84")
            Me.columnColumn_85 = MyBase.Columns("Column_85")
            Me.columnColumn_86 = MyBase.Columns("Column_86")
            Me.columnColumn_87 = MyBase.Columns("Column_87")
            Me.columnColumn_88 = MyBase.Columns("Column_88")
            Me.columnColumn_89 = MyBase.Columns("Column_89")
            Me.columnColumn_90 = MyBase.Columns("Column_90")
            Me.columnColumn_91 = MyBase.Columns("Column_91")
            Me.columnColumn_92 = MyBase.Columns("Column_92")
            Me.columnColumn_93 = MyBase.Columns("Column_93")
            Me.columnColumn_94 = MyBase.Columns("Column_94")
            Me.columnColumn_95 = MyBase.Columns("Column_95")
            Me.columnColumn_96 = MyBase.Columns("Column_96")
            Me.columnColumn_97 = MyBase.Columns("Column_97")
            Me.columnColumn_98 = MyBase.Columns("Column_98")
            Me.columnColumn_99 = MyBase.Columns("Column_99")
            Me.columnColumn_100 = MyBase.Columns("Column_100")
        End Sub
        
    End Class
    
End Class
