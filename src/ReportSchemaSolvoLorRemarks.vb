''' <summary>
''' Each instance holds one row. The class declares no constructor, so a new row starts with
''' every stored value set to Nothing. A getter returns Nothing, not an empty string, for any
''' column that was never set. The public columns run from Column_2 through Column_270, 269 in
''' all. Column_N always reads and writes StoredColumn_N with the same number: Column_2 maps to
''' StoredColumn_2 and Column_270 maps to StoredColumn_270. There is no Column_1, so code that
''' builds column names in a loop has to start at 2.
''' </summary>
Public Class ReportSchemaSolvoLorRemarks

#Region " Columns "

    Private StoredColumn_1 As String 'does not bind to a column.
    ''' <summary>
    ''' Each field from here down to StoredColumn_270 backs exactly one public property of the
    ''' same number. To add a column above 270, add both a new field and a new property, because
    ''' nothing else in the class reaches the fields by number.
    ''' </summary>
    Private StoredColumn_2 As String
    ''' <summary>
    ''' The fields are instance fields, not Shared, so every row object has its own set of slots.
    ''' Writing Column_5 on one row never changes Column_5 on any other row, even when both rows
    ''' come from the same list or grid.
    ''' </summary>
    Private StoredColumn_3 As String
    ''' <summary>
    ''' The fields are Private, so code outside the class can reach a stored value only through the
    ''' matching Column_N property, or through reflection with non-public binding flags.
    ''' </summary>
    Private StoredColumn_4 As String
    Private StoredColumn_5 As String
    Private StoredColumn_6 As String
    Private StoredColumn_7 As String
    Private StoredColumn_8 As String
    Private StoredColumn_9 As String
    ''' <summary>
    ''' Every row holds all 270 field slots, whether any column is set or not. In a 64-bit process
    ''' that is 270 × 8 = 2160 bytes of references per row, and in a 32-bit process 270 × 4 = 1080
    ''' bytes, plus the object's own overhead. The text of each set column is a separate string
    ''' object on top of that.
    ''' </summary>
    Private StoredColumn_10 As String
    Private StoredColumn_11 As String
    Private StoredColumn_12 As String
    Private StoredColumn_13 As String
    Private StoredColumn_14 As String
    Private StoredColumn_15 As String
    Private StoredColumn_16 As String
    Private StoredColumn_17 As String
    Private StoredColumn_18 As String
    Private StoredColumn_19 As String
    Private StoredColumn_20 As String
    Private StoredColumn_21 As String
    ''' <summary>
    ''' The fields are not ReadOnly, so a setter can replace a value any number of times. Each
    ''' assignment overwrites the previous reference, and no earlier value is kept anywhere in the
    ''' row.
    ''' </summary>
    Private StoredColumn_22 As String
    Private StoredColumn_23 As String
    Private StoredColumn_24 As String
    Private StoredColumn_25 As String
    Private StoredColumn_26 As String
    Private StoredColumn_27 As String
    Private StoredColumn_28 As String
    Private StoredColumn_29 As String
    Private StoredColumn_30 As String
    Private StoredColumn_31 As String
    Private StoredColumn_32 As String
    Private StoredColumn_33 As String
    Private StoredColumn_34 As String
    Private StoredColumn_35 As String
    Private StoredColumn_36 As String
    Private StoredColumn_37 As String
    Private StoredColumn_38 As String
    Private StoredColumn_39 As String
    Private StoredColumn_40 As String
    Private StoredColumn_41 As String
    ''' <summary>
    ''' .NET strings are immutable, so the text held in a field cannot change in place. A column's
    ''' value changes only when its setter stores a different reference.
    ''' </summary>
    Private StoredColumn_42 As String
    Private StoredColumn_43 As String
    Private StoredColumn_44 As String
    Private StoredColumn_45 As String
    Private StoredColumn_46 As String
    Private StoredColumn_47 As String
    Private StoredColumn_48 As String
    Private StoredColumn_49 As String
    Private StoredColumn_50 As String
    Private StoredColumn_51 As String
    Private StoredColumn_52 As String
    Private StoredColumn_53 As String
    Private StoredColumn_54 As String
    Private StoredColumn_55 As String
    Private StoredColumn_56 As String
    Private StoredColumn_57 As String
    Private StoredColumn_58 As String
    Private StoredColumn_59 As String
    Private StoredColumn_60 As String
    Private StoredColumn_61 As String
    ''' <summary>
    ''' Assigning one string to several columns stores the same reference in each of their fields.
    ''' Because strings cannot change, a later assignment to one of those columns replaces only that
    ''' column's field and leaves the others holding the original text.
    ''' </summary>
    Private StoredColumn_62 As String
    Private StoredColumn_63 As String
    Private StoredColumn_64 As String
    Private StoredColumn_65 As String
    Private StoredColumn_66 As String
    Private StoredColumn_67 As String
    Private StoredColumn_68 As String
    Private StoredColumn_69 As String
    Private StoredColumn_70 As String
    Private StoredColumn_71 As String
    Private StoredColumn_72 As String
    Private StoredColumn_73 As String
    Private StoredColumn_74 As String
    Private StoredColumn_75 As String
    Private StoredColumn_76 As String
    Private StoredColumn_77 As String
    Private StoredColumn_78 As String
    Private StoredColumn_79 As String
    Private StoredColumn_80 As String
    Private StoredColumn_81 As String
    ''' <summary>
    ''' No field depends on another, and no code reads one field to compute a second. Columns can
    ''' therefore be filled in any order, and filling only some of them leaves the rest at Nothing.
    ''' </summary>
    Private StoredColumn_82 As String
    Private StoredColumn_83 As String
    Private StoredColumn_84 As String
    Private StoredColumn_85 As String
    Private StoredColumn_86 As String
    Private StoredColumn_87 As String
    Private StoredColumn_88 As String
    Private StoredColumn_89 As String
    Private StoredColumn_90 As String
    Private StoredColumn_91 As String
    Private StoredColumn_92 As String
    Private StoredColumn_93 As String
    Private StoredColumn_94 As String
    Private StoredColumn_95 As String
    Private StoredColumn_96 As String
    Private StoredColumn_97 As String
    Private StoredColumn_98 As String
    Private StoredColumn_99 As String
    Private StoredColumn_100 As String
    Private StoredColumn_101 As String
    ''' <summary>
    ''' The class has no Sub New, Finalize or Dispose, so a row needs no cleanup. The garbage
    ''' collector reclaims it, together with any strings that only it references, once nothing
    ''' refers to the row.
    ''' </summary>
    Private StoredColumn_102 As String
    Private StoredColumn_103 As String
    Private StoredColumn_104 As String
    Private StoredColumn_105 As String
    Private StoredColumn_106 As String
    Private StoredColumn_107 As String
    Private StoredColumn_108 As String
    Private StoredColumn_109 As String
    Private StoredColumn_110 As String
    Private StoredColumn_111 As String
    Private StoredColumn_112 As String
    Private StoredColumn_113 As String
    Private StoredColumn_114 As String
    Private StoredColumn_115 As String
    Private StoredColumn_116 As String
    Private StoredColumn_117 As String
    Private StoredColumn_118 As String
    Private StoredColumn_119 As String
    Private StoredColumn_120 As String
    Private StoredColumn_121 As String
    Private StoredColumn_122 As String
    Private StoredColumn_123 As String
    Private StoredColumn_124 As String
    Private StoredColumn_125 As String
    Private StoredColumn_126 As String
    Private StoredColumn_127 As String
    Private StoredColumn_128 As String
    Private StoredColumn_129 As String
    Private StoredColumn_130 As String
    Private StoredColumn_131 As String
    ''' <summary>
    ''' No member takes a lock. In .NET a write to a reference field is atomic, so a thread reading
    ''' one column sees either the old string or the new one, never a mix. Nothing orders writes
    ''' across columns, though, so another thread may see Column_3 updated before Column_4.
    ''' </summary>
    Private StoredColumn_132 As String
    Private StoredColumn_133 As String
    Private StoredColumn_134 As String
    Private StoredColumn_135 As String
    Private StoredColumn_136 As String
    Private StoredColumn_137 As String
    Private StoredColumn_138 As String
    Private StoredColumn_139 As String
    Private StoredColumn_140 As String
    Private StoredColumn_141 As String
    Private StoredColumn_142 As String
    Private StoredColumn_143 As String
    Private StoredColumn_144 As String
    Private StoredColumn_145 As String
    Private StoredColumn_146 As String
    Private StoredColumn_147 As String
    Private StoredColumn_148 As String
    Private StoredColumn_149 As String
    Private StoredColumn_150 As String
    Private StoredColumn_151 As String
    Private StoredColumn_152 As String
    Private StoredColumn_153 As String
    Private StoredColumn_154 As String
    Private StoredColumn_155 As String
    Private StoredColumn_156 As String
    Private StoredColumn_157 As String
    Private StoredColumn_158 As String
    Private StoredColumn_159 As String
    Private StoredColumn_160 As String
    Private StoredColumn_161 As String
    ''' <summary>
    ''' The class does not override Equals, so Equals and Is compare rows by identity. Two rows that
    ''' hold identical text in every column are still unequal, and checking that they match means
    ''' comparing column by column.
    ''' </summary>
    Private StoredColumn_162 As String
    Private StoredColumn_163 As String
    Private StoredColumn_164 As String
    Private StoredColumn_165 As String
    Private StoredColumn_166 As String
    Private StoredColumn_167 As String
    Private StoredColumn_168 As String
    Private StoredColumn_169 As String
    Private StoredColumn_170 As String
    Private StoredColumn_171 As String
    Private StoredColumn_172 As String
    Private StoredColumn_173 As String
    Private StoredColumn_174 As String
    Private StoredColumn_175 As String
    Private StoredColumn_176 As String
    Private StoredColumn_177 As String
    Private StoredColumn_178 As String
    Private StoredColumn_179 As String
    Private StoredColumn_180 As String
    Private StoredColumn_181 As String
    ''' <summary>
    ''' The class does not override GetHashCode either, so a row used as a dictionary key or in a
    ''' HashSet is hashed by identity. Two rows with the same text in every column count as two
    ''' separate keys.
    ''' </summary>
    Private StoredColumn_182 As String
    Private StoredColumn_183 As String
    Private StoredColumn_184 As String
    Private StoredColumn_185 As String
    Private StoredColumn_186 As String
    Private StoredColumn_187 As String
    Private StoredColumn_188 As String
    Private StoredColumn_189 As String
    Private StoredColumn_190 As String
    Private StoredColumn_191 As String
    Private StoredColumn_192 As String
    Private StoredColumn_193 As String
    Private StoredColumn_194 As String
    Private StoredColumn_195 As String
    Private StoredColumn_196 As String
    Private StoredColumn_197 As String
    Private StoredColumn_198 As String
    Private StoredColumn_199 As String
    Private StoredColumn_200 As String
    Private StoredColumn_201 As String
    Private StoredColumn_202 As String
    Private StoredColumn_203 As String
    Private StoredColumn_204 As String
    Private StoredColumn_205 As String
    Private StoredColumn_206 As String
    Private StoredColumn_207 As String
    Private StoredColumn_208 As String
    Private StoredColumn_209 As String
    Private StoredColumn_210 As String
    Private StoredColumn_211 As String
    ''' <summary>
    ''' The class has no Clone method, and Object.MemberwiseClone is Protected, so only code inside
    ''' the class could call it. Code elsewhere that needs a copy of a row has to create a new
    ''' instance and copy each of the 269 properties.
    ''' </summary>
    Private StoredColumn_212 As String
    Private StoredColumn_213 As String
    Private StoredColumn_214 As String
    Private StoredColumn_215 As String
    Private StoredColumn_216 As String
    Private StoredColumn_217 As String
    Private StoredColumn_218 As String
    Private StoredColumn_219 As String
    Private StoredColumn_220 As String
    Private StoredColumn_221 As String
    Private StoredColumn_222 As String
    Private StoredColumn_223 As String
    Private StoredColumn_224 As String
    Private StoredColumn_225 As String
    Private StoredColumn_226 As String
    Private StoredColumn_227 As String
    Private StoredColumn_228 As String
    Private StoredColumn_229 As String
    Private StoredColumn_230 As String
    Private StoredColumn_231 As String
    Private StoredColumn_232 As String
    Private StoredColumn_233 As String
    Private StoredColumn_234 As String
    Private StoredColumn_235 As String
    Private StoredColumn_236 As String
    Private StoredColumn_237 As String
    Private StoredColumn_238 As String
    Private StoredColumn_239 As String
    Private StoredColumn_240 As String
    Private StoredColumn_241 As String
    ''' <summary>
    ''' Rows are reference objects. Assigning a row to a second variable, or adding it to a list,
    ''' copies only the reference, so a column set through either reference is seen through both.
    ''' </summary>
    Private StoredColumn_242 As String
    Private StoredColumn_243 As String
    Private StoredColumn_244 As String
    Private StoredColumn_245 As String
    Private StoredColumn_246 As String
    Private StoredColumn_247 As String
    Private StoredColumn_248 As String
    Private StoredColumn_249 As String
    Private StoredColumn_250 As String
    Private StoredColumn_251 As String
    Private StoredColumn_252 As String
    Private StoredColumn_253 As String
    Private StoredColumn_254 As String
    Private StoredColumn_255 As String
    Private StoredColumn_256 As String
    Private StoredColumn_257 As String
    Private StoredColumn_258 As String
    Private StoredColumn_259 As String
    Private StoredColumn_260 As String
    Private StoredColumn_261 As String
    Private StoredColumn_262 As String
    Private StoredColumn_263 As String
    Private StoredColumn_264 As String
    Private StoredColumn_265 As String
    Private StoredColumn_266 As String
    Private StoredColumn_267 As String
    Private StoredColumn_268 As String
    ''' <summary>
    ''' Reflecting over the private instance fields finds 270 of them, StoredColumn_1 through
    ''' StoredColumn_270. Reflecting over the public properties finds 269, so code that pairs fields
    ''' with properties by position or by count is off by one. Pairing them by the number after the
    ''' underscore keeps each field with its own property.
    ''' </summary>
    Private StoredColumn_269 As String
    ''' <summary>
    ''' This is the last field. The numbering stops at 270 and matches the last public property.
    ''' </summary>
    Private StoredColumn_270 As String

    ''' <summary>
    ''' Every property from here on follows the same pattern, with no validation, trimming,
    ''' length limit or conversion. Whatever is assigned, including Nothing or an empty string,
    ''' comes back unchanged on the next read. Windows Forms binding works on public properties
    ''' rather than fields, so a bound screen reads and writes these properties, not the fields
    ''' behind them.
    ''' </summary>
    Public Property Column_2 As String
        Get
            ' The getter returns the field's reference as it is, with no copy made. Neither
            ' accessor can throw, because each only reads or writes a field of the current
            ' instance.
            Return StoredColumn_2
        End Get
        Set(ByVal value As String)
            ' The setter raises no change event, and the class implements no notification
            ' interface. A control bound to this column therefore shows a value set from code
            ' only after the binding reads it again. The same holds for every other column.
            StoredColumn_2 = value
        End Set
    End Property

    ''' <summary>
    ''' Numbering starts at 2, so in declaration order Column_N is the (N - 1)th public property.
    ''' Column_3 is second, Column_100 is 99th and Column_270 is 269th.
    ''' </summary>
    Public Property Column_3 As String
        Get
            Return StoredColumn_3
        End Get
        Set(ByVal value As String)
            ' ByVal passes the caller's string reference by value. The setter stores the same
            ' reference the caller holds, and reassigning value inside the setter would never
            ' affect the caller's variable.
            StoredColumn_3 = value
        End Set
    End Property

    Public Property Column_4 As String
        Get
            ' The getter has no side effects. Reading Column_4 any number of times, in any order
            ' with other columns, returns the same reference until a setter runs.
            Return StoredColumn_4
        End Get
        Set(ByVal value As String)
            ' Setting a column to the value it already holds stores the same reference again and
            ' does nothing else, since no event fires and no flag is set.
            StoredColumn_4 = value
        End Set
    End Property

    Public Property Column_5 As String
        Get
            Return StoredColumn_5
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing returns a column to the state of a new row. The class has no reset
            ' method, so clearing a whole row means setting all 269 properties to Nothing or
            ' creating a new instance.
            StoredColumn_5 = value
        End Set
    End Property

    Public Property Column_6 As String
        Get
            Return StoredColumn_6
        End Get
        Set(ByVal value As String)
            StoredColumn_6 = value
        End Set
    End Property

    Public Property Column_7 As String
        Get
            ' A column that was never set returns Nothing, so a caller that writes Column_7.Length
            ' or Column_7.Trim() gets a NullReferenceException. String.IsNullOrEmpty(Column_7)
            ' tests for Nothing and for an empty string in one call.
            Return StoredColumn_7
        End Get
        Set(ByVal value As String)
            StoredColumn_7 = value
        End Set
    End Property

    Public Property Column_8 As String
        Get
            ' The Visual Basic = operator treats a Nothing string as equal to "", so Column_8 = ""
            ' is True for a column that was never set. String.Equals(Column_8, "") and Column_8 Is
            ' Nothing tell the two cases apart.
            Return StoredColumn_8
        End Get
        Set(ByVal value As String)
            StoredColumn_8 = value
        End Set
    End Property

    Public Property Column_9 As String
        Get
            ' The Visual Basic Len function returns 0 for a Nothing string, so Len(Column_9) is 0
            ' on a new row, while Column_9.Length throws there.
            Return StoredColumn_9
        End Get
        Set(ByVal value As String)
            StoredColumn_9 = value
        End Set
    End Property

    Public Property Column_10 As String
        Get
            ' The Visual Basic & operator treats Nothing as empty text, so "A" & Column_10 gives
            ' "A" when the column was never set, not an error.
            Return StoredColumn_10
        End Get
        Set(ByVal value As String)
            StoredColumn_10 = value
        End Set
    End Property

    Public Property Column_11 As String
        Get
            ' The Visual Basic Trim function returns an empty string for Nothing, while the
            ' String.Trim method called on Nothing throws. The stored value itself stays untrimmed
            ' either way.
            Return StoredColumn_11
        End Get
        Set(ByVal value As String)
            StoredColumn_11 = value
        End Set
    End Property

    Public Property Column_12 As String
        Get
            Return StoredColumn_12
        End Get
        Set(ByVal value As String)
            ' The property type is String. Assigning a number or a date converts it implicitly
            ' only under Option Strict Off; under Option Strict On the caller must call CStr or
            ' ToString first.
            StoredColumn_12 = value
        End Set
    End Property

    Public Property Column_13 As String
        Get
            Return StoredColumn_13
        End Get
        Set(ByVal value As String)
            ' Any conversion from a number happens in the caller before the setter runs, so the
            ' stored text depends on the caller's culture. CStr(1.5) gives "1.5" under an English
            ' culture and "1,5" under a German one, and the column keeps whichever text arrived.
            StoredColumn_13 = value
        End Set
    End Property

    Public Property Column_14 As String
        Get
            ' String.Compare places Nothing before every string, including "", so sorting rows by
            ' Column_14 puts never-set rows first, ahead of rows set to empty text.
            Return StoredColumn_14
        End Get
        Set(ByVal value As String)
            StoredColumn_14 = value
        End Set
    End Property

    Public Property Column_15 As String
        Get
            Return StoredColumn_15
        End Get
        Set(ByVal value As String)
            ' String.Join treats Nothing elements as empty, so joining a row's columns with a
            ' separator never fails on unset columns. The result shows them as nothing between two
            ' separators.
            StoredColumn_15 = value
        End Set
    End Property

    Public Property Column_16 As String
        Get
            Return StoredColumn_16
        End Get
        Set(ByVal value As String)
            ' A value may contain commas, tabs, quotes or line breaks, and the row keeps them as
            ' they are. Code that writes rows to a delimited text format has to quote or escape
            ' such values itself.
            StoredColumn_16 = value
        End Set
    End Property

    ''' <summary>
    ''' The properties are not Overridable, so a derived class cannot override how a column is read
    ''' or written. It can only add members of its own.
    ''' </summary>
    Public Property Column_17 As String
        Get
            Return StoredColumn_17
        End Get
        Set(ByVal value As String)
            StoredColumn_17 = value
        End Set
    End Property

    ''' <summary>
    ''' All columns are instance properties. Reading Column_18 through a row variable that is
    ''' Nothing throws a NullReferenceException before the getter runs.
    ''' </summary>
    Public Property Column_18 As String
        Get
            Return StoredColumn_18
        End Get
        Set(ByVal value As String)
            StoredColumn_18 = value
        End Set
    End Property

    ''' <summary>
    ''' With no constructor declared, Visual Basic supplies a public parameterless one. That makes
    ''' New ReportSchemaSolvoLorRemarks With {.Column_19 = "a"} valid, and it leaves every column
    ''' other than Column_19 at Nothing.
    ''' </summary>
    Public Property Column_19 As String
        Get
            Return StoredColumn_19
        End Get
        Set(ByVal value As String)
            StoredColumn_19 = value
        End Set
    End Property

    ''' <summary>
    ''' A binding names its column as a string such as "Column_20", so renaming or removing a
    ''' property breaks the binding only at run time. The compiler does not catch it.
    ''' </summary>
    Public Property Column_20 As String
        Get
            Return StoredColumn_20
        End Get
        Set(ByVal value As String)
            StoredColumn_20 = value
        End Set
    End Property

    ''' <summary>
    ''' GetType(ReportSchemaSolvoLorRemarks).GetProperty("Column_" &amp; n) finds a property only
    ''' for n from 2 to 270. For n = 1 or n = 271 it returns Nothing, and calling GetValue on that
    ''' result throws.
    ''' </summary>
    Public Property Column_21 As String
        Get
            Return StoredColumn_21
        End Get
        Set(ByVal value As String)
            StoredColumn_21 = value
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic names are case-insensitive, so row.column_22 compiles and reaches Column_22.
    ''' Reflection is case-sensitive by default, though, and GetProperty("column_22") without
    ''' BindingFlags.IgnoreCase returns Nothing.
    ''' </summary>
    Public Property Column_22 As String
        Get
            Return StoredColumn_22
        End Get
        Set(ByVal value As String)
            StoredColumn_22 = value
        End Set
    End Property

    Public Property Column_23 As String
        Get
            Return StoredColumn_23
        End Get
        Set(ByVal value As String)
            ' CallByName(row, "Column_" & i, CallType.Let, value) sets a column chosen by number.
            ' Run for i = 2 To 270, it writes all 269 columns; any i outside that range names no
            ' member, and the call fails.
            StoredColumn_23 = value
        End Set
    End Property

    Public Property Column_24 As String
        Get
            Return StoredColumn_24
        End Get
        Set(ByVal value As String)
            StoredColumn_24 = value
        End Set
    End Property

    Public Property Column_25 As String
        Get
            Return StoredColumn_25
        End Get
        Set(ByVal value As String)
            StoredColumn_25 = value
        End Set
    End Property

    Public Property Column_26 As String
        Get
            Return StoredColumn_26
        End Get
        Set(ByVal value As String)
            StoredColumn_26 = value
        End Set
    End Property

    Public Property Column_27 As String
        Get
            Return StoredColumn_27
        End Get
        Set(ByVal value As String)
            StoredColumn_27 = value
        End Set
    End Property

    Public Property Column_28 As String
        Get
            Return StoredColumn_28
        End Get
        Set(ByVal value As String)
            StoredColumn_28 = value
        End Set
    End Property

    Public Property Column_29 As String
        Get
            Return StoredColumn_29
        End Get
        Set(ByVal value As String)
            StoredColumn_29 = value
        End Set
    End Property

    Public Property Column_30 As String
        Get
            Return StoredColumn_30
        End Get
        Set(ByVal value As String)
            StoredColumn_30 = value
        End Set
    End Property

    Public Property Column_31 As String
        Get
            Return StoredColumn_31
        End Get
        Set(ByVal value As String)
            StoredColumn_31 = value
        End Set
    End Property

    Public Property Column_32 As String
        Get
            Return StoredColumn_32
        End Get
        Set(ByVal value As String)
            StoredColumn_32 = value
        End Set
    End Property

    Public Property Column_33 As String
        Get
            Return StoredColumn_33
        End Get
        Set(ByVal value As String)
            StoredColumn_33 = value
        End Set
    End Property

    Public Property Column_34 As String
        Get
            Return StoredColumn_34
        End Get
        Set(ByVal value As String)
            StoredColumn_34 = value
        End Set
    End Property

    Public Property Column_35 As String
        Get
            Return StoredColumn_35
        End Get
        Set(ByVal value As String)
            ' Leading and trailing spaces are kept, so "A" and "A " are different values. They
            ' compare unequal with Equals, with the Visual Basic = operator, and as dictionary
            ' keys.
            StoredColumn_35 = value
        End Set
    End Property

    Public Property Column_36 As String
        Get
            Return StoredColumn_36
        End Get
        Set(ByVal value As String)
            StoredColumn_36 = value
        End Set
    End Property

    Public Property Column_37 As String
        Get
            Return StoredColumn_37
        End Get
        Set(ByVal value As String)
            StoredColumn_37 = value
        End Set
    End Property

    Public Property Column_38 As String
        Get
            Return StoredColumn_38
        End Get
        Set(ByVal value As String)
            StoredColumn_38 = value
        End Set
    End Property

    Public Property Column_39 As String
        Get
            Return StoredColumn_39
        End Get
        Set(ByVal value As String)
            StoredColumn_39 = value
        End Set
    End Property

    Public Property Column_40 As String
        Get
            Return StoredColumn_40
        End Get
        Set(ByVal value As String)
            ' Storing text built with a StringBuilder needs its ToString result. That is a
            ' separate string, so later changes to the builder do not reach the column.
            StoredColumn_40 = value
        End Set
    End Property

    Public Property Column_41 As String
        Get
            Return StoredColumn_41
        End Get
        Set(ByVal value As String)
            StoredColumn_41 = value
        End Set
    End Property

    Public Property Column_42 As String
        Get
            Return StoredColumn_42
        End Get
        Set(ByVal value As String)
            StoredColumn_42 = value
        End Set
    End Property

    Public Property Column_43 As String
        Get
            Return StoredColumn_43
        End Get
        Set(ByVal value As String)
            StoredColumn_43 = value
        End Set
    End Property

    Public Property Column_44 As String
        Get
            Return StoredColumn_44
        End Get
        Set(ByVal value As String)
            StoredColumn_44 = value
        End Set
    End Property

    Public Property Column_45 As String
        Get
            Return StoredColumn_45
        End Get
        Set(ByVal value As String)
            StoredColumn_45 = value
        End Set
    End Property

    Public Property Column_46 As String
        Get
            Return StoredColumn_46
        End Get
        Set(ByVal value As String)
            StoredColumn_46 = value
        End Set
    End Property

    Public Property Column_47 As String
        Get
            Return StoredColumn_47
        End Get
        Set(ByVal value As String)
            StoredColumn_47 = value
        End Set
    End Property

    Public Property Column_48 As String
        Get
            Return StoredColumn_48
        End Get
        Set(ByVal value As String)
            StoredColumn_48 = value
        End Set
    End Property

    Public Property Column_49 As String
        Get
            Return StoredColumn_49
        End Get
        Set(ByVal value As String)
            StoredColumn_49 = value
        End Set
    End Property

    Public Property Column_50 As String
        Get
            ' A bound control can call a getter many times while it repaints or validates. Each
            ' call is a single field read, so repeated reads cost nothing extra and return the
            ' same value.
            Return StoredColumn_50
        End Get
        Set(ByVal value As String)
            StoredColumn_50 = value
        End Set
    End Property

    Public Property Column_51 As String
        Get
            Return StoredColumn_51
        End Get
        Set(ByVal value As String)
            StoredColumn_51 = value
        End Set
    End Property

    Public Property Column_52 As String
        Get
            Return StoredColumn_52
        End Get
        Set(ByVal value As String)
            StoredColumn_52 = value
        End Set
    End Property

    Public Property Column_53 As String
        Get
            Return StoredColumn_53
        End Get
        Set(ByVal value As String)
            StoredColumn_53 = value
        End Set
    End Property

    Public Property Column_54 As String
        Get
            Return StoredColumn_54
        End Get
        Set(ByVal value As String)
            StoredColumn_54 = value
        End Set
    End Property

    Public Property Column_55 As String
        Get
            Return StoredColumn_55
        End Get
        Set(ByVal value As String)
            StoredColumn_55 = value
        End Set
    End Property

    Public Property Column_56 As String
        Get
            Return StoredColumn_56
        End Get
        Set(ByVal value As String)
            StoredColumn_56 = value
        End Set
    End Property

    Public Property Column_57 As String
        Get
            Return StoredColumn_57
        End Get
        Set(ByVal value As String)
            StoredColumn_57 = value
        End Set
    End Property

    Public Property Column_58 As String
        Get
            Return StoredColumn_58
        End Get
        Set(ByVal value As String)
            StoredColumn_58 = value
        End Set
    End Property

    Public Property Column_59 As String
        Get
            Return StoredColumn_59
        End Get
        Set(ByVal value As String)
            StoredColumn_59 = value
        End Set
    End Property

    ''' <summary>
    ''' No DisplayName, Browsable or other attribute is declared on any column. A grid or property
    ''' editor that builds its columns from these properties has only raw names such as Column_60 to
    ''' show as captions.
    ''' </summary>
    Public Property Column_60 As String
        Get
            Return StoredColumn_60
        End Get
        Set(ByVal value As String)
            StoredColumn_60 = value
        End Set
    End Property

    Public Property Column_61 As String
        Get
            Return StoredColumn_61
        End Get
        Set(ByVal value As String)
            StoredColumn_61 = value
        End Set
    End Property

    Public Property Column_62 As String
        Get
            Return StoredColumn_62
        End Get
        Set(ByVal value As String)
            StoredColumn_62 = value
        End Set
    End Property

    Public Property Column_63 As String
        Get
            Return StoredColumn_63
        End Get
        Set(ByVal value As String)
            StoredColumn_63 = value
        End Set
    End Property

    Public Property Column_64 As String
        Get
            Return StoredColumn_64
        End Get
        Set(ByVal value As String)
            StoredColumn_64 = value
        End Set
    End Property

    Public Property Column_65 As String
        Get
            Return StoredColumn_65
        End Get
        Set(ByVal value As String)
            StoredColumn_65 = value
        End Set
    End Property

    Public Property Column_66 As String
        Get
            Return StoredColumn_66
        End Get
        Set(ByVal value As String)
            StoredColumn_66 = value
        End Set
    End Property

    Public Property Column_67 As String
        Get
            Return StoredColumn_67
        End Get
        Set(ByVal value As String)
            StoredColumn_67 = value
        End Set
    End Property

    Public Property Column_68 As String
        Get
            Return StoredColumn_68
        End Get
        Set(ByVal value As String)
            StoredColumn_68 = value
        End Set
    End Property

    Public Property Column_69 As String
        Get
            Return StoredColumn_69
        End Get
        Set(ByVal value As String)
            StoredColumn_69 = value
        End Set
    End Property

    Public Property Column_70 As String
        Get
            Return StoredColumn_70
        End Get
        Set(ByVal value As String)
            ' Case is kept exactly as assigned. String.Equals treats "abc" and "ABC" as different,
            ' while the Visual Basic = operator in a file compiled with Option Compare Text treats
            ' them as equal.
            StoredColumn_70 = value
        End Set
    End Property

    Public Property Column_71 As String
        Get
            Return StoredColumn_71
        End Get
        Set(ByVal value As String)
            StoredColumn_71 = value
        End Set
    End Property

    Public Property Column_72 As String
        Get
            Return StoredColumn_72
        End Get
        Set(ByVal value As String)
            StoredColumn_72 = value
        End Set
    End Property

    Public Property Column_73 As String
        Get
            Return StoredColumn_73
        End Get
        Set(ByVal value As String)
            StoredColumn_73 = value
        End Set
    End Property

    Public Property Column_74 As String
        Get
            Return StoredColumn_74
        End Get
        Set(ByVal value As String)
            StoredColumn_74 = value
        End Set
    End Property

    Public Property Column_75 As String
        Get
            Return StoredColumn_75
        End Get
        Set(ByVal value As String)
            StoredColumn_75 = value
        End Set
    End Property

    Public Property Column_76 As String
        Get
            Return StoredColumn_76
        End Get
        Set(ByVal value As String)
            StoredColumn_76 = value
        End Set
    End Property

    Public Property Column_77 As String
        Get
            Return StoredColumn_77
        End Get
        Set(ByVal value As String)
            StoredColumn_77 = value
        End Set
    End Property

    Public Property Column_78 As String
        Get
            Return StoredColumn_78
        End Get
        Set(ByVal value As String)
            StoredColumn_78 = value
        End Set
    End Property

    Public Property Column_79 As String
        Get
            Return StoredColumn_79
        End Get
        Set(ByVal value As String)
            StoredColumn_79 = value
        End Set
    End Property

    ''' <summary>
    ''' Every column is text, so sorting by one compares characters, not numbers. "10" sorts before
    ''' "9" because the character "1" comes before "9", and numeric order needs a conversion in the
    ''' sorting code.
    ''' </summary>
    Public Property Column_80 As String
        Get
            Return StoredColumn_80
        End Get
        Set(ByVal value As String)
            StoredColumn_80 = value
        End Set
    End Property

    Public Property Column_81 As String
        Get
            Return StoredColumn_81
        End Get
        Set(ByVal value As String)
            StoredColumn_81 = value
        End Set
    End Property

    Public Property Column_82 As String
        Get
            Return StoredColumn_82
        End Get
        Set(ByVal value As String)
            StoredColumn_82 = value
        End Set
    End Property

    Public Property Column_83 As String
        Get
            Return StoredColumn_83
        End Get
        Set(ByVal value As String)
            StoredColumn_83 = value
        End Set
    End Property

    Public Property Column_84 As String
        Get
            Return StoredColumn_84
        End Get
        Set(ByVal value As String)
            StoredColumn_84 = value
        End Set
    End Property

    Public Property Column_85 As String
        Get
            Return StoredColumn_85
        End Get
        Set(ByVal value As String)
            StoredColumn_85 = value
        End Set
    End Property

    Public Property Column_86 As String
        Get
            Return StoredColumn_86
        End Get
        Set(ByVal value As String)
            StoredColumn_86 = value
        End Set
    End Property

    Public Property Column_87 As String
        Get
            Return StoredColumn_87
        End Get
        Set(ByVal value As String)
            StoredColumn_87 = value
        End Set
    End Property

    Public Property Column_88 As String
        Get
            Return StoredColumn_88
        End Get
        Set(ByVal value As String)
            StoredColumn_88 = value
        End Set
    End Property

    Public Property Column_89 As String
        Get
            Return StoredColumn_89
        End Get
        Set(ByVal value As String)
            StoredColumn_89 = value
        End Set
    End Property

    ''' <summary>
    ''' NameOf(ReportSchemaSolvoLorRemarks.Column_90) yields the text "Column_90" and is checked at
    ''' compile time. A binding or lookup built from it fails to compile if the property is renamed.
    ''' </summary>
    Public Property Column_90 As String
        Get
            Return StoredColumn_90
        End Get
        Set(ByVal value As String)
            StoredColumn_90 = value
        End Set
    End Property

    Public Property Column_91 As String
        Get
            Return StoredColumn_91
        End Get
        Set(ByVal value As String)
            StoredColumn_91 = value
        End Set
    End Property

    Public Property Column_92 As String
        Get
            Return StoredColumn_92
        End Get
        Set(ByVal value As String)
            StoredColumn_92 = value
        End Set
    End Property

    Public Property Column_93 As String
        Get
            Return StoredColumn_93
        End Get
        Set(ByVal value As String)
            StoredColumn_93 = value
        End Set
    End Property

    Public Property Column_94 As String
        Get
            Return StoredColumn_94
        End Get
        Set(ByVal value As String)
            StoredColumn_94 = value
        End Set
    End Property

    Public Property Column_95 As String
        Get
            Return StoredColumn_95
        End Get
        Set(ByVal value As String)
            StoredColumn_95 = value
        End Set
    End Property

    Public Property Column_96 As String
        Get
            Return StoredColumn_96
        End Get
        Set(ByVal value As String)
            StoredColumn_96 = value
        End Set
    End Property

    Public Property Column_97 As String
        Get
            Return StoredColumn_97
        End Get
        Set(ByVal value As String)
            StoredColumn_97 = value
        End Set
    End Property

    Public Property Column_98 As String
        Get
            Return StoredColumn_98
        End Get
        Set(ByVal value As String)
            StoredColumn_98 = value
        End Set
    End Property

    Public Property Column_99 As String
        Get
            Return StoredColumn_99
        End Get
        Set(ByVal value As String)
            StoredColumn_99 = value
        End Set
    End Property

    ''' <summary>
    ''' Names end in plain decimal numbers with no zero padding. Sorting names as text therefore
    ''' gives "Column_100" before "Column_2" before "Column_20", so code that needs column order
    ''' should sort by the number after the underscore.
    ''' </summary>
    Public Property Column_100 As String
        Get
            Return StoredColumn_100
        End Get
        Set(ByVal value As String)
            ' Passing a column to a ByRef parameter works through copy-in and copy-out in Visual
            ' Basic. The getter runs before the call, and this setter runs after the call returns
            ' with whatever value the parameter then holds.
            StoredColumn_100 = value
        End Set
    End Property

    Public Property Column_101 As String
        Get
            Return StoredColumn_101
        End Get
        Set(ByVal value As String)
            StoredColumn_101 = value
        End Set
    End Property

    Public Property Column_102 As String
        Get
            Return StoredColumn_102
        End Get
        Set(ByVal value As String)
            StoredColumn_102 = value
        End Set
    End Property

    Public Property Column_103 As String
        Get
            Return StoredColumn_103
        End Get
        Set(ByVal value As String)
            StoredColumn_103 = value
        End Set
    End Property

    Public Property Column_104 As String
        Get
            Return StoredColumn_104
        End Get
        Set(ByVal value As String)
            StoredColumn_104 = value
        End Set
    End Property

    Public Property Column_105 As String
        Get
            Return StoredColumn_105
        End Get
        Set(ByVal value As String)
            StoredColumn_105 = value
        End Set
    End Property

    Public Property Column_106 As String
        Get
            Return StoredColumn_106
        End Get
        Set(ByVal value As String)
            StoredColumn_106 = value
        End Set
    End Property

    Public Property Column_107 As String
        Get
            Return StoredColumn_107
        End Get
        Set(ByVal value As String)
            StoredColumn_107 = value
        End Set
    End Property

    Public Property Column_108 As String
        Get
            Return StoredColumn_108
        End Get
        Set(ByVal value As String)
            StoredColumn_108 = value
        End Set
    End Property

    Public Property Column_109 As String
        Get
            Return StoredColumn_109
        End Get
        Set(ByVal value As String)
            StoredColumn_109 = value
        End Set
    End Property

    Public Property Column_110 As String
        Get
            Return StoredColumn_110
        End Get
        Set(ByVal value As String)
            StoredColumn_110 = value
        End Set
    End Property

    Public Property Column_111 As String
        Get
            Return StoredColumn_111
        End Get
        Set(ByVal value As String)
            StoredColumn_111 = value
        End Set
    End Property

    Public Property Column_112 As String
        Get
            Return StoredColumn_112
        End Get
        Set(ByVal value As String)
            StoredColumn_112 = value
        End Set
    End Property

    Public Property Column_113 As String
        Get
            Return StoredColumn_113
        End Get
        Set(ByVal value As String)
            ' A filter such as rows.Where(Function(r) r.Column_113 IsNot Nothing) drops rows that
            ' never set the column but keeps rows where it was set to "", because an empty string
            ' is not Nothing.
            StoredColumn_113 = value
        End Set
    End Property

    Public Property Column_114 As String
        Get
            Return StoredColumn_114
        End Get
        Set(ByVal value As String)
            StoredColumn_114 = value
        End Set
    End Property

    Public Property Column_115 As String
        Get
            Return StoredColumn_115
        End Get
        Set(ByVal value As String)
            StoredColumn_115 = value
        End Set
    End Property

    Public Property Column_116 As String
        Get
            Return StoredColumn_116
        End Get
        Set(ByVal value As String)
            StoredColumn_116 = value
        End Set
    End Property

    Public Property Column_117 As String
        Get
            Return StoredColumn_117
        End Get
        Set(ByVal value As String)
            StoredColumn_117 = value
        End Set
    End Property

    Public Property Column_118 As String
        Get
            Return StoredColumn_118
        End Get
        Set(ByVal value As String)
            StoredColumn_118 = value
        End Set
    End Property

    Public Property Column_119 As String
        Get
            Return StoredColumn_119
        End Get
        Set(ByVal value As String)
            StoredColumn_119 = value
        End Set
    End Property

    Public Property Column_120 As String
        Get
            Return StoredColumn_120
        End Get
        Set(ByVal value As String)
            StoredColumn_120 = value
        End Set
    End Property

    Public Property Column_121 As String
        Get
            Return StoredColumn_121
        End Get
        Set(ByVal value As String)
            StoredColumn_121 = value
        End Set
    End Property

    Public Property Column_122 As String
        Get
            Return StoredColumn_122
        End Get
        Set(ByVal value As String)
            StoredColumn_122 = value
        End Set
    End Property

    Public Property Column_123 As String
        Get
            Return StoredColumn_123
        End Get
        Set(ByVal value As String)
            StoredColumn_123 = value
        End Set
    End Property

    ''' <summary>
    ''' Counting the columns that hold a value means testing each property from Column_2 to
    ''' Column_270 for IsNot Nothing. A new row counts 0, and a row with every column set counts
    ''' 269.
    ''' </summary>
    Public Property Column_124 As String
        Get
            Return StoredColumn_124
        End Get
        Set(ByVal value As String)
            StoredColumn_124 = value
        End Set
    End Property

    Public Property Column_125 As String
        Get
            Return StoredColumn_125
        End Get
        Set(ByVal value As String)
            StoredColumn_125 = value
        End Set
    End Property

    Public Property Column_126 As String
        Get
            Return StoredColumn_126
        End Get
        Set(ByVal value As String)
            StoredColumn_126 = value
        End Set
    End Property

    Public Property Column_127 As String
        Get
            Return StoredColumn_127
        End Get
        Set(ByVal value As String)
            StoredColumn_127 = value
        End Set
    End Property

    Public Property Column_128 As String
        Get
            Return StoredColumn_128
        End Get
        Set(ByVal value As String)
            StoredColumn_128 = value
        End Set
    End Property

    Public Property Column_129 As String
        Get
            Return StoredColumn_129
        End Get
        Set(ByVal value As String)
            StoredColumn_129 = value
        End Set
    End Property

    Public Property Column_130 As String
        Get
            Return StoredColumn_130
        End Get
        Set(ByVal value As String)
            StoredColumn_130 = value
        End Set
    End Property

    Public Property Column_131 As String
        Get
            Return StoredColumn_131
        End Get
        Set(ByVal value As String)
            StoredColumn_131 = value
        End Set
    End Property

    Public Property Column_132 As String
        Get
            Return StoredColumn_132
        End Get
        Set(ByVal value As String)
            StoredColumn_132 = value
        End Set
    End Property

    Public Property Column_133 As String
        Get
            Return StoredColumn_133
        End Get
        Set(ByVal value As String)
            StoredColumn_133 = value
        End Set
    End Property

    Public Property Column_134 As String
        Get
            Return StoredColumn_134
        End Get
        Set(ByVal value As String)
            StoredColumn_134 = value
        End Set
    End Property

    Public Property Column_135 As String
        Get
            Return StoredColumn_135
        End Get
        Set(ByVal value As String)
            ' An interpolated string or String.Format renders a Nothing argument as empty text, so
            ' $"[{row.Column_135}]" gives "[]" for a column that was never set.
            StoredColumn_135 = value
        End Set
    End Property

    Public Property Column_136 As String
        Get
            Return StoredColumn_136
        End Get
        Set(ByVal value As String)
            StoredColumn_136 = value
        End Set
    End Property

    Public Property Column_137 As String
        Get
            Return StoredColumn_137
        End Get
        Set(ByVal value As String)
            StoredColumn_137 = value
        End Set
    End Property

    Public Property Column_138 As String
        Get
            Return StoredColumn_138
        End Get
        Set(ByVal value As String)
            StoredColumn_138 = value
        End Set
    End Property

    Public Property Column_139 As String
        Get
            Return StoredColumn_139
        End Get
        Set(ByVal value As String)
            StoredColumn_139 = value
        End Set
    End Property

    Public Property Column_140 As String
        Get
            Return StoredColumn_140
        End Get
        Set(ByVal value As String)
            StoredColumn_140 = value
        End Set
    End Property

    Public Property Column_141 As String
        Get
            Return StoredColumn_141
        End Get
        Set(ByVal value As String)
            StoredColumn_141 = value
        End Set
    End Property

    Public Property Column_142 As String
        Get
            Return StoredColumn_142
        End Get
        Set(ByVal value As String)
            StoredColumn_142 = value
        End Set
    End Property

    Public Property Column_143 As String
        Get
            Return StoredColumn_143
        End Get
        Set(ByVal value As String)
            StoredColumn_143 = value
        End Set
    End Property

    Public Property Column_144 As String
        Get
            Return StoredColumn_144
        End Get
        Set(ByVal value As String)
            StoredColumn_144 = value
        End Set
    End Property

    Public Property Column_145 As String
        Get
            Return StoredColumn_145
        End Get
        Set(ByVal value As String)
            StoredColumn_145 = value
        End Set
    End Property

    Public Property Column_146 As String
        Get
            Return StoredColumn_146
        End Get
        Set(ByVal value As String)
            ' A value that spans lines keeps its line-break characters. "a" & vbCrLf & "b" is
            ' stored with a Length of 4, because vbCrLf counts as two characters.
            StoredColumn_146 = value
        End Set
    End Property

    Public Property Column_147 As String
        Get
            Return StoredColumn_147
        End Get
        Set(ByVal value As String)
            StoredColumn_147 = value
        End Set
    End Property

    Public Property Column_148 As String
        Get
            Return StoredColumn_148
        End Get
        Set(ByVal value As String)
            StoredColumn_148 = value
        End Set
    End Property

    Public Property Column_149 As String
        Get
            Return StoredColumn_149
        End Get
        Set(ByVal value As String)
            StoredColumn_149 = value
        End Set
    End Property

    Public Property Column_150 As String
        Get
            Return StoredColumn_150
        End Get
        Set(ByVal value As String)
            StoredColumn_150 = value
        End Set
    End Property

    Public Property Column_151 As String
        Get
            Return StoredColumn_151
        End Get
        Set(ByVal value As String)
            StoredColumn_151 = value
        End Set
    End Property

    Public Property Column_152 As String
        Get
            Return StoredColumn_152
        End Get
        Set(ByVal value As String)
            StoredColumn_152 = value
        End Set
    End Property

    Public Property Column_153 As String
        Get
            Return StoredColumn_153
        End Get
        Set(ByVal value As String)
            StoredColumn_153 = value
        End Set
    End Property

    Public Property Column_154 As String
        Get
            Return StoredColumn_154
        End Get
        Set(ByVal value As String)
            StoredColumn_154 = value
        End Set
    End Property

    Public Property Column_155 As String
        Get
            Return StoredColumn_155
        End Get
        Set(ByVal value As String)
            StoredColumn_155 = value
        End Set
    End Property

    Public Property Column_156 As String
        Get
            Return StoredColumn_156
        End Get
        Set(ByVal value As String)
            StoredColumn_156 = value
        End Set
    End Property

    Public Property Column_157 As String
        Get
            ' The class does not override ToString, so displaying a row object itself, for example
            ' in a list control with no member chosen for display, shows the type's full name
            ' rather than any column.
            Return StoredColumn_157
        End Get
        Set(ByVal value As String)
            StoredColumn_157 = value
        End Set
    End Property

    Public Property Column_158 As String
        Get
            Return StoredColumn_158
        End Get
        Set(ByVal value As String)
            StoredColumn_158 = value
        End Set
    End Property

    Public Property Column_159 As String
        Get
            Return StoredColumn_159
        End Get
        Set(ByVal value As String)
            StoredColumn_159 = value
        End Set
    End Property

    Public Property Column_160 As String
        Get
            Return StoredColumn_160
        End Get
        Set(ByVal value As String)
            StoredColumn_160 = value
        End Set
    End Property

    Public Property Column_161 As String
        Get
            Return StoredColumn_161
        End Get
        Set(ByVal value As String)
            StoredColumn_161 = value
        End Set
    End Property

    Public Property Column_162 As String
        Get
            Return StoredColumn_162
        End Get
        Set(ByVal value As String)
            StoredColumn_162 = value
        End Set
    End Property

    Public Property Column_163 As String
        Get
            Return StoredColumn_163
        End Get
        Set(ByVal value As String)
            StoredColumn_163 = value
        End Set
    End Property

    Public Property Column_164 As String
        Get
            Return StoredColumn_164
        End Get
        Set(ByVal value As String)
            StoredColumn_164 = value
        End Set
    End Property

    Public Property Column_165 As String
        Get
            Return StoredColumn_165
        End Get
        Set(ByVal value As String)
            StoredColumn_165 = value
        End Set
    End Property

    Public Property Column_166 As String
        Get
            Return StoredColumn_166
        End Get
        Set(ByVal value As String)
            StoredColumn_166 = value
        End Set
    End Property

    Public Property Column_167 As String
        Get
            Return StoredColumn_167
        End Get
        Set(ByVal value As String)
            StoredColumn_167 = value
        End Set
    End Property

    Public Property Column_168 As String
        Get
            Return StoredColumn_168
        End Get
        Set(ByVal value As String)
            ' Nothing records which columns were written. The setter runs even when a binding
            ' writes back unchanged text, so code that needs to know what changed must compare the
            ' row against a saved copy.
            StoredColumn_168 = value
        End Set
    End Property

    Public Property Column_169 As String
        Get
            Return StoredColumn_169
        End Get
        Set(ByVal value As String)
            StoredColumn_169 = value
        End Set
    End Property

    Public Property Column_170 As String
        Get
            Return StoredColumn_170
        End Get
        Set(ByVal value As String)
            StoredColumn_170 = value
        End Set
    End Property

    Public Property Column_171 As String
        Get
            Return StoredColumn_171
        End Get
        Set(ByVal value As String)
            StoredColumn_171 = value
        End Set
    End Property

    Public Property Column_172 As String
        Get
            Return StoredColumn_172
        End Get
        Set(ByVal value As String)
            StoredColumn_172 = value
        End Set
    End Property

    Public Property Column_173 As String
        Get
            Return StoredColumn_173
        End Get
        Set(ByVal value As String)
            StoredColumn_173 = value
        End Set
    End Property

    Public Property Column_174 As String
        Get
            Return StoredColumn_174
        End Get
        Set(ByVal value As String)
            StoredColumn_174 = value
        End Set
    End Property

    Public Property Column_175 As String
        Get
            Return StoredColumn_175
        End Get
        Set(ByVal value As String)
            StoredColumn_175 = value
        End Set
    End Property

    Public Property Column_176 As String
        Get
            Return StoredColumn_176
        End Get
        Set(ByVal value As String)
            StoredColumn_176 = value
        End Set
    End Property

    Public Property Column_177 As String
        Get
            Return StoredColumn_177
        End Get
        Set(ByVal value As String)
            StoredColumn_177 = value
        End Set
    End Property

    Public Property Column_178 As String
        Get
            Return StoredColumn_178
        End Get
        Set(ByVal value As String)
            StoredColumn_178 = value
        End Set
    End Property

    Public Property Column_179 As String
        Get
            Return StoredColumn_179
        End Get
        Set(ByVal value As String)
            ' .NET strings hold UTF-16 code units at 2 bytes each, so a 100-character value adds
            ' at least 200 bytes of character data on top of the reference in the field.
            StoredColumn_179 = value
        End Set
    End Property

    Public Property Column_180 As String
        Get
            Return StoredColumn_180
        End Get
        Set(ByVal value As String)
            StoredColumn_180 = value
        End Set
    End Property

    Public Property Column_181 As String
        Get
            Return StoredColumn_181
        End Get
        Set(ByVal value As String)
            StoredColumn_181 = value
        End Set
    End Property

    Public Property Column_182 As String
        Get
            Return StoredColumn_182
        End Get
        Set(ByVal value As String)
            StoredColumn_182 = value
        End Set
    End Property

    Public Property Column_183 As String
        Get
            Return StoredColumn_183
        End Get
        Set(ByVal value As String)
            StoredColumn_183 = value
        End Set
    End Property

    Public Property Column_184 As String
        Get
            Return StoredColumn_184
        End Get
        Set(ByVal value As String)
            StoredColumn_184 = value
        End Set
    End Property

    Public Property Column_185 As String
        Get
            Return StoredColumn_185
        End Get
        Set(ByVal value As String)
            StoredColumn_185 = value
        End Set
    End Property

    Public Property Column_186 As String
        Get
            Return StoredColumn_186
        End Get
        Set(ByVal value As String)
            StoredColumn_186 = value
        End Set
    End Property

    Public Property Column_187 As String
        Get
            Return StoredColumn_187
        End Get
        Set(ByVal value As String)
            StoredColumn_187 = value
        End Set
    End Property

    Public Property Column_188 As String
        Get
            Return StoredColumn_188
        End Get
        Set(ByVal value As String)
            StoredColumn_188 = value
        End Set
    End Property

    Public Property Column_189 As String
        Get
            Return StoredColumn_189
        End Get
        Set(ByVal value As String)
            StoredColumn_189 = value
        End Set
    End Property

    Public Property Column_190 As String
        Get
            Return StoredColumn_190
        End Get
        Set(ByVal value As String)
            ' Comparing a column with Is, as in row.Column_190 Is "abc", tests whether both are
            ' the same object and can be False for equal text. The = operator or String.Equals
            ' compares the characters.
            StoredColumn_190 = value
        End Set
    End Property

    Public Property Column_191 As String
        Get
            Return StoredColumn_191
        End Get
        Set(ByVal value As String)
            StoredColumn_191 = value
        End Set
    End Property

    Public Property Column_192 As String
        Get
            Return StoredColumn_192
        End Get
        Set(ByVal value As String)
            StoredColumn_192 = value
        End Set
    End Property

    Public Property Column_193 As String
        Get
            Return StoredColumn_193
        End Get
        Set(ByVal value As String)
            StoredColumn_193 = value
        End Set
    End Property

    Public Property Column_194 As String
        Get
            Return StoredColumn_194
        End Get
        Set(ByVal value As String)
            StoredColumn_194 = value
        End Set
    End Property

    Public Property Column_195 As String
        Get
            Return StoredColumn_195
        End Get
        Set(ByVal value As String)
            StoredColumn_195 = value
        End Set
    End Property

    Public Property Column_196 As String
        Get
            Return StoredColumn_196
        End Get
        Set(ByVal value As String)
            StoredColumn_196 = value
        End Set
    End Property

    Public Property Column_197 As String
        Get
            Return StoredColumn_197
        End Get
        Set(ByVal value As String)
            StoredColumn_197 = value
        End Set
    End Property

    Public Property Column_198 As String
        Get
            Return StoredColumn_198
        End Get
        Set(ByVal value As String)
            StoredColumn_198 = value
        End Set
    End Property

    Public Property Column_199 As String
        Get
            Return StoredColumn_199
        End Get
        Set(ByVal value As String)
            StoredColumn_199 = value
        End Set
    End Property

    ''' <summary>
    ''' Every name is "Column_" followed by the number, and that prefix is 7 characters long.
    ''' "Column_200".Substring(7) therefore gives "200", which Integer.Parse turns back into the
    ''' column number.
    ''' </summary>
    Public Property Column_200 As String
        Get
            Return StoredColumn_200
        End Get
        Set(ByVal value As String)
            StoredColumn_200 = value
        End Set
    End Property

    Public Property Column_201 As String
        Get
            Return StoredColumn_201
        End Get
        Set(ByVal value As String)
            StoredColumn_201 = value
        End Set
    End Property

    Public Property Column_202 As String
        Get
            Return StoredColumn_202
        End Get
        Set(ByVal value As String)
            StoredColumn_202 = value
        End Set
    End Property

    Public Property Column_203 As String
        Get
            Return StoredColumn_203
        End Get
        Set(ByVal value As String)
            ' The Visual Basic If operator with two arguments swaps Nothing for a default.
            ' If(row.Column_203, "") returns "" for a column that was never set and the stored
            ' text otherwise.
            StoredColumn_203 = value
        End Set
    End Property

    Public Property Column_204 As String
        Get
            Return StoredColumn_204
        End Get
        Set(ByVal value As String)
            StoredColumn_204 = value
        End Set
    End Property

    Public Property Column_205 As String
        Get
            Return StoredColumn_205
        End Get
        Set(ByVal value As String)
            StoredColumn_205 = value
        End Set
    End Property

    Public Property Column_206 As String
        Get
            Return StoredColumn_206
        End Get
        Set(ByVal value As String)
            StoredColumn_206 = value
        End Set
    End Property

    Public Property Column_207 As String
        Get
            Return StoredColumn_207
        End Get
        Set(ByVal value As String)
            StoredColumn_207 = value
        End Set
    End Property

    Public Property Column_208 As String
        Get
            Return StoredColumn_208
        End Get
        Set(ByVal value As String)
            StoredColumn_208 = value
        End Set
    End Property

    Public Property Column_209 As String
        Get
            Return StoredColumn_209
        End Get
        Set(ByVal value As String)
            StoredColumn_209 = value
        End Set
    End Property

    Public Property Column_210 As String
        Get
            Return StoredColumn_210
        End Get
        Set(ByVal value As String)
            StoredColumn_210 = value
        End Set
    End Property

    Public Property Column_211 As String
        Get
            Return StoredColumn_211
        End Get
        Set(ByVal value As String)
            StoredColumn_211 = value
        End Set
    End Property

    Public Property Column_212 As String
        Get
            Return StoredColumn_212
        End Get
        Set(ByVal value As String)
            StoredColumn_212 = value
        End Set
    End Property

    ''' <summary>
    ''' The class has no Default property or indexer, so row("Column_213") does not compile. A
    ''' column picked by a name held at run time has to be reached through reflection or CallByName.
    ''' </summary>
    Public Property Column_213 As String
        Get
            Return StoredColumn_213
        End Get
        Set(ByVal value As String)
            StoredColumn_213 = value
        End Set
    End Property

    Public Property Column_214 As String
        Get
            Return StoredColumn_214
        End Get
        Set(ByVal value As String)
            StoredColumn_214 = value
        End Set
    End Property

    Public Property Column_215 As String
        Get
            Return StoredColumn_215
        End Get
        Set(ByVal value As String)
            StoredColumn_215 = value
        End Set
    End Property

    Public Property Column_216 As String
        Get
            Return StoredColumn_216
        End Get
        Set(ByVal value As String)
            StoredColumn_216 = value
        End Set
    End Property

    Public Property Column_217 As String
        Get
            Return StoredColumn_217
        End Get
        Set(ByVal value As String)
            StoredColumn_217 = value
        End Set
    End Property

    Public Property Column_218 As String
        Get
            Return StoredColumn_218
        End Get
        Set(ByVal value As String)
            StoredColumn_218 = value
        End Set
    End Property

    Public Property Column_219 As String
        Get
            Return StoredColumn_219
        End Get
        Set(ByVal value As String)
            StoredColumn_219 = value
        End Set
    End Property

    Public Property Column_220 As String
        Get
            Return StoredColumn_220
        End Get
        Set(ByVal value As String)
            StoredColumn_220 = value
        End Set
    End Property

    Public Property Column_221 As String
        Get
            Return StoredColumn_221
        End Get
        Set(ByVal value As String)
            StoredColumn_221 = value
        End Set
    End Property

    Public Property Column_222 As String
        Get
            Return StoredColumn_222
        End Get
        Set(ByVal value As String)
            StoredColumn_222 = value
        End Set
    End Property

    Public Property Column_223 As String
        Get
            Return StoredColumn_223
        End Get
        Set(ByVal value As String)
            StoredColumn_223 = value
        End Set
    End Property

    Public Property Column_224 As String
        Get
            Return StoredColumn_224
        End Get
        Set(ByVal value As String)
            StoredColumn_224 = value
        End Set
    End Property

    Public Property Column_225 As String
        Get
            Return StoredColumn_225
        End Get
        Set(ByVal value As String)
            StoredColumn_225 = value
        End Set
    End Property

    Public Property Column_226 As String
        Get
            Return StoredColumn_226
        End Get
        Set(ByVal value As String)
            StoredColumn_226 = value
        End Set
    End Property

    Public Property Column_227 As String
        Get
            Return StoredColumn_227
        End Get
        Set(ByVal value As String)
            StoredColumn_227 = value
        End Set
    End Property

    Public Property Column_228 As String
        Get
            Return StoredColumn_228
        End Get
        Set(ByVal value As String)
            StoredColumn_228 = value
        End Set
    End Property

    Public Property Column_229 As String
        Get
            Return StoredColumn_229
        End Get
        Set(ByVal value As String)
            StoredColumn_229 = value
        End Set
    End Property

    Public Property Column_230 As String
        Get
            Return StoredColumn_230
        End Get
        Set(ByVal value As String)
            StoredColumn_230 = value
        End Set
    End Property

    Public Property Column_231 As String
        Get
            Return StoredColumn_231
        End Get
        Set(ByVal value As String)
            StoredColumn_231 = value
        End Set
    End Property

    Public Property Column_232 As String
        Get
            Return StoredColumn_232
        End Get
        Set(ByVal value As String)
            StoredColumn_232 = value
        End Set
    End Property

    Public Property Column_233 As String
        Get
            Return StoredColumn_233
        End Get
        Set(ByVal value As String)
            StoredColumn_233 = value
        End Set
    End Property

    Public Property Column_234 As String
        Get
            Return StoredColumn_234
        End Get
        Set(ByVal value As String)
            StoredColumn_234 = value
        End Set
    End Property

    ''' <summary>
    ''' The class implements no IComparable. Calling Sort with no arguments on a List of rows throws
    ''' an InvalidOperationException, so sorting needs a Comparison or an IComparer that reads the
    ''' chosen column.
    ''' </summary>
    Public Property Column_235 As String
        Get
            Return StoredColumn_235
        End Get
        Set(ByVal value As String)
            StoredColumn_235 = value
        End Set
    End Property

    Public Property Column_236 As String
        Get
            Return StoredColumn_236
        End Get
        Set(ByVal value As String)
            StoredColumn_236 = value
        End Set
    End Property

    Public Property Column_237 As String
        Get
            Return StoredColumn_237
        End Get
        Set(ByVal value As String)
            StoredColumn_237 = value
        End Set
    End Property

    Public Property Column_238 As String
        Get
            Return StoredColumn_238
        End Get
        Set(ByVal value As String)
            StoredColumn_238 = value
        End Set
    End Property

    Public Property Column_239 As String
        Get
            Return StoredColumn_239
        End Get
        Set(ByVal value As String)
            StoredColumn_239 = value
        End Set
    End Property

    Public Property Column_240 As String
        Get
            Return StoredColumn_240
        End Get
        Set(ByVal value As String)
            StoredColumn_240 = value
        End Set
    End Property

    Public Property Column_241 As String
        Get
            Return StoredColumn_241
        End Get
        Set(ByVal value As String)
            StoredColumn_241 = value
        End Set
    End Property

    Public Property Column_242 As String
        Get
            Return StoredColumn_242
        End Get
        Set(ByVal value As String)
            StoredColumn_242 = value
        End Set
    End Property

    Public Property Column_243 As String
        Get
            Return StoredColumn_243
        End Get
        Set(ByVal value As String)
            StoredColumn_243 = value
        End Set
    End Property

    Public Property Column_244 As String
        Get
            Return StoredColumn_244
        End Get
        Set(ByVal value As String)
            StoredColumn_244 = value
        End Set
    End Property

    Public Property Column_245 As String
        Get
            Return StoredColumn_245
        End Get
        Set(ByVal value As String)
            ' Reading and writing are separate calls. row.Column_245 &= "x" runs the getter and
            ' then the setter, so under concurrent use a write made by another thread between the
            ' two calls is lost.
            StoredColumn_245 = value
        End Set
    End Property

    Public Property Column_246 As String
        Get
            Return StoredColumn_246
        End Get
        Set(ByVal value As String)
            StoredColumn_246 = value
        End Set
    End Property

    Public Property Column_247 As String
        Get
            Return StoredColumn_247
        End Get
        Set(ByVal value As String)
            StoredColumn_247 = value
        End Set
    End Property

    Public Property Column_248 As String
        Get
            Return StoredColumn_248
        End Get
        Set(ByVal value As String)
            StoredColumn_248 = value
        End Set
    End Property

    Public Property Column_249 As String
        Get
            Return StoredColumn_249
        End Get
        Set(ByVal value As String)
            StoredColumn_249 = value
        End Set
    End Property

    ''' <summary>
    ''' Reflection does not guarantee that GetProperties returns the columns in declaration order.
    ''' Code that walks all 269 columns by reflection should order them by the number after the
    ''' underscore, not by their position in the array.
    ''' </summary>
    Public Property Column_250 As String
        Get
            Return StoredColumn_250
        End Get
        Set(ByVal value As String)
            StoredColumn_250 = value
        End Set
    End Property

    Public Property Column_251 As String
        Get
            Return StoredColumn_251
        End Get
        Set(ByVal value As String)
            StoredColumn_251 = value
        End Set
    End Property

    Public Property Column_252 As String
        Get
            Return StoredColumn_252
        End Get
        Set(ByVal value As String)
            StoredColumn_252 = value
        End Set
    End Property

    Public Property Column_253 As String
        Get
            Return StoredColumn_253
        End Get
        Set(ByVal value As String)
            StoredColumn_253 = value
        End Set
    End Property

    Public Property Column_254 As String
        Get
            Return StoredColumn_254
        End Get
        Set(ByVal value As String)
            StoredColumn_254 = value
        End Set
    End Property

    Public Property Column_255 As String
        Get
            Return StoredColumn_255
        End Get
        Set(ByVal value As String)
            StoredColumn_255 = value
        End Set
    End Property

    Public Property Column_256 As String
        Get
            Return StoredColumn_256
        End Get
        Set(ByVal value As String)
            StoredColumn_256 = value
        End Set
    End Property

    Public Property Column_257 As String
        Get
            Return StoredColumn_257
        End Get
        Set(ByVal value As String)
            StoredColumn_257 = value
        End Set
    End Property

    Public Property Column_258 As String
        Get
            Return StoredColumn_258
        End Get
        Set(ByVal value As String)
            StoredColumn_258 = value
        End Set
    End Property

    Public Property Column_259 As String
        Get
            Return StoredColumn_259
        End Get
        Set(ByVal value As String)
            StoredColumn_259 = value
        End Set
    End Property

    ''' <summary>
    ''' Values live only in memory. Nothing in the class reads from or writes to a file, database or
    ''' stream, so saving or loading a row is up to the code that uses it.
    ''' </summary>
    Public Property Column_260 As String
        Get
            Return StoredColumn_260
        End Get
        Set(ByVal value As String)
            StoredColumn_260 = value
        End Set
    End Property

    Public Property Column_261 As String
        Get
            Return StoredColumn_261
        End Get
        Set(ByVal value As String)
            StoredColumn_261 = value
        End Set
    End Property

    Public Property Column_262 As String
        Get
            Return StoredColumn_262
        End Get
        Set(ByVal value As String)
            StoredColumn_262 = value
        End Set
    End Property

    Public Property Column_263 As String
        Get
            Return StoredColumn_263
        End Get
        Set(ByVal value As String)
            StoredColumn_263 = value
        End Set
    End Property

    Public Property Column_264 As String
        Get
            Return StoredColumn_264
        End Get
        Set(ByVal value As String)
            StoredColumn_264 = value
        End Set
    End Property

    Public Property Column_265 As String
        Get
            Return StoredColumn_265
        End Get
        Set(ByVal value As String)
            StoredColumn_265 = value
        End Set
    End Property

    Public Property Column_266 As String
        Get
            Return StoredColumn_266
        End Get
        Set(ByVal value As String)
            StoredColumn_266 = value
        End Set
    End Property

    Public Property Column_267 As String
        Get
            Return StoredColumn_267
        End Get
        Set(ByVal value As String)
            StoredColumn_267 = value
        End Set
    End Property

    Public Property Column_268 As String
        Get
            Return StoredColumn_268
        End Get
        Set(ByVal value As String)
            StoredColumn_268 = value
        End Set
    End Property

    Public Property Column_269 As String
        Get
            Return StoredColumn_269
        End Get
        Set(ByVal value As String)
            ' A loop written For i = 2 To 269 stops one column short and never reaches Column_270.
            ' The upper bound must be 270, because To includes it, giving 270 - 2 + 1 = 269
            ' passes.
            StoredColumn_269 = value
        End Set
    End Property

    ''' <summary>
    ''' This is the last public column. Its number, 270, matches the last field, so field and
    ''' property counts stay in step only while both end at the same number.
    ''' </summary>
    Public Property Column_270 As String
        Get
            ' When the 269 values come from a zero-based array in column order, slot k belongs to
            ' Column_(k + 2). Slot 0 goes to Column_2, slot 98 to Column_100 and slot 268 to
            ' Column_270.
            Return StoredColumn_270
        End Get
        Set(ByVal value As String)
            StoredColumn_270 = value
        End Set
    End Property

#End Region

End Class
