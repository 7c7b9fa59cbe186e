' Stand-in for Microsoft SQL Server (part of stubs/SqlServer): the SQLite file that holds the data,
' the SQL Server column types kept as SQLite declared types, and the catalog the translator reads.
Imports System.Globalization
Imports System.Numerics
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Public Enum K
    Int
    BigInt
    SmallInt
    TinyInt
    Bit
    Dec
    Money
    Float
    DateTime
    Str
    Bin
End Enum

''' <summary>A SQL Server type: kind, length (-1 = max), precision and scale.</summary>
Public Class TypeInfo
    Public Kind As K, Len As Integer, Prec As Integer, Scale As Integer

    Public Sub New(kind As K, Optional len As Integer = 0, Optional prec As Integer = 0, Optional scale As Integer = 0)
        Me.Kind = kind : Me.Len = len : Me.Prec = prec : Me.Scale = scale
        If kind = K.Money Then Me.Prec = 19 : Me.Scale = 4
    End Sub

    Public ReadOnly Property IsNum As Boolean
        Get
            Return Kind <= K.Float
        End Get
    End Property

    Public Function Copy() As TypeInfo
        Return New TypeInfo(Kind, Len, Prec, Scale)
    End Function

    ''' <summary>Reads a declared type such as "decimal(18,2)", "varchar(max)" or SQLite's "INTEGER".</summary>
    Public Shared Function Parse(decl As String) As TypeInfo
        If String.IsNullOrWhiteSpace(decl) Then Return Nothing
        Dim m = Regex.Match(decl.Trim().ToLowerInvariant(), "^([a-z_0-9 ]+?)\s*(?:\(\s*(\w+)\s*(?:,\s*(\d+)\s*)?\))?$")
        If Not m.Success Then Return Nothing
        Dim a = m.Groups(2).Value, b = m.Groups(3).Value
        Dim n = If(a = "", 0, If(a = "max" OrElse a = "2147483647", -1, CInt(Val(a))))
        Select Case m.Groups(1).Value
            Case "int", "integer" : Return New TypeInfo(K.Int)
            Case "bigint" : Return New TypeInfo(K.BigInt)
            Case "smallint" : Return New TypeInfo(K.SmallInt)
            Case "tinyint" : Return New TypeInfo(K.TinyInt)
            Case "bit" : Return New TypeInfo(K.Bit)
            Case "decimal", "numeric" : Return New TypeInfo(K.Dec, 0, If(a = "", 18, n), CInt(Val(b)))
            ' smallmoney is read as money with precision 19, so values beyond SQL Server's smaller
            ' smallmoney range are kept.
            Case "money", "smallmoney" : Return New TypeInfo(K.Money)
            Case "float", "real", "double" : Return New TypeInfo(K.Float)
            ' All five date types become one kind whose Decl is "datetime", so a datetimeoffset
            ' loses its offset and a date column keeps a time part, unlike in SQL Server.
            Case "datetime", "smalldatetime", "date", "datetime2", "datetimeoffset" : Return New TypeInfo(K.DateTime)
            Case "varchar", "nvarchar", "char", "nchar" : Return New TypeInfo(K.Str, If(a = "", 1, n))
            ' uniqueidentifier and time are held as 128-character strings rather than as SQL
            ' Server's GUID and time types.
            Case "sysname", "uniqueidentifier", "time" : Return New TypeInfo(K.Str, 128)
            Case "text", "ntext", "xml", "clob" : Return New TypeInfo(K.Str, -1)
            Case "varbinary", "binary", "image", "blob", "timestamp", "rowversion" : Return New TypeInfo(K.Bin, -1)
        End Select
        Return Nothing
    End Function

    ''' <summary>The SQL Server spelling, as kept in the SQLite schema and in _viewcols.</summary>
    Public Function Decl() As String
        Select Case Kind
            Case K.Dec : Return $"decimal({Prec},{Scale})"
            Case K.Str : Return If(Len < 0, "varchar(max)", $"varchar({Math.Max(Len, 1)})")
            Case K.Bin : Return "varbinary(max)"
            Case K.Money : Return "money"
            Case K.Float : Return "float"
            Case K.DateTime : Return "datetime"
        End Select
        Return Kind.ToString().ToLowerInvariant()
    End Function

    Public Function ScaleOf() As Integer
        Return If(Kind = K.Dec OrElse Kind = K.Money, Scale, 0)
    End Function
End Class

''' <summary>A column of a table or view.</summary>
Public Class Col
    Public Name As String, Decl As String, Type As TypeInfo, NotNull As Boolean, Dflt As String, IsId As Boolean, Pk As Boolean, Src As String
    Public Sub New(name As String, type As TypeInfo)
        Me.Name = name : Me.Type = type
    End Sub
End Class

Public Class ObjInfo
    Public Name As String, IsView As Boolean, Cols As New List(Of Col)
    Public Function Find(name As String) As Col
        Return Cols.Find(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function
    Public ReadOnly Property Identity As Col
        Get
            Return Cols.Find(Function(c) c.IsId)
        End Get
    End Property
End Class

''' <summary>Raised for anything the client must see as a SQL Server error (ERROR token, class 16).</summary>
Public Class SqlError
    Inherits Exception
    Public Number As Integer, [Class] As Byte
    Public Sub New(number As Integer, message As String, Optional cls As Byte = 16)
        MyBase.New(message)
        Me.Number = number : Me.Class = cls
    End Sub
End Class

Public Module Engine
    Public Db As SqliteConnection
    Public ReadOnly Lock As New Object
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Cache As New Dictionary(Of String, ObjInfo)(StringComparer.OrdinalIgnoreCase)

    Public Sub Open(path As String)
        Db = New SqliteConnection("Data Source=" & path & ";Pooling=False")
        Db.Open()
        Db.CreateCollation("CI", Function(a, b) String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
        Db.CreateFunction("OBJID", Function(n As String) ObjId(n))
        Run("PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL; PRAGMA legacy_alter_table=ON; PRAGMA busy_timeout=5000")
        Run("CREATE TABLE IF NOT EXISTS _viewcols(view TEXT COLLATE NOCASE, ord INTEGER, name TEXT, type TEXT)")
        ' sys.objects / sys.tables / sys.views / sys.columns over sqlite_schema and _viewcols
        Const Own = " FROM main.sqlite_schema m WHERE m.name NOT LIKE 'sqlite!_%' ESCAPE '!' AND m.name NOT LIKE '!_%' ESCAPE '!' AND "
        Const Cols = "SELECT m.name AS name, OBJID(m.name) AS object_id, 1 AS schema_id, CASE m.type WHEN 'table' THEN 'U' ELSE 'V' END AS type, " &
            "CASE m.type WHEN 'table' THEN 'USER_TABLE' ELSE 'VIEW' END AS type_desc"
        Run("CREATE TEMP VIEW sys_objects AS " & Cols & Own & "m.type IN ('table','view')")
        Run("CREATE TEMP VIEW sys_tables AS " & Cols & Own & "m.type = 'table'")
        Run("CREATE TEMP VIEW sys_views AS " & Cols & Own & "m.type = 'view'")
        ' SQL Server's sys.columns has no type_name column; here it holds the declared type text,
        ' such as varchar(2147483647) for varchar(max), and every view column reports nullable.
        Run("CREATE TEMP VIEW sys_columns AS SELECT p.name AS name, OBJID(m.name) AS object_id, p.cid + 1 AS column_id, p.type AS type_name, 1 - p.""notnull"" AS is_nullable" &
            " FROM main.sqlite_schema m JOIN pragma_table_info(m.name) p WHERE m.name NOT LIKE 'sqlite!_%' ESCAPE '!' AND m.name NOT LIKE '!_%' ESCAPE '!' AND m.type = 'table'" &
            " UNION ALL SELECT name, OBJID(view), ord, type, 1 FROM main._viewcols")
    End Sub

    ''' <summary>Stable object_id for a name (SQL Server names are case-insensitive here).</summary>
    Public Function ObjId(name As String) As Integer
        ' SQL Server hands out object_id when an object is created; here the id is a 32-bit FNV-1a
        ' hash of the lowercased name, masked positive and made odd. A recreated object therefore
        ' keeps its id, and two names can share one.
        Dim h As UInteger = 2166136261UI
        For Each ch In name.ToLowerInvariant()
            h = CUInt((CULng(h Xor AscW(ch)) * 16777619UL) And &HFFFFFFFFUL)
        Next
        Return CInt(h And &H7FFFFFFFUI) Or 1
    End Function

    Public Function Cmd(sql As String, ParamArray args As Object()) As SqliteCommand
        Dim c = Db.CreateCommand()
        c.CommandText = sql
        For i = 0 To args.Length - 1
            c.Parameters.AddWithValue("$" & i, If(args(i), DBNull.Value))
        Next
        Return c
    End Function

    Public Function Run(sql As String, ParamArray args As Object()) As Integer
        Using c = Cmd(sql, args)
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Public Function Scalar(sql As String, ParamArray args As Object()) As Object
        Using c = Cmd(sql, args)
            Return c.ExecuteScalar()
        End Using
    End Function

    Public Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ''' <summary>The SQLite declared type for a SQL Server one: text columns compare case- and trailing-space-insensitively.</summary>
    Public Function StoreDecl(decl As String) As String
        Dim t = TypeInfo.Parse(decl)
        Return Regex.Replace(decl, "\(\s*max\s*\)", "(2147483647)", RegexOptions.IgnoreCase) & If(t IsNot Nothing AndAlso t.Kind = K.Str, " COLLATE CI", "")
    End Function

    Public Function ColDef(c As Col) As String
        ' Any IDENTITY column becomes an INTEGER rowid key counting from 1 by 1, whatever seed,
        ' increment or type it was declared with.
        If c.IsId Then Return Q(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Return Q(c.Name) & " " & StoreDecl(c.Decl) & If(c.NotNull, " NOT NULL", "") & If(c.Dflt IsNot Nothing, " DEFAULT (" & c.Dflt & ")", "")
    End Function

    ''' <summary>The column list of CREATE TABLE; a PRIMARY KEY is kept unless an IDENTITY column takes its place.</summary>
    Public Function TableDefs(cols As List(Of Col)) As String
        Dim pks = If(cols.Exists(Function(c) c.IsId), New List(Of Col), cols.Where(Function(c) c.Pk).ToList())
        Return String.Join(", ", cols.Select(Function(c) ColDef(c) & If(pks.Count = 1 AndAlso pks(0) Is c, " PRIMARY KEY", ""))) &
            If(pks.Count > 1, ", PRIMARY KEY (" & String.Join(", ", pks.Select(Function(c) Q(c.Name))) & ")", "")
    End Function

    Public Sub Invalidate()
        Cache.Clear()
    End Sub

    ''' <summary>A table or view with its columns and SQL Server types, or Nothing. schema is "main" or "temp".</summary>
    Public Function GetObj(name As String, Optional schema As String = "main") As ObjInfo
        Dim key = schema & "." & name, o As ObjInfo = Nothing
        If Cache.TryGetValue(key, o) Then Return o
        Dim kind As String = Nothing, sql As String = ""
        Using c = Cmd($"SELECT type, sql, name FROM {schema}.sqlite_schema WHERE name = $0 COLLATE NOCASE AND type IN ('table','view')", name)
            Using r = c.ExecuteReader()
                If r.Read() Then kind = r.GetString(0) : sql = If(r.IsDBNull(1), "", r.GetString(1)) : name = r.GetString(2)
            End Using
        End Using
        If kind Is Nothing Then Return Nothing
        o = New ObjInfo With {.Name = name, .IsView = kind = "view"}
        If o.IsView Then
            Using c = Cmd("SELECT name, type FROM _viewcols WHERE view = $0 ORDER BY ord", name)
                Using r = c.ExecuteReader()
                    While r.Read()
                        o.Cols.Add(New Col(r.GetString(0), TypeInfo.Parse(r.GetString(1))) With {.Decl = r.GetString(1)})
                    End While
                End Using
            End Using
        End If
        If o.Cols.Count = 0 Then
            Dim auto = sql.IndexOf("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase) >= 0
            Try
                Using c = Cmd("SELECT name, type, ""notnull"", dflt_value, pk FROM pragma_table_info($0, $1)", name, schema)
                    Using r = c.ExecuteReader()
                        While r.Read()
                            Dim decl = r.GetString(1)
                            o.Cols.Add(New Col(r.GetString(0), TypeInfo.Parse(decl)) With {.Decl = decl, .NotNull = r.GetInt64(2) <> 0,
                                .Dflt = If(r.IsDBNull(3), Nothing, r.GetString(3)), .Pk = r.GetInt64(4) > 0, .IsId = auto AndAlso r.GetInt64(4) = 1 AndAlso decl.ToUpperInvariant() = "INTEGER"})
                        End While
                    End Using
                End Using
            Catch ex As SqliteException
                ' a view over a dropped table: SQL Server keeps such views too
            End Try
        End If
        Cache(key) = o
        Return o
    End Function

    ''' <summary>Copies a table into a new definition (ALTER COLUMN, DROP COLUMN, column rename), as SQLite cannot alter columns.</summary>
    Public Sub Rebuild(o As ObjInfo, cols As List(Of Col))
        Dim seq = If(o.Identity Is Nothing, Nothing, Scalar("SELECT seq FROM sqlite_sequence WHERE name = $0", o.Name))
        Run("SAVEPOINT rebuild")
        Try
            Run("CREATE TABLE ""_rebuild"" (" & TableDefs(cols) & ")")
            Dim copy = cols.Where(Function(c) c.Src IsNot Nothing).ToList()
            Run("INSERT INTO ""_rebuild"" (" & String.Join(",", copy.Select(Function(c) Q(c.Name))) & ") SELECT " &
                String.Join(",", copy.Select(Function(c) Q(c.Src))) & " FROM " & Q(o.Name))
            Run("DROP TABLE " & Q(o.Name))
            Run("ALTER TABLE ""_rebuild"" RENAME TO " & Q(o.Name))
            If seq IsNot Nothing AndAlso cols.Exists(Function(c) c.IsId) Then
                Run("DELETE FROM sqlite_sequence WHERE name = $0", o.Name)
                Run("INSERT INTO sqlite_sequence(name, seq) VALUES ($0, $1)", o.Name, seq)
            End If
            Run("RELEASE rebuild")
        Catch
            Run("ROLLBACK TO rebuild") : Run("RELEASE rebuild")
            Throw
        Finally
            Invalidate()
        End Try
    End Sub

    ' ---- values ----
    Private ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "d-MMM-yyyy", "d-MMMM-yyyy",
        "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm", "d-MMM-yyyy HH:mm:ss", "yyyyMMdd"}

    Public Function ParseDate(s As String, ByRef d As Date) As Boolean
        s = s.Trim()
        Return Date.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) OrElse
            Date.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d) OrElse Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    Public Function Iso(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Public Function TruthOf(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is String Then
            ' Besides the 'true' and 'false' that SQL Server converts to bit, yes/no, y/n and
            ' on/off are taken too, and a string that fits nothing gives NULL where SQL Server
            ' raises a conversion error.
            Select Case CStr(v).Trim().ToLowerInvariant()
                Case "true", "yes", "y", "on" : Return True
                Case "false", "no", "n", "off", "" : Return False
            End Select
            Dim d As Double
            If Double.TryParse(CStr(v), NumberStyles.Float, Inv, d) Then Return d <> 0
            Return DBNull.Value
        End If
        If TypeOf v Is Byte() Then Return DBNull.Value
        Return Convert.ToDouble(v, Inv) <> 0
    End Function

    ''' <summary>Turns a value read from SQLite into the .NET value of a column of type t, or DBNull.</summary>
    Public Function ToType(v As Object, t As TypeInfo) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case t.Kind
                Case K.Int, K.BigInt, K.SmallInt, K.TinyInt
                    If TypeOf v Is String Then
                        Dim d As Double, s = CStr(v).Trim()
                        If s = "" Then Return 0L
                        Dim b = TruthOf(s)
                        If TypeOf b Is Boolean AndAlso Not Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return If(CBool(b), 1L, 0L)
                        If Not Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return DBNull.Value
                        v = d
                    End If
                    If TypeOf v Is Byte() Then Return DBNull.Value
                    ' There is no range check by kind: a tinyint or smallint takes any Long, and a
                    ' string such as '1.5' truncates to 1 where SQL Server rejects it. Only a
                    ' value past the Long range gives NULL, rather than an overflow error.
                    Return CLng(Math.Truncate(Convert.ToDouble(v, Inv)))
                Case K.Bit : Return TruthOf(v)
                Case K.Dec, K.Money
                    Dim d As Decimal
                    If TypeOf v Is String Then
                        If Not Decimal.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Return DBNull.Value
                    ElseIf TypeOf v Is Double Then
                        d = CDec(CDbl(v))
                    ElseIf TypeOf v Is Byte() Then
                        Return DBNull.Value
                    Else
                        d = Convert.ToDecimal(v, Inv)
                    End If
                    ' Precision is not enforced: more integer digits than the column allows are
                    ' kept, where SQL Server raises an arithmetic overflow.
                    Return Math.Round(d, t.ScaleOf(), MidpointRounding.AwayFromZero)
                Case K.Float
                    If TypeOf v Is String Then
                        Dim d As Double
                        Return If(Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d), CObj(d), DBNull.Value)
                    End If
                    If TypeOf v Is Byte() Then Return DBNull.Value
                    Return Convert.ToDouble(v, Inv)
                Case K.DateTime
                    Dim d As Date
                    ' A number gives NULL here, while SQL Server reads a number as days from
                    ' 1900-01-01.
                    If TypeOf v Is String AndAlso ParseDate(CStr(v), d) Then Return d
                    Return DBNull.Value
                Case K.Str
                    If TypeOf v Is Byte() Then Return Session.Ansi.GetString(CType(v, Byte()))
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
                    Return Convert.ToString(v, Inv)
                Case Else
                    If TypeOf v Is String Then Return Session.Ansi.GetBytes(CStr(v))
                    If TypeOf v Is Byte() Then Return v
                    Return Session.Ansi.GetBytes(Convert.ToString(v, Inv))
            End Select
        Catch ex As Exception When TypeOf ex Is OverflowException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>The type of a result column that no declaration gives, from the values it holds.</summary>
    Public Function TypeOfValues(rows As List(Of Object()), i As Integer) As TypeInfo
        Dim t As TypeInfo = Nothing
        For Each r In rows
            Dim v = r(i)
            If TypeOf v Is Long Then
                If t Is Nothing Then t = New TypeInfo(K.Int)
            ElseIf TypeOf v Is Double Then
                If t Is Nothing OrElse t.Kind = K.Int Then t = New TypeInfo(K.Float)
            ElseIf TypeOf v Is String Then
                Return New TypeInfo(K.Str, -1)
            ElseIf TypeOf v Is Byte() Then
                Return New TypeInfo(K.Bin, -1)
            End If
        Next
        Return If(t, New TypeInfo(K.Int))
    End Function
End Module
