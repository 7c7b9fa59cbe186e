' Stand-in for Microsoft SQL Server (part of stubs/SqlServer): runs T-SQL on SQLite. Each batch is parsed with
' ScriptDom (TSql160Parser); statements run one by one: IF/BEGIN...END and the DDL SQLite lacks are carried out
' here, queries and DML are emitted as SQLite SQL (names quoted, dbo./#temp/sys. mapped, TOP to LIMIT,
' dates to ISO text, 'True'/-1 to bits, '+' on text to ||), with the SQL Server type of every result column.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Exec
    Private Class Src
        Public Name As String, Cols As List(Of Col)
    End Class

    Private Shared ReadOnly Parser As New TSql160Parser(True)
    Private Shared ReadOnly Styles As New Dictionary(Of Integer, String) From {
        {101, "%m/%d/%Y"}, {103, "%d/%m/%Y"}, {104, "%d.%m.%Y"}, {105, "%d-%m-%Y"}, {110, "%m-%d-%Y"}, {111, "%Y/%m/%d"},
        {112, "%Y%m%d"}, {23, "%Y-%m-%d"}, {120, "%Y-%m-%d %H:%M:%S"}, {121, "%Y-%m-%d %H:%M:%f"}, {108, "%H:%M:%S"}}
    Private Const Now = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"
    Private ReadOnly Ses As Session, Pars As Dictionary(Of String, Param), Results As List(Of Result)
    Private ReadOnly Scopes As New List(Of List(Of Src))
    Private ReadOnly Coerce As New Dictionary(Of String, TypeInfo)
    Private InOutput As Boolean, LastSql As String

    Public Sub New(s As Session, p As Dictionary(Of String, Param), results As List(Of Result))
        Ses = s : Pars = p : Me.Results = results
    End Sub

    Public Sub RunBatch(sql As String)
        Dim errs As IList(Of ParseError) = Nothing
        Dim script = CType(Parser.Parse(New StringReader(sql), errs), TSqlScript)
        ' Every parse error is reported as number 102, with the parser's message for the first
        ' error only. SQL Server instead picks the number by the kind of error, such as 156 for a
        ' misplaced keyword.
        If errs.Count > 0 Then Throw New SqlError(102, errs(0).Message & $" (line {errs(0).Line})")
        For Each b In script.Batches
            For Each st In b.Statements
                Try
                    RunStatement(st)
                Catch ex As Exception
                    Dim e = ToSqlError(ex)
                    Program.Log($"statement failed: {TextOf(st)}{vbLf}  sqlite: {LastSql}{vbLf}  error {e.Number}: {e.Message}")
                    ' Any failure ends the whole call, so the rest of the batch never runs. SQL
                    ' Server lets many errors, such as a key violation, end only the failing
                    ' statement and then goes on with the batch.
                    Throw e
                End Try
            Next
        Next
    End Sub

    Private Function ToSqlError(ex As Exception) As SqlError
        If TypeOf ex Is SqlError Then Return CType(ex, SqlError)
        Dim m = ex.Message
        If TypeOf ex Is SqliteException Then m = Regex.Replace(CType(ex, SqliteException).Message, "^SQLite Error \d+: '(.*)'\.?$", "$1", RegexOptions.Singleline)
        m = Regex.Replace(m, "s\d+_(#\w+)", "$1")
        Dim x As Match
        x = Regex.Match(m, "^no such (?:table|view): (?:\w+\.)?(.+)$")
        If x.Success Then Return New SqlError(208, $"Invalid object name '{x.Groups(1).Value}'.")
        x = Regex.Match(m, "^(?:no such column: (?:[^"".]*\.)?""?|table \S+ has no column named )([^""]+)""?")
        If x.Success Then Return New SqlError(207, $"Invalid column name '{x.Groups(1).Value}'.")
        x = Regex.Match(m, "^ambiguous column name: (?:.*\.)?(.+)$")
        If x.Success Then Return New SqlError(209, $"Ambiguous column name '{x.Groups(1).Value}'.")
        x = Regex.Match(m, "^(?:table|view) ""?(.+?)""? already exists")
        If x.Success Then Return New SqlError(2714, $"There is already an object named '{x.Groups(1).Value}' in the database.")
        x = Regex.Match(m, "^duplicate column name: (.+)$")
        If x.Success Then Return New SqlError(2705, $"Column names in each table must be unique. Column name '{x.Groups(1).Value}' is specified more than once.")
        x = Regex.Match(m, "^NOT NULL constraint failed: (.+)\.(.+)$")
        If x.Success Then Return New SqlError(515, $"Cannot insert the value NULL into column '{x.Groups(2).Value}', table '{x.Groups(1).Value}'; column does not allow nulls.")
        x = Regex.Match(m, "^UNIQUE constraint failed: (.+?)\.")
        ' Every UNIQUE failure, including one on a unique constraint that is not a key, is
        ' reported as a PRIMARY KEY violation with no constraint name and no duplicate value. SQL
        ' Server names the constraint and shows the key value.
        If x.Success Then Return New SqlError(2627, $"Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object 'dbo.{x.Groups(1).Value}'.")
        If Regex.IsMatch(m, "values for \d+ columns|has \d+ columns but \d+ values") Then Return New SqlError(213, "Column name or number of supplied values does not match table definition.")
        x = Regex.Match(m, "^no such function: (.+)$")
        If x.Success Then Return New SqlError(195, $"'{x.Groups(1).Value}' is not a recognized built-in function name.")
        If Not TypeOf ex Is SqliteException AndAlso Not TypeOf ex Is InvalidOperationException Then Program.Log(ex.ToString())
        ' Messages with no mapping keep SQLite's wording under number 50000, not the number SQL
        ' Server would raise for the same fault.
        Return New SqlError(50000, m)
    End Function

    Private Shared Function TextOf(f As TSqlFragment) As String
        Return String.Concat(f.ScriptTokenStream.Skip(f.FirstTokenIndex).Take(f.LastTokenIndex - f.FirstTokenIndex + 1).Select(Function(t) t.Text))
    End Function

    Private Shared Function Unsupported(f As TSqlFragment) As Exception
        Return New SqlError(40000, "The SQL Server stand-in does not support this " & f.GetType().Name & ": " & TextOf(f))
    End Function

    ' ---- running on SQLite ----
    Private Function Bind(sql As String) As SqliteCommand
        LastSql = sql
        Dim c = Engine.Db.CreateCommand()
        c.CommandText = sql
        For Each kv In Pars
            Dim v = kv.Value.Value, t As TypeInfo = Nothing
            If Coerce.TryGetValue(kv.Key, t) Then
                Dim d As Date
                If t.Kind = K.DateTime AndAlso TypeOf v Is String AndAlso ParseDate(CStr(v), d) Then v = d
                If t.Kind = K.Bit Then v = TruthOf(v)
            End If
            If TypeOf v Is Date Then v = Iso(CDate(v))
            If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
            If TypeOf v Is Decimal Then v = CDbl(v)
            c.Parameters.AddWithValue(kv.Key, If(v, DBNull.Value))
        Next
        Return c
    End Function

    Private Function NonQuery(sql As String) As Integer
        Using c = Bind(sql)
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Private Function Scalar(sql As String) As Object
        Using c = Bind(sql)
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Runs a query; names and types come from the translation (cols), else from SQLite and the values.</summary>
    Private Function Query(sql As String, cols As List(Of Col), curCmd As Integer) As Result
        Using c = Bind(sql)
            Using r = c.ExecuteReader()
                Dim n = r.FieldCount, res As New Result With {.Rows = New List(Of Object()), .CurCmd = curCmd,
                    .Names = New List(Of String), .Types = New List(Of TypeInfo)}
                Dim decl(n - 1) As TypeInfo
                For i = 0 To n - 1
                    Try
                        Dim dn = r.GetDataTypeName(i)
                        decl(i) = If(dn = "BLOB", Nothing, TypeInfo.Parse(dn))
                        If decl(i)?.Kind = K.Dec Then decl(i).Prec = 38 : decl(i).Scale = 2
                    Catch ex As InvalidOperationException
                    End Try
                Next
                While r.Read()
                    Dim row(n - 1) As Object
                    r.GetValues(row)
                    res.Rows.Add(row)
                End While
                If cols IsNot Nothing AndAlso cols.Count <> n Then cols = Nothing
                For i = 0 To n - 1
                    res.Names.Add(If(cols Is Nothing, r.GetName(i), cols(i).Name))
                    res.Types.Add(If(If(cols?(i).Type, decl(i)), TypeOfValues(res.Rows, i)))
                Next
                res.Count = res.Rows.Count
                Return res
            End Using
        End Using
    End Function

    ' ---- statements ----
    Private Sub RunStatement(st As TSqlStatement)
        Coerce.Clear() : Scopes.Clear() : InOutput = False
        Select Case True
            Case TypeOf st Is SelectStatement
                Dim sel = CType(st, SelectStatement), cols As List(Of Col) = Nothing
                If sel.Into IsNot Nothing OrElse sel.WithCtesAndXmlNamespaces IsNot Nothing Then Throw Unsupported(st)
                Dim sql = EmitQuery(sel.QueryExpression, cols)
                Results.Add(Query(sql, cols, &HC1))
            Case TypeOf st Is InsertStatement : RunInsert(CType(st, InsertStatement).InsertSpecification)
            Case TypeOf st Is UpdateStatement : RunUpdate(CType(st, UpdateStatement).UpdateSpecification)
            Case TypeOf st Is DeleteStatement
                Dim d = CType(st, DeleteStatement).DeleteSpecification
                If d.FromClause IsNot Nothing OrElse d.TopRowFilter IsNot Nothing OrElse d.OutputClause IsNot Nothing Then Throw Unsupported(st)
                Scopes.Add(New List(Of Src))
                Dim sql = "DELETE FROM " & EmitTable(d.Target) & If(d.WhereClause Is Nothing, "", " WHERE " & EmitBool(d.WhereClause.SearchCondition))
                Results.Add(New Result With {.Count = NonQuery(sql), .CurCmd = &HC4})
            Case TypeOf st Is IfStatement
                Dim i = CType(st, IfStatement)
                Scopes.Add(New List(Of Src))
                If CLng(Scalar("SELECT CASE WHEN " & EmitBool(i.Predicate) & " THEN 1 ELSE 0 END")) = 1 Then
                    RunStatement(i.ThenStatement)
                ElseIf i.ElseStatement IsNot Nothing Then
                    RunStatement(i.ElseStatement)
                End If
            Case TypeOf st Is BeginEndBlockStatement
                For Each x In CType(st, BeginEndBlockStatement).StatementList.Statements
                    RunStatement(x)
                Next
            Case TypeOf st Is PredicateSetStatement
                Dim ps = CType(st, PredicateSetStatement)
                ' FMTONLY is the only predicate option acted on. NOCOUNT, ANSI_NULLS and the rest
                ' are accepted and have no effect here, so row counts are reported even under SET
                ' NOCOUNT ON.
                If ps.Options.HasFlag(SetOptions.FmtOnly) Then Ses.FmtOnly = ps.IsOn
            ' Other ON/OFF options and isolation levels are ignored, whereas SQL Server applies
            ' them to the session.
            Case TypeOf st Is SetOnOffStatement, TypeOf st Is SetTransactionIsolationLevelStatement
            Case Else
                Try
                    RunDdl(st)
                Finally
                    Engine.Invalidate()
                End Try
        End Select
    End Sub

    Private Sub RunInsert(spec As InsertSpecification)
        Dim tref = TryCast(spec.Target, NamedTableReference)
        If tref Is Nothing OrElse spec.TopRowFilter IsNot Nothing OrElse spec.OutputIntoClause IsNot Nothing Then Throw Unsupported(spec)
        Dim logical As String = Nothing, obj As ObjInfo = Nothing
        Dim phys = TableName(tref.SchemaObject, logical, obj)
        Dim names As List(Of String) = Nothing
        If spec.Columns.Count > 0 Then
            names = spec.Columns.Select(Function(c) c.MultiPartIdentifier.Identifiers.Last().Value).ToList()
        ElseIf obj IsNot Nothing Then
            names = obj.Cols.Where(Function(c) Not c.IsId).Select(Function(c) c.Name).ToList() ' SQL Server skips the IDENTITY column
        End If
        Dim types = If(names, New List(Of String)).Select(Function(n) obj?.Find(n)?.Type).ToList()
        Dim src As String
        Scopes.Add(New List(Of Src))
        If TypeOf spec.InsertSource Is ValuesInsertSource Then
            Dim v = CType(spec.InsertSource, ValuesInsertSource)
            If v.IsDefaultValues Then
                src = "DEFAULT VALUES" : names = Nothing
            Else
                src = "VALUES " & String.Join(", ", v.RowValues.Select(Function(r) "(" & String.Join(", ",
                    r.ColumnValues.Select(Function(x, i) EmitAs(x, If(i < types.Count, types(i), Nothing)))) & ")"))
            End If
        ElseIf TypeOf spec.InsertSource Is SelectInsertSource Then
            Dim q = CType(spec.InsertSource, SelectInsertSource).Select
            While TypeOf q Is QueryParenthesisExpression : q = CType(q, QueryParenthesisExpression).QueryExpression : End While
            src = EmitQuery(q, Nothing)
        Else
            Throw Unsupported(spec.InsertSource)
        End If
        Dim sql = "INSERT INTO " & phys & If(names IsNot Nothing AndAlso names.Count > 0, " (" & String.Join(", ", names.Select(AddressOf Q)) & ")", "") & " " & src
        If spec.OutputClause IsNot Nothing Then
            Scopes.Add(New List(Of Src) From {New Src With {.Name = "inserted", .Cols = obj?.Cols}})
            InOutput = True
            Dim cols As New List(Of Col)
            sql &= " RETURNING " & SelectList(spec.OutputClause.SelectColumns, cols)
            Results.Add(Query(sql, cols, &HC3))
        Else
            Results.Add(New Result With {.Count = NonQuery(sql), .CurCmd = &HC3})
        End If
        ' @@IDENTITY and SCOPE_IDENTITY() both read this one value, so they never differ here as
        ' they can in SQL Server. The value is set only after an insert into a table that has an
        ' identity column.
        If obj?.Identity IsNot Nothing Then Ses.LastIdentity = Scalar("SELECT last_insert_rowid()")
    End Sub

    Private Sub RunUpdate(spec As UpdateSpecification)
        If spec.FromClause IsNot Nothing OrElse spec.TopRowFilter IsNot Nothing OrElse spec.OutputClause IsNot Nothing Then Throw Unsupported(spec)
        Scopes.Add(New List(Of Src))
        Dim target = EmitTable(spec.Target)
        Dim sets = spec.SetClauses.Select(
            Function(sc)
                Dim a = TryCast(sc, AssignmentSetClause)
                If a Is Nothing OrElse a.Column Is Nothing Then Throw Unsupported(sc)
                Dim cn = Q(a.Column.MultiPartIdentifier.Identifiers.Last().Value), v = EmitAs(a.NewValue, TypeOfE(a.Column))
                Select Case a.AssignmentKind
                    Case AssignmentKind.Equals
                    Case AssignmentKind.AddEquals : v = cn & If(TypeOfE(a.Column)?.Kind = K.Str, " || ", " + ") & "(" & v & ")"
                    Case AssignmentKind.SubtractEquals : v = cn & " - (" & v & ")"
                    Case AssignmentKind.MultiplyEquals : v = cn & " * (" & v & ")"
                    Case Else : Throw Unsupported(sc)
                End Select
                Return cn & " = " & v
            End Function).ToList()
        Dim sql = "UPDATE " & target & " SET " & String.Join(", ", sets) & If(spec.WhereClause Is Nothing, "", " WHERE " & EmitBool(spec.WhereClause.SearchCondition))
        Results.Add(New Result With {.Count = NonQuery(sql), .CurCmd = &HC5})
    End Sub

    Private Function NeedTable(so As SchemaObjectName, Optional number As Integer = 4902) As ObjInfo
        Dim logical As String = Nothing, obj As ObjInfo = Nothing
        TableName(so, logical, obj)
        If obj Is Nothing OrElse obj.IsView Then Throw New SqlError(number, $"Cannot find the object ""{logical}"" because it does not exist or you do not have permissions.")
        Return obj
    End Function

    Private Shared Function CopyCols(o As ObjInfo) As List(Of Col)
        Return o.Cols.Select(Function(c) New Col(c.Name, c.Type) With {.Decl = c.Decl, .NotNull = c.NotNull, .Dflt = c.Dflt, .IsId = c.IsId, .Pk = c.Pk, .Src = c.Name}).ToList()
    End Function

    Private Function ColOf(cd As ColumnDefinition) As Col
        If cd.DataType Is Nothing Then Throw Unsupported(cd)
        Dim decl = DeclOf(cd.DataType)
        Dim c As New Col(cd.ColumnIdentifier.Value, TypeInfo.Parse(decl)) With {.Decl = decl, .IsId = cd.IdentityOptions IsNot Nothing}
        For Each k In cd.Constraints
            If TypeOf k Is NullableConstraintDefinition Then c.NotNull = Not CType(k, NullableConstraintDefinition).Nullable
            If TypeOf k Is UniqueConstraintDefinition AndAlso CType(k, UniqueConstraintDefinition).IsPrimaryKey Then c.Pk = True
        Next
        Dim dflt = If(cd.DefaultConstraint?.Expression, cd.Constraints.OfType(Of DefaultConstraintDefinition)().FirstOrDefault()?.Expression)
        If dflt IsNot Nothing Then c.Dflt = EmitAs(dflt, c.Type)
        Return c
    End Function

    Private Sub RunDdl(st As TSqlStatement)
        Dim logical As String = Nothing, obj As ObjInfo = Nothing
        Select Case True
            Case TypeOf st Is CreateTableStatement
                Dim ct = CType(st, CreateTableStatement)
                Dim phys = TableName(ct.SchemaObjectName, logical, obj)
                If obj IsNot Nothing Then Throw New SqlError(2714, $"There is already an object named '{logical}' in the database.")
                Dim cols = ct.Definition.ColumnDefinitions.Select(AddressOf ColOf).ToList()
                For Each k In ct.Definition.TableConstraints.OfType(Of UniqueConstraintDefinition)().Where(Function(u) u.IsPrimaryKey)
                    For Each kc In k.Columns
                        Dim c = cols.Find(Function(x) String.Equals(x.Name, kc.Column.MultiPartIdentifier.Identifiers.Last().Value, StringComparison.OrdinalIgnoreCase))
                        If c IsNot Nothing Then c.Pk = True
                    Next
                Next
                NonQuery("CREATE " & If(logical.StartsWith("#"), "TEMP ", "") & "TABLE " & phys & " (" & TableDefs(cols) & ")")
            Case TypeOf st Is AlterTableAddTableElementStatement
                Dim a = CType(st, AlterTableAddTableElementStatement)
                obj = NeedTable(a.SchemaObjectName)
                For Each cd In a.Definition.ColumnDefinitions
                    Dim c = ColOf(cd)
                    If obj.Find(c.Name) IsNot Nothing Then Throw New SqlError(2705, $"Column names in each table must be unique. Column name '{c.Name}' in table '{obj.Name}' is specified more than once.")
                    If c.IsId OrElse c.Pk Then
                        Dim cols = CopyCols(obj) : cols.Add(c) : Rebuild(obj, cols)
                    Else
                        NonQuery("ALTER TABLE " & TableName(a.SchemaObjectName, logical, obj) & " ADD COLUMN " & ColDef(c))
                    End If
                    Engine.Invalidate()
                    obj = NeedTable(a.SchemaObjectName)
                Next
            Case TypeOf st Is AlterTableAlterColumnStatement
                Dim a = CType(st, AlterTableAlterColumnStatement)
                obj = NeedTable(a.SchemaObjectName)
                Dim cols = CopyCols(obj), c = cols.Find(Function(x) String.Equals(x.Name, a.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase))
                If c Is Nothing Then Throw New SqlError(4924, $"ALTER TABLE ALTER COLUMN failed because column '{a.ColumnIdentifier.Value}' does not exist in table '{obj.Name}'.")
                If a.DataType IsNot Nothing Then c.Decl = DeclOf(a.DataType) : c.Type = TypeInfo.Parse(c.Decl)
                c.NotNull = a.AlterTableAlterColumnOption = AlterTableAlterColumnOption.NotNull
                Rebuild(obj, cols)
            Case TypeOf st Is AlterTableDropTableElementStatement
                Dim a = CType(st, AlterTableDropTableElementStatement)
                obj = NeedTable(a.SchemaObjectName)
                Dim cols = CopyCols(obj), dropped = False
                For Each el In a.AlterTableDropTableElements.Where(Function(x) x.TableElementType = TableElementType.Column)
                    Dim n = cols.RemoveAll(Function(x) String.Equals(x.Name, el.Name.Value, StringComparison.OrdinalIgnoreCase))
                    If n = 0 AndAlso Not el.IsIfExists Then Throw New SqlError(4924, $"ALTER TABLE DROP COLUMN failed because column '{el.Name.Value}' does not exist in table '{obj.Name}'.")
                    dropped = dropped OrElse n > 0
                Next
                If dropped Then Rebuild(obj, cols)
            Case TypeOf st Is ViewStatementBody
                Dim v = CType(st, ViewStatementBody), name = v.SchemaObjectName.BaseIdentifier.Value
                obj = GetObj(name)
                If TypeOf st Is AlterViewStatement Then
                    If obj Is Nothing OrElse Not obj.IsView Then Throw New SqlError(208, $"Invalid object name '{name}'.")
                    DropView(obj)
                ElseIf obj IsNot Nothing Then
                    Throw New SqlError(2714, $"There is already an object named '{name}' in the database.")
                End If
                Dim cols As List(Of Col) = Nothing
                Scopes.Clear()
                Dim sql = EmitQuery(v.SelectStatement.QueryExpression, cols)
                NonQuery("CREATE VIEW " & Q(name) & If(v.Columns.Count > 0, " (" & String.Join(", ", v.Columns.Select(Function(x) Q(x.Value))) & ")", "") & " AS " & sql)
                Dim names As New List(Of String), decls As New List(Of String)
                Using c = Engine.Cmd("SELECT name, type FROM pragma_table_info($0)", name)
                    Using r = c.ExecuteReader()
                        While r.Read() : names.Add(r.GetString(0)) : decls.Add(r.GetString(1)) : End While
                    End Using
                End Using
                For i = 0 To names.Count - 1
                    Dim t = If(cols IsNot Nothing AndAlso cols.Count = names.Count, cols(i).Type, Nothing)
                    Engine.Run("INSERT INTO _viewcols(view, ord, name, type) VALUES ($0, $1, $2, $3)", name, i + 1, names(i), If(t?.Decl(), decls(i)))
                Next
            Case TypeOf st Is DropViewStatement, TypeOf st Is DropTableStatement
                Dim d = CType(st, DropObjectsStatement), isView = TypeOf st Is DropViewStatement
                For Each so In d.Objects
                    Dim phys = TableName(so, logical, obj)
                    If obj Is Nothing OrElse obj.IsView <> isView Then
                        If d.IsIfExists Then Continue For
                        Throw New SqlError(3701, $"Cannot drop the {If(isView, "view", "table")} '{logical}', because it does not exist or you do not have permission.")
                    End If
                    If isView Then DropView(obj) Else NonQuery("DROP TABLE " & phys)
                Next
            Case TypeOf st Is TruncateTableStatement
                Dim t = CType(st, TruncateTableStatement)
                obj = NeedTable(t.TableName, 4701)
                NonQuery("DELETE FROM " & TableName(t.TableName, logical, obj))
                If obj.Identity IsNot Nothing Then Engine.Run("DELETE FROM sqlite_sequence WHERE name = $0", obj.Name)
            Case TypeOf st Is ExecuteStatement
                Dim pr = TryCast(CType(st, ExecuteStatement).ExecuteSpecification.ExecutableEntity, ExecutableProcedureReference)
                Dim pn = pr?.ProcedureReference?.ProcedureReference?.Name?.BaseIdentifier?.Value
                If pn Is Nothing Then Throw Unsupported(st)
                ' sp_rename is the only procedure known. Any other name, including a system
                ' procedure that SQL Server has, gives error 2812.
                If Not pn.Equals("sp_rename", StringComparison.OrdinalIgnoreCase) Then Throw New SqlError(2812, $"Could not find stored procedure '{pn}'.")
                Dim args = pr.Parameters.Select(Function(x) TryCast(x.ParameterValue, StringLiteral)?.Value).ToList()
                If args.Count < 2 OrElse args.Contains(Nothing) Then Throw Unsupported(st)
                Dim parts = args(0).Split("."c).Select(Function(x) x.Trim().Trim("["c, "]"c)).ToArray()
                If args.Count > 2 AndAlso args(2).Equals("column", StringComparison.OrdinalIgnoreCase) AndAlso parts.Length >= 2 Then
                    obj = GetObj(parts(parts.Length - 2))
                    Dim cols = If(obj Is Nothing OrElse obj.IsView, Nothing, CopyCols(obj))
                    Dim c = cols?.Find(Function(x) String.Equals(x.Name, parts.Last(), StringComparison.OrdinalIgnoreCase))
                    If c Is Nothing Then Throw New SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (COLUMN) is wrong.")
                    If obj.Find(args(1)) IsNot Nothing Then Throw New SqlError(15335, $"Error: The new name '{args(1)}' is already in use as a COLUMN name and would cause a duplicate that is not permitted.")
                    c.Name = args(1)
                    Rebuild(obj, cols)
                Else
                    obj = GetObj(parts.Last())
                    If obj Is Nothing OrElse obj.IsView Then Throw New SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (OBJECT) is wrong.")
                    NonQuery("ALTER TABLE " & Q(obj.Name) & " RENAME TO " & Q(args(1)))
                End If
            Case Else
                Throw Unsupported(st)
        End Select
    End Sub

    Private Sub DropView(o As ObjInfo)
        NonQuery("DROP VIEW " & Q(o.Name))
        Engine.Run("DELETE FROM _viewcols WHERE view = $0", o.Name)
    End Sub

    ' ---- names and types ----
    ''' <summary>The SQLite name of a table; logical is the name queries use for it (dbo. dropped).</summary>
    Private Function TableName(so As SchemaObjectName, ByRef logical As String, ByRef obj As ObjInfo) As String
        Dim b = so.BaseIdentifier.Value
        logical = b : obj = Nothing
        If String.Equals(so.SchemaIdentifier?.Value, "sys", StringComparison.OrdinalIgnoreCase) Then Return "sys_" & b.ToLowerInvariant()
        If b.StartsWith("#") Then
            obj = GetObj(Ses.TempName(b), "temp")
            Return "temp." & Q(Ses.TempName(b))
        End If
        obj = GetObj(b)
        Return Q(If(obj?.Name, b))
    End Function

    Private Shared Function DeclOf(dt As DataTypeReference) As String
        Dim name = dt.Name.BaseIdentifier.Value.ToLowerInvariant(), ps As IList(Of Literal) = Nothing
        If TypeOf dt Is SqlDataTypeReference Then
            name = CType(dt, SqlDataTypeReference).SqlDataTypeOption.ToString().ToLowerInvariant()
            ps = CType(dt, SqlDataTypeReference).Parameters
        ElseIf TypeOf dt Is UserDataTypeReference Then
            ps = CType(dt, UserDataTypeReference).Parameters
        End If
        If ps Is Nothing OrElse ps.Count = 0 Then Return name
        Return name & "(" & String.Join(",", ps.Select(Function(l) If(l.LiteralType = LiteralType.Max, "max", l.Value))) & ")"
    End Function

    Private Function FindSrc(name As String) As Src
        For i = Scopes.Count - 1 To 0 Step -1
            Dim s = Scopes(i).Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If s IsNot Nothing Then Return s
        Next
        Return Nothing
    End Function

    Private Function ColType(ids As IList(Of Identifier)) As TypeInfo
        Dim name = ids.Last().Value
        If ids.Count >= 2 Then
            Dim s = FindSrc(ids(ids.Count - 2).Value)
            Return s?.Cols?.Find(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))?.Type
        End If
        For i = Scopes.Count - 1 To 0 Step -1
            For Each s In Scopes(i)
                Dim c = s.Cols?.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                If c IsNot Nothing Then Return c.Type
            Next
        Next
        Return Nothing
    End Function

    Private Shared Function Rank(t As TypeInfo) As Integer
        Return Array.IndexOf({K.Bin, K.Str, K.Bit, K.TinyInt, K.SmallInt, K.Int, K.BigInt, K.Money, K.Dec, K.Float, K.DateTime}, t.Kind)
    End Function

    ''' <summary>The type of a op b (op Nothing: a choice such as CASE branches), by SQL Server's precedence.</summary>
    Private Shared Function Merge(a As TypeInfo, b As TypeInfo, Optional op As BinaryExpressionType? = Nothing) As TypeInfo
        If a Is Nothing Then Return b
        If b Is Nothing Then Return a
        If a.Kind = K.Str AndAlso b.Kind = K.Str Then
            Return New TypeInfo(K.Str, If(a.Len < 0 OrElse b.Len < 0, -1, If(op Is Nothing, Math.Max(a.Len, b.Len), a.Len + b.Len)))
        End If
        Dim hi = If(Rank(a) >= Rank(b), a, b)
        If hi.Kind = K.Dec OrElse (hi.Kind = K.Money AndAlso (a.Kind = K.Dec OrElse b.Kind = K.Dec)) Then
            Dim sa = a.ScaleOf(), sb = b.ScaleOf(), s = Math.Max(sa, sb)
            If op = BinaryExpressionType.Multiply Then s = Math.Min(sa + sb, 18)
            If op = BinaryExpressionType.Divide Then s = Math.Max(6, sa)
            Return New TypeInfo(K.Dec, 0, 38, s)
        End If
        If hi.Kind <= K.TinyInt AndAlso hi.Kind <> K.BigInt Then Return New TypeInfo(K.Int)
        Return hi
    End Function

    Private Function TypeOfE(e As ScalarExpression) As TypeInfo
        Select Case True
            Case TypeOf e Is ColumnReferenceExpression
                Dim c = CType(e, ColumnReferenceExpression)
                Return If(c.MultiPartIdentifier Is Nothing, Nothing, ColType(c.MultiPartIdentifier.Identifiers))
            Case TypeOf e Is StringLiteral : Return New TypeInfo(K.Str, Math.Max(1, CType(e, StringLiteral).Value.Length))
            ' Any literal of ten or more digits becomes bigint, including 2147483647, and a
            ' literal of nine digits or fewer stays int. SQL Server types 2147483647 as int and a
            ' whole-number literal beyond the int range as numeric.
            Case TypeOf e Is IntegerLiteral : Return New TypeInfo(If(CType(e, Literal).Value.Length > 9, K.BigInt, K.Int))
            Case TypeOf e Is NumericLiteral
                Dim v = CType(e, Literal).Value, dot = v.IndexOf("."c)
                Return New TypeInfo(K.Dec, 0, 38, If(dot < 0, 0, v.Length - dot - 1))
            Case TypeOf e Is RealLiteral : Return New TypeInfo(K.Float)
            Case TypeOf e Is MoneyLiteral : Return New TypeInfo(K.Money)
            Case TypeOf e Is BinaryLiteral : Return New TypeInfo(K.Bin, -1)
            Case TypeOf e Is VariableReference
                Dim p As Param = Nothing
                Return If(Pars.TryGetValue(VarKey(e), p), p.Type, Nothing)
            Case TypeOf e Is GlobalVariableExpression : Return New TypeInfo(K.Int)
            Case TypeOf e Is ParenthesisExpression : Return TypeOfE(CType(e, ParenthesisExpression).Expression)
            Case TypeOf e Is UnaryExpression : Return TypeOfE(CType(e, UnaryExpression).Expression)
            Case TypeOf e Is BinaryExpression
                Dim b = CType(e, BinaryExpression)
                Return Merge(TypeOfE(b.FirstExpression), TypeOfE(b.SecondExpression), b.BinaryExpressionType)
            Case TypeOf e Is FunctionCall : Return FuncType(CType(e, FunctionCall))
            Case TypeOf e Is ConvertCall : Return TargetType(CType(e, ConvertCall).DataType)
            Case TypeOf e Is CastCall : Return TargetType(CType(e, CastCall).DataType)
            Case TypeOf e Is SearchedCaseExpression
                Dim c = CType(e, SearchedCaseExpression)
                Return c.WhenClauses.Select(Function(w) TypeOfE(w.ThenExpression)).Aggregate(If(c.ElseExpression Is Nothing, Nothing, TypeOfE(c.ElseExpression)), Function(x, y) Merge(y, x))
            Case TypeOf e Is SimpleCaseExpression
                Dim c = CType(e, SimpleCaseExpression)
                Return c.WhenClauses.Select(Function(w) TypeOfE(w.ThenExpression)).Aggregate(If(c.ElseExpression Is Nothing, Nothing, TypeOfE(c.ElseExpression)), Function(x, y) Merge(y, x))
            Case TypeOf e Is CoalesceExpression : Return CType(e, CoalesceExpression).Expressions.Select(AddressOf TypeOfE).Aggregate(CType(Nothing, TypeInfo), Function(x, y) Merge(x, y))
            Case TypeOf e Is NullIfExpression : Return TypeOfE(CType(e, NullIfExpression).FirstExpression)
            Case TypeOf e Is IIfCall : Return Merge(TypeOfE(CType(e, IIfCall).ThenExpression), TypeOfE(CType(e, IIfCall).ElseExpression))
            Case TypeOf e Is ScalarSubquery
                Dim cols As List(Of Col) = Nothing
                EmitQuery(CType(e, ScalarSubquery).QueryExpression, cols)
                Return cols?.FirstOrDefault()?.Type
            Case TypeOf e Is ParameterlessCall
                Return If(CType(e, ParameterlessCall).ParameterlessCallType = ParameterlessCallType.CurrentTimestamp, New TypeInfo(K.DateTime), New TypeInfo(K.Str, 128))
        End Select
        Return Nothing
    End Function

    Private Function FuncType(f As FunctionCall) As TypeInfo
        Dim a = If(f.Parameters.Count > 0, TypeOfE(f.Parameters(0)), Nothing)
        Select Case f.FunctionName.Value.ToUpperInvariant()
            Case "COUNT", "LEN", "CHARINDEX", "YEAR", "MONTH", "DAY", "OBJECT_ID", "DATALENGTH" : Return New TypeInfo(K.Int)
            Case "COUNT_BIG" : Return New TypeInfo(K.BigInt)
            Case "SUM", "AVG"
                If a Is Nothing Then Return Nothing
                If a.Kind = K.Dec Then Return New TypeInfo(K.Dec, 0, 38, If(f.FunctionName.Value.ToUpperInvariant() = "AVG", Math.Max(6, a.Scale), a.Scale))
                If a.Kind = K.Money OrElse a.Kind = K.Float OrElse a.Kind = K.BigInt Then Return a
                Return If(a.IsNum, New TypeInfo(K.Int), New TypeInfo(K.Float))
            Case "MIN", "MAX", "ABS", "ROUND", "FLOOR", "CEILING" : Return a
            Case "ISNULL" : Return If(a, TypeOfE(f.Parameters(1)))
            Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return New TypeInfo(K.Dec, 0, 38, 0)
            Case "GETDATE", "SYSDATETIME" : Return New TypeInfo(K.DateTime)
            Case "UPPER", "LOWER", "LTRIM", "RTRIM", "SUBSTRING", "REPLACE", "TRIM"
                Return If(a IsNot Nothing AndAlso a.Kind = K.Str, a, New TypeInfo(K.Str, -1))
        End Select
        Return Nothing
    End Function

    Private Shared Function TargetType(dt As DataTypeReference) As TypeInfo
        Dim decl = DeclOf(dt), t = TypeInfo.Parse(decl)
        If t IsNot Nothing AndAlso t.Kind = K.Str AndAlso Not decl.Contains("(") Then t.Len = 30
        Return t
    End Function

    ' ---- emitting SQLite SQL ----
    Private Shared Function Lit(v As Object) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
        If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
        Return Convert.ToString(v, Inv)
    End Function

    Private Shared Function VarKey(e As ScalarExpression) As String
        Return If(TypeOf e Is VariableReference, CType(e, VariableReference).Name, "").ToLowerInvariant()
    End Function

    Private Function EmitQuery(q As QueryExpression, ByRef cols As List(Of Col)) As String
        Select Case True
            Case TypeOf q Is QuerySpecification
                Dim qs = CType(q, QuerySpecification)
                If qs.OffsetClause IsNot Nothing OrElse qs.ForClause IsNot Nothing Then Throw Unsupported(qs)
                Scopes.Add(New List(Of Src))
                Try
                    Dim from = If(qs.FromClause Is Nothing, "", " FROM " & String.Join(", ", qs.FromClause.TableReferences.Select(AddressOf EmitTable)))
                    cols = New List(Of Col)
                    Dim list = SelectList(qs.SelectElements, cols), sql = "SELECT " & If(qs.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & list & from
                    If qs.WhereClause IsNot Nothing Then sql &= " WHERE " & EmitBool(qs.WhereClause.SearchCondition)
                    If qs.GroupByClause IsNot Nothing Then
                        sql &= " GROUP BY " & String.Join(", ", qs.GroupByClause.GroupingSpecifications.Select(AddressOf EmitGroup))
                    End If
                    If qs.HavingClause IsNot Nothing Then sql &= " HAVING " & EmitBool(qs.HavingClause.SearchCondition)
                    sql &= OrderBy(qs.OrderByClause)
                    Dim top = qs.TopRowFilter
                    ' TOP n PERCENT adds no LIMIT, so all rows come back, whereas SQL Server
                    ' returns that share of them. WITH TIES is also not looked at.
                    If top IsNot Nothing AndAlso Not top.Percent Then sql &= " LIMIT " & Emit(top.Expression)
                    Return sql
                Finally
                    Scopes.RemoveAt(Scopes.Count - 1)
                End Try
            Case TypeOf q Is BinaryQueryExpression
                Dim b = CType(q, BinaryQueryExpression), other As List(Of Col) = Nothing
                Return EmitQuery(b.FirstQueryExpression, cols) & " " & b.BinaryQueryExpressionType.ToString().ToUpperInvariant() & If(b.All, " ALL ", " ") &
                    EmitQuery(b.SecondQueryExpression, other) & OrderBy(b.OrderByClause)
            Case TypeOf q Is QueryParenthesisExpression
                Return "SELECT * FROM (" & EmitQuery(CType(q, QueryParenthesisExpression).QueryExpression, cols) & ")" & OrderBy(q.OrderByClause)
        End Select
        Throw Unsupported(q)
    End Function

    Private Function EmitGroup(g As GroupingSpecification) As String
        If TypeOf g Is ExpressionGroupingSpecification Then Return Emit(CType(g, ExpressionGroupingSpecification).Expression)
        Throw Unsupported(g)
    End Function

    Private Function OrderBy(o As OrderByClause) As String
        If o Is Nothing Then Return ""
        Return " ORDER BY " & String.Join(", ", o.OrderByElements.Select(Function(x) Emit(x.Expression) & If(x.SortOrder = SortOrder.Descending, " DESC", "")))
    End Function

    ''' <summary>A select list; cols gets each column's name and type, or becomes Nothing when a * cannot be expanded.</summary>
    Private Function SelectList(elements As IList(Of SelectElement), ByRef cols As List(Of Col)) As String
        Dim parts As New List(Of String), known = True
        For Each el In elements
            If TypeOf el Is SelectScalarExpression Then
                Dim se = CType(el, SelectScalarExpression), x = se.Expression
                Dim name = se.ColumnName?.Value
                If name Is Nothing AndAlso TypeOf x Is ColumnReferenceExpression AndAlso CType(x, ColumnReferenceExpression).MultiPartIdentifier IsNot Nothing Then
                    name = CType(x, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value
                End If
                cols.Add(New Col(If(name, ""), TypeOfE(x)))
                parts.Add(Emit(x) & If(name Is Nothing, "", " AS " & Q(name)))
            ElseIf TypeOf el Is SelectStarExpression Then
                Dim ss = CType(el, SelectStarExpression)
                Dim srcs = If(ss.Qualifier Is Nothing, Scopes.Last(), {FindSrc(ss.Qualifier.Identifiers.Last().Value)}.ToList())
                If InOutput OrElse ss.Qualifier Is Nothing Then parts.Add("*") Else parts.Add(Q(ss.Qualifier.Identifiers.Last().Value) & ".*")
                For Each s In srcs
                    If s?.Cols Is Nothing Then known = False Else cols.AddRange(s.Cols)
                Next
            Else
                Throw Unsupported(el)
            End If
        Next
        If Not known Then cols = Nothing
        Return String.Join(", ", parts)
    End Function

    Private Function EmitTable(t As TableReference) As String
        Select Case True
            Case TypeOf t Is NamedTableReference
                Dim n = CType(t, NamedTableReference), logical As String = Nothing, obj As ObjInfo = Nothing
                Dim phys = TableName(n.SchemaObject, logical, obj), aliasName = If(n.Alias?.Value, logical)
                Scopes.Last().Add(New Src With {.Name = aliasName, .Cols = obj?.Cols})
                Return phys & " AS " & Q(aliasName)
            Case TypeOf t Is QualifiedJoin
                Dim j = CType(t, QualifiedJoin)
                Dim kind = {"INNER JOIN", "LEFT JOIN", "RIGHT JOIN", "FULL JOIN"}(CInt(j.QualifiedJoinType))
                Return EmitTable(j.FirstTableReference) & " " & kind & " " & EmitTable(j.SecondTableReference) & " ON " & EmitBool(j.SearchCondition)
            Case TypeOf t Is UnqualifiedJoin AndAlso CType(t, UnqualifiedJoin).UnqualifiedJoinType = UnqualifiedJoinType.CrossJoin
                Dim j = CType(t, UnqualifiedJoin)
                Return EmitTable(j.FirstTableReference) & " CROSS JOIN " & EmitTable(j.SecondTableReference)
            Case TypeOf t Is QueryDerivedTable
                Dim d = CType(t, QueryDerivedTable), cols As List(Of Col) = Nothing
                Dim sql = EmitQuery(d.QueryExpression, cols)
                If cols IsNot Nothing AndAlso d.Columns.Count = cols.Count Then
                    For i = 0 To cols.Count - 1 : cols(i).Name = d.Columns(i).Value : Next
                End If
                Scopes.Last().Add(New Src With {.Name = d.Alias.Value, .Cols = cols})
                Return "(" & sql & ") AS " & Q(d.Alias.Value)
            Case TypeOf t Is JoinParenthesisTableReference
                Return "(" & EmitTable(CType(t, JoinParenthesisTableReference).Join) & ")"
        End Select
        Throw Unsupported(t)
    End Function

    ''' <summary>Emits e where a value of type t is expected: date text becomes ISO, 'True'/'False'/-1 become bits.</summary>
    Private Function EmitAs(e As ScalarExpression, t As TypeInfo) As String
        If t IsNot Nothing AndAlso (t.Kind = K.DateTime OrElse t.Kind = K.Bit) Then
            If TypeOf e Is StringLiteral Then
                Dim s = CType(e, StringLiteral).Value, d As Date
                If t.Kind = K.DateTime AndAlso ParseDate(s, d) Then Return Lit(Iso(d))
                Dim b = TruthOf(s)
                If t.Kind = K.Bit AndAlso TypeOf b Is Boolean Then Return If(CBool(b), "1", "0")
            ElseIf TypeOf e Is VariableReference Then
                Coerce(VarKey(e)) = t
            ElseIf t.Kind = K.Bit AndAlso (TypeOf e Is IntegerLiteral OrElse TypeOf e Is UnaryExpression AndAlso TypeOf CType(e, UnaryExpression).Expression Is IntegerLiteral) Then
                Return If(Val(Emit(e).Replace(" ", "")) <> 0, "1", "0")
            End If
        End If
        Return Emit(e)
    End Function

    Private Function Emit(e As ScalarExpression) As String
        Select Case True
            Case TypeOf e Is ColumnReferenceExpression
                Dim c = CType(e, ColumnReferenceExpression)
                If c.ColumnType = ColumnType.Wildcard Then Return "*"
                If c.MultiPartIdentifier Is Nothing Then Throw Unsupported(e)
                Dim ids = c.MultiPartIdentifier.Identifiers
                If ids.Count = 1 Then Return Q(ids(0).Value)
                Dim qual = ids(ids.Count - 2).Value
                If InOutput AndAlso (qual.Equals("inserted", StringComparison.OrdinalIgnoreCase) OrElse qual.Equals("deleted", StringComparison.OrdinalIgnoreCase)) Then Return Q(ids.Last().Value)
                Return Q(qual) & "." & Q(ids.Last().Value)
            Case TypeOf e Is StringLiteral : Return Lit(CType(e, StringLiteral).Value)
            Case TypeOf e Is NullLiteral : Return "NULL"
            Case TypeOf e Is MoneyLiteral : Return CType(e, Literal).Value.TrimStart("$"c)
            Case TypeOf e Is BinaryLiteral
                Dim v = CType(e, Literal).Value
                ' A literal with an odd number of hex digits gets its extra 0 at the end, so 0x123
                ' becomes X'1230'. SQL Server pads at the front and reads it as 0x0123.
                Return "X'" & v.Substring(2) & If(v.Length Mod 2 = 1, "0", "") & "'"
            Case TypeOf e Is IntegerLiteral, TypeOf e Is NumericLiteral, TypeOf e Is RealLiteral : Return CType(e, Literal).Value
            Case TypeOf e Is VariableReference
                If Not Pars.ContainsKey(VarKey(e)) Then Throw New SqlError(137, $"Must declare the scalar variable ""{CType(e, VariableReference).Name}"".")
                Return VarKey(e)
            Case TypeOf e Is GlobalVariableExpression
                Select Case CType(e, GlobalVariableExpression).Name.ToUpperInvariant()
                    Case "@@IDENTITY" : Return Lit(Ses.LastIdentity)
                    ' Any open transaction gives 1, whereas SQL Server reports the nesting depth,
                    ' for example 2 after two BEGIN TRAN.
                    Case "@@TRANCOUNT" : Return If(Ses.Tran <> 0, "1", "0")
                    Case "@@ROWCOUNT" : Return Lit(If(Results.Count = 0, 0, Results.Last().Count))
                End Select
            Case TypeOf e Is ParenthesisExpression : Return "(" & Emit(CType(e, ParenthesisExpression).Expression) & ")"
            Case TypeOf e Is UnaryExpression
                Dim u = CType(e, UnaryExpression)
                Return {"+", "-", "~"}(CInt(u.UnaryExpressionType)) & Emit(u.Expression)
            Case TypeOf e Is BinaryExpression
                Dim b = CType(e, BinaryExpression), ta = TypeOfE(b.FirstExpression), tb = TypeOfE(b.SecondExpression)
                Dim t = Merge(ta, tb, b.BinaryExpressionType), a = Emit(b.FirstExpression), c = Emit(b.SecondExpression)
                Select Case b.BinaryExpressionType
                    Case BinaryExpressionType.Add, BinaryExpressionType.Concat
                        Return a & If(t?.Kind = K.Str OrElse b.BinaryExpressionType = BinaryExpressionType.Concat, " || ", " + ") & c
                    Case BinaryExpressionType.Divide
                        Return If(t IsNot Nothing AndAlso t.Kind >= K.Dec AndAlso t.Kind <= K.Float, "CAST(" & a & " AS REAL)", a) & " / " & c
                    Case Else
                        Dim op = {"", "-", "*", "", "%", "&", "|"}
                        Dim i = CInt(b.BinaryExpressionType)
                        If i < op.Length AndAlso op(i) <> "" Then Return a & " " & op(i) & " " & c
                End Select
            Case TypeOf e Is FunctionCall : Return EmitFunction(CType(e, FunctionCall))
            Case TypeOf e Is ConvertCall
                Dim c = CType(e, ConvertCall)
                Return EmitConvert(c.DataType, c.Parameter, c.Style)
            Case TypeOf e Is CastCall
                Dim c = CType(e, CastCall)
                Return EmitConvert(c.DataType, c.Parameter, Nothing)
            Case TypeOf e Is SearchedCaseExpression
                Dim c = CType(e, SearchedCaseExpression)
                Return "CASE" & String.Concat(c.WhenClauses.Select(Function(w) " WHEN " & EmitBool(w.WhenExpression) & " THEN " & Emit(w.ThenExpression))) &
                    If(c.ElseExpression Is Nothing, "", " ELSE " & Emit(c.ElseExpression)) & " END"
            Case TypeOf e Is SimpleCaseExpression
                Dim c = CType(e, SimpleCaseExpression), ti = TypeOfE(c.InputExpression)
                Return "CASE " & Emit(c.InputExpression) & String.Concat(c.WhenClauses.Select(Function(w) " WHEN " & EmitAs(w.WhenExpression, ti) & " THEN " & Emit(w.ThenExpression))) &
                    If(c.ElseExpression Is Nothing, "", " ELSE " & Emit(c.ElseExpression)) & " END"
            Case TypeOf e Is CoalesceExpression : Return "COALESCE(" & String.Join(", ", CType(e, CoalesceExpression).Expressions.Select(AddressOf Emit)) & ")"
            Case TypeOf e Is NullIfExpression
                Dim n = CType(e, NullIfExpression)
                Return "NULLIF(" & Emit(n.FirstExpression) & ", " & EmitAs(n.SecondExpression, TypeOfE(n.FirstExpression)) & ")"
            Case TypeOf e Is IIfCall
                Dim c = CType(e, IIfCall)
                Return "CASE WHEN " & EmitBool(c.Predicate) & " THEN " & Emit(c.ThenExpression) & " ELSE " & Emit(c.ElseExpression) & " END"
            Case TypeOf e Is ScalarSubquery : Return "(" & EmitQuery(CType(e, ScalarSubquery).QueryExpression, Nothing) & ")"
            Case TypeOf e Is ParameterlessCall
                ' Every parameterless call other than CURRENT_TIMESTAMP, such as SYSTEM_USER or
                ' SESSION_USER, gives the fixed text 'dbo'. SQL Server returns the current login
                ' or user name.
                Return If(CType(e, ParameterlessCall).ParameterlessCallType = ParameterlessCallType.CurrentTimestamp, Now, "'dbo'")
        End Select
        Throw Unsupported(e)
    End Function

    Private Function EmitFunction(f As FunctionCall) As String
        Dim name = f.FunctionName.Value.ToUpperInvariant(), ps = f.Parameters
        If f.OverClause IsNot Nothing OrElse f.CallTarget IsNot Nothing Then Throw Unsupported(f)
        Dim args = Function() String.Join(", ", ps.Select(AddressOf Emit))
        Select Case name
            Case "ISNULL" : Return "IFNULL(" & Emit(ps(0)) & ", " & EmitAs(ps(1), TypeOfE(ps(0))) & ")"
            Case "LEN" : Return "LENGTH(RTRIM(" & Emit(ps(0)) & "))"
            Case "DATALENGTH" : Return "LENGTH(CAST(" & Emit(ps(0)) & " AS BLOB))"
            Case "SUBSTRING" : Return "SUBSTR(" & args() & ")"
            Case "CHARINDEX" : Return "INSTR(" & Emit(ps(1)) & ", " & Emit(ps(0)) & ")"
            Case "GETDATE", "SYSDATETIME" : Return Now
            Case "SCOPE_IDENTITY" : Return Lit(Ses.LastIdentity)
            Case "YEAR", "MONTH", "DAY" : Return "CAST(strftime('" & {"%Y", "%m", "%d"}(Array.IndexOf({"YEAR", "MONTH", "DAY"}, name)) & "', " & Emit(ps(0)) & ") AS INTEGER)"
            Case "OBJECT_ID"
                Dim arg = TryCast(ps(0), StringLiteral)
                If arg Is Nothing Then Throw Unsupported(f)
                Dim name2 = arg.Value.Split("."c).Select(Function(x) x.Trim().Trim("["c, "]"c)).Last(Function(x) x <> "")
                If name2.StartsWith("#") Then Return If(GetObj(Ses.TempName(name2), "temp") Is Nothing, "NULL", CStr(ObjId(Ses.TempName(name2))))
                Dim o = GetObj(name2)
                Return If(o Is Nothing, "NULL", CStr(ObjId(o.Name)))
            Case "COUNT", "SUM", "AVG", "MIN", "MAX", "COUNT_BIG"
                Dim x = If(name = "COUNT_BIG", "COUNT", name) & "(" & If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & args() & ")"
                Dim t = FuncType(f)
                Return If(name = "AVG" AndAlso t IsNot Nothing AndAlso t.Kind = K.Int, "CAST(" & x & " AS INTEGER)", x)
        End Select
        Return name & "(" & args() & ")"
    End Function

    Private Function EmitConvert(dt As DataTypeReference, x As ScalarExpression, style As ScalarExpression) As String
        Dim t = TargetType(dt)
        If t Is Nothing Then Throw Unsupported(dt)
        Select Case t.Kind
            Case K.Str
                Dim fmt As String = Nothing
                ' Only the styles in Styles are honoured. Any other style, or one given as a
                ' non-literal, is dropped and the value is cast to text as SQLite stores it. SQL
                ' Server formats many more styles, such as 106, and rejects unknown ones.
                If TypeOf style Is IntegerLiteral AndAlso Styles.TryGetValue(CInt(CType(style, Literal).Value), fmt) Then
                    Dim s = "strftime('" & fmt & "', " & Emit(x) & ")"
                    Return If(t.Len > 0, "SUBSTR(" & s & ", 1, " & t.Len & ")", s)
                End If
                Return "CAST(" & Emit(x) & " AS TEXT)"
            Case K.Int, K.BigInt, K.SmallInt, K.TinyInt : Return "CAST(" & Emit(x) & " AS INTEGER)"
            Case K.Float : Return "CAST(" & Emit(x) & " AS REAL)"
            ' Decimal and money targets are rounded as SQLite REAL values, so they carry double
            ' precision and binary rounding, not SQL Server's exact fixed-point decimal.
            Case K.Dec, K.Money : Return "ROUND(CAST(" & Emit(x) & " AS REAL), " & t.Scale & ")"
        End Select
        Return EmitAs(x, t)
    End Function

    Private Shared Function IsText(t As TypeInfo) As Boolean
        Return t Is Nothing OrElse t.Kind = K.Str
    End Function

    Private Function EmitBool(b As BooleanExpression) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim c = CType(b, BooleanComparisonExpression), ta = TypeOfE(c.FirstExpression), tb = TypeOfE(c.SecondExpression)
                Dim ops = {"=", ">", "<", ">=", "<=", "<>", "<>", ">=", "<="}
                If CInt(c.ComparisonType) >= ops.Length Then Throw Unsupported(b)
                Return EmitAs(c.FirstExpression, tb) & " " & ops(CInt(c.ComparisonType)) & " " & EmitAs(c.SecondExpression, ta) & If(IsText(ta) AndAlso IsText(tb), " COLLATE CI", "")
            Case TypeOf b Is BooleanBinaryExpression
                Dim c = CType(b, BooleanBinaryExpression)
                Return "(" & EmitBool(c.FirstExpression) & If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, " AND ", " OR ") & EmitBool(c.SecondExpression) & ")"
            Case TypeOf b Is BooleanNotExpression : Return "NOT (" & EmitBool(CType(b, BooleanNotExpression).Expression) & ")"
            Case TypeOf b Is BooleanParenthesisExpression : Return "(" & EmitBool(CType(b, BooleanParenthesisExpression).Expression) & ")"
            Case TypeOf b Is BooleanIsNullExpression
                Dim c = CType(b, BooleanIsNullExpression)
                Return Emit(c.Expression) & If(c.IsNot, " IS NOT NULL", " IS NULL")
            Case TypeOf b Is LikePredicate
                Dim c = CType(b, LikePredicate)
                Return Emit(c.FirstExpression) & If(c.NotDefined, " NOT LIKE ", " LIKE ") & Emit(c.SecondExpression) & If(c.EscapeExpression Is Nothing, "", " ESCAPE " & Emit(c.EscapeExpression))
            Case TypeOf b Is InPredicate
                Dim c = CType(b, InPredicate), t = TypeOfE(c.Expression)
                Dim rhs = If(c.Subquery IsNot Nothing, EmitQuery(c.Subquery.QueryExpression, Nothing), String.Join(", ", c.Values.Select(Function(v) EmitAs(v, t))))
                Return Emit(c.Expression) & If(IsText(t), " COLLATE CI", "") & If(c.NotDefined, " NOT IN (", " IN (") & rhs & ")"
            Case TypeOf b Is BooleanTernaryExpression
                Dim c = CType(b, BooleanTernaryExpression), t1 = TypeOfE(c.FirstExpression), t2 = Merge(TypeOfE(c.SecondExpression), TypeOfE(c.ThirdExpression))
                Return EmitAs(c.FirstExpression, t2) & If(IsText(t1) AndAlso IsText(t2), " COLLATE CI", "") &
                    If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, " NOT BETWEEN ", " BETWEEN ") &
                    EmitAs(c.SecondExpression, t1) & " AND " & EmitAs(c.ThirdExpression, t1)
            Case TypeOf b Is ExistsPredicate : Return "EXISTS (" & EmitQuery(CType(b, ExistsPredicate).Subquery.QueryExpression, Nothing) & ")"
        End Select
        Throw Unsupported(b)
    End Function
End Class
