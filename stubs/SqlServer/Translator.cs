// Part of the SQL Server stand-in (see Program.cs): rewrites one T-SQL statement (ScriptDom AST) into PostgreSQL SQL.
// It works on the statement's token stream: AST visits register replacements of token ranges, then Render() joins the tokens.
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn;

class Translation
{
    public string Sql;
    public List<string> Pre = new(), Post = new();
    public List<string> Params = new();      // variable names in $n order
    public List<string> ColumnNames;         // T-SQL result column names (null when unknown)
    public int CurCmd;                       // DONE token command (0xC1 select, 0xC3 insert...)
}

class Translator : TSqlFragmentVisitor
{
    readonly IList<TSqlParserToken> toks;
    readonly Dictionary<int, (int last, Func<string> f)> ranges = new();
    readonly Dictionary<int, string> after = new(), before = new();
    readonly Translation tr = new();
    readonly Func<string, string> tableVar; // @t → table name or null when not a table variable
    public static readonly HashSet<string> FuncMap = new(StringComparer.OrdinalIgnoreCase);

    readonly Func<string, string> varName;  // plpgsql variable name for @x (functions), null = $n parameters
    Translator(IList<TSqlParserToken> toks, Func<string, string> tableVar, Func<string, string> varName = null) { this.toks = toks; this.tableVar = tableVar; this.varName = varName; }

    public static Translation Translate(TSqlFragment f, Func<string, string> tableVar = null) => Do(f, tableVar);

    /// <summary>Column names of a PostgreSQL query (with the statement's $n parameters): set by the session for PIVOT.</summary>
    [ThreadStatic] public static Func<string, List<string>, List<string>> Probe;

    // ---------- rendering
    void Replace(TSqlFragment f, Func<string> text) => ranges[f.FirstTokenIndex] = (f.LastTokenIndex, text);
    void Replace(int first, int last, Func<string> text) => ranges[first] = (last, text);
    void Remove(int first, int last) => ranges[first] = (last, () => " ");
    void After(int i, string s) => after[i] = (after.TryGetValue(i, out var o) ? o : "") + s;
    void Before(int i, string s) => before[i] = s + (before.TryGetValue(i, out var o) ? o : "");
    public string R(TSqlFragment f) => f == null ? "" : Render(f.FirstTokenIndex, f.LastTokenIndex);

    public string Render(int first, int last)
    {
        var sb = new StringBuilder();
        for (int i = first; i <= last && i < toks.Count; i++)
        {
            if (before.TryGetValue(i, out var b)) sb.Append(b);
            if (ranges.TryGetValue(i, out var r) && r.last <= last)
            {
                sb.Append(r.f());
                if (after.TryGetValue(r.last, out var a2) && r.last != i) sb.Append(a2);
                if (r.last == i && after.TryGetValue(i, out var a3)) sb.Append(a3);
                i = r.last; continue;
            }
            var t = toks[i];
            switch (t.TokenType)
            {
                case TSqlTokenType.SingleLineComment: sb.Append(' '); break;
                case TSqlTokenType.MultilineComment: sb.Append(' '); break;
                case TSqlTokenType.Identifier:
                    sb.Append(t.Text); break;
                case TSqlTokenType.QuotedIdentifier:
                    sb.Append(Id(Unquote(t.Text))); break;
                case TSqlTokenType.Variable:
                    sb.Append(VarRef(t.Text)); break;
                case TSqlTokenType.UnicodeStringLiteral:
                    sb.Append(StrLit(t.Text)); break;
                case TSqlTokenType.AsciiStringLiteral:
                    sb.Append(StrLit(t.Text)); break;
                case TSqlTokenType.AsciiStringOrQuotedIdentifier:
                    sb.Append(t.Text.StartsWith("\"") ? Id(Unquote(t.Text)) : StrLit(t.Text)); break;
                case TSqlTokenType.HexLiteral:
                    sb.Append("'\\x").Append(t.Text.Substring(2)).Append("'::bytea"); break;
                case TSqlTokenType.Collate:
                    // drop COLLATE name: citext already compares case-insensitively
                    i++; while (i <= last && toks[i].TokenType == TSqlTokenType.WhiteSpace) i++;
                    sb.Append(' ');
                    break;
                default: sb.Append(t.Text); break;
            }
            if (after.TryGetValue(i, out var a)) sb.Append(a);
        }
        return sb.ToString();
    }

    static string StrLit(string text)
    {
        if (text.StartsWith("N") || text.StartsWith("n")) text = text.Substring(1);
        return text;
    }

    public static string Unquote(string s)
    {
        if (s.Length >= 2 && (s[0] == '[' && s[^1] == ']')) return s.Substring(1, s.Length - 2).Replace("]]", "]");
        if (s.Length >= 2 && s[0] == '"' && s[^1] == '"') return s.Substring(1, s.Length - 2).Replace("\"\"", "\"");
        return s;
    }

    public static string Id(string name) => "\"" + name.ToLowerInvariant().Replace("\"", "\"\"") + "\"";

    string VarRef(string name)
    {
        var tv = tableVar(name);
        if (tv != null) return tv;
        if (varName != null) return varName(name);
        int i = tr.Params.FindIndex(p => p.Equals(name, StringComparison.OrdinalIgnoreCase));
        if (i < 0) { tr.Params.Add(name); i = tr.Params.Count - 1; }
        return "$" + (i + 1);
    }

    public static string TempName(string name) => Id(name);

    string ObjName(SchemaObjectName n)
    {
        string baseName = n.BaseIdentifier?.Value ?? "";
        if (baseName.StartsWith("##")) return "tds_global." + Id(baseName);
        if (baseName.StartsWith("#")) return Id(baseName);
        if (baseName.StartsWith("@")) return tableVar(baseName) ?? Id(baseName);
        var parts = new List<string>();
        string schema = n.SchemaIdentifier?.Value;
        if (schema != null)
        {
            if (schema.Equals("dbo", StringComparison.OrdinalIgnoreCase)) schema = "public";
            else if (schema.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)) schema = "tds_is";
            parts.Add(Id(schema));
        }
        parts.Add(Id(baseName));
        return string.Join(".", parts);
    }

    // ---------- visitors
    public override void ExplicitVisit(Identifier node)
    {
        if (node.FirstTokenIndex >= 0 && node.FirstTokenIndex == node.LastTokenIndex) Replace(node, () => Id(node.Value));
    }

    public override void ExplicitVisit(SchemaObjectName node)
    {
        if (node.BaseIdentifier == null) return;
        foreach (var i in node.Identifiers) Names.Weak(i.Value);
        Replace(node, () => ObjName(node));
    }

    public override void ExplicitVisit(VariableTableReference node)
    {
        base.ExplicitVisit(node);
    }

    public override void ExplicitVisit(SqlDataTypeReference node)
    {
        Replace(node, () => PgType(node));
    }

    public override void ExplicitVisit(UserDataTypeReference node)
    {
        string n = node.Name.BaseIdentifier.Value.ToLowerInvariant();
        string t = n switch { "sysname" => "citext", "rowversion" => "bytea", "timestamp" => "bytea", _ => null };
        if (t != null) Replace(node, () => t); else base.ExplicitVisit(node);
    }

    public static string PgType(SqlDataTypeReference node)
    {
        int P(int i) => node.Parameters.Count > i && int.TryParse(node.Parameters[i].Value, out var v) ? v : -1;
        switch (node.SqlDataTypeOption)
        {
            case SqlDataTypeOption.Char: case SqlDataTypeOption.NChar:
            case SqlDataTypeOption.VarChar: case SqlDataTypeOption.NVarChar:
            case SqlDataTypeOption.Text: case SqlDataTypeOption.NText:
                // The declared length is dropped because every character type becomes citext. SQL
                // Server rejects a value longer than char(n) or varchar(n) on insert or update,
                // and it pads char(n). Here text of any length is stored as given and is not
                // padded.
                return "citext";
            case SqlDataTypeOption.Int: return "integer";
            case SqlDataTypeOption.BigInt: return "bigint";
            case SqlDataTypeOption.SmallInt: return "smallint";
            // SQL Server's tinyint holds only 0 to 255 and raises an error for values outside that
            // range. PostgreSQL's smallint accepts -32768 to 32767, so negative or larger values
            // are stored without an error.
            case SqlDataTypeOption.TinyInt: return "smallint";
            case SqlDataTypeOption.Bit: return "boolean";
            case SqlDataTypeOption.Money: return "numeric(19,4)";
            case SqlDataTypeOption.SmallMoney: return "numeric(10,4)";
            case SqlDataTypeOption.Decimal: case SqlDataTypeOption.Numeric:
                {
                    int p = P(0), s = P(1);
                    if (p < 0) return "numeric(18,0)";
                    return $"numeric({p},{Math.Max(s, 0)})";
                }
            case SqlDataTypeOption.Float: return P(0) > 0 && P(0) <= 24 ? "real" : "double precision";
            case SqlDataTypeOption.Real: return "real";
            // SQL Server's datetime rounds fractional seconds to steps of .000, .003 or .007.
            // timestamp(3) keeps any whole millisecond, so stored values can differ in the last
            // digit.
            case SqlDataTypeOption.DateTime: return "timestamp(3)";
            case SqlDataTypeOption.SmallDateTime: return "timestamp(0)";
            // The precision argument of datetime2(n) and time(n) is not passed on. Both become
            // plain timestamp and time, which keep microseconds (6 digits), while SQL Server
            // defaults to 7 digits and honours a smaller n.
            case SqlDataTypeOption.DateTime2: return "timestamp";
            case SqlDataTypeOption.DateTimeOffset: return "timestamptz";
            case SqlDataTypeOption.Date: return "date";
            case SqlDataTypeOption.Time: return "time";
            case SqlDataTypeOption.UniqueIdentifier: return "uuid";
            case SqlDataTypeOption.Binary: case SqlDataTypeOption.VarBinary: case SqlDataTypeOption.Image:
            case SqlDataTypeOption.Rowversion: case SqlDataTypeOption.Timestamp:
                return "bytea";
            // SQL Server's sql_variant keeps each value's base type. Here it is a text column, so
            // values come back as strings and compare as text.
            case SqlDataTypeOption.Sql_Variant: return "text";
            default: return "text";
        }
    }

    public override void ExplicitVisit(FunctionCall node)
    {
        string name = node.FunctionName.Value.ToLowerInvariant();
        base.ExplicitVisit(node);
        int ft = node.FunctionName.FirstTokenIndex;
        if (node.CallTarget == null)
        {
            // CHECKSUM becomes hashtext of the arguments joined by concat_ws. It yields one int
            // per combination of values, but not the numbers SQL Server's CHECKSUM gives, so
            // stored or compared checksums from SQL Server will not match.
            string n2 = name switch
            {
                "isnull" => node.Parameters.Count > 0 && node.Parameters[0] is NullLiteral ? "coalesce" : "isnull",
                "replicate" => "repeat",
                "char" => "chr",
                "nchar" => "chr",
                "unicode" => "ascii",
                "newid" => "gen_random_uuid",
                "getutcdate" => "tds_getutcdate",
                "sysdatetime" => "getdate",
                "len" => "len",
                "count_big" => "count",
                "count" => "count",
                "stdev" => "stddev_samp",
                "var" => "var_samp",
                "checksum" => "hashtext",
                _ => name
            };
            Replace(ft, ft, () => n2);
            if (name == "count" && node.OverClause == null) After(node.LastTokenIndex, "::int");
            if (name == "sum") { Before(node.FirstTokenIndex, "tds_meta.sumtype("); After(node.LastTokenIndex, ")"); }
            // CHECKSUM(a, b, …): one int hash of the values together
            if (name == "checksum" && node.Parameters.Count > 0) { Before(node.Parameters[0].FirstTokenIndex, "concat_ws(chr(1), "); After(node.Parameters[^1].LastTokenIndex, ")"); }
            // In SQL Server, SCOPE_IDENTITY leaves out identities produced by triggers, and
            // IDENT_CURRENT reports the last identity of the table named in its argument. Here
            // both read the same @@IDENTITY value, and IDENT_CURRENT's table argument is ignored.
            if (name is "scope_identity" or "ident_current") Replace(node, () => VarRef("@@IDENTITY"));
            if (name == "xact_state") Replace(node, () => VarRef("@@XACT_STATE"));
            if (name is "error_message" or "error_number" or "error_severity" or "error_state" or "error_line" or "error_procedure") Replace(node, () => VarRef("@@" + name));
            if (name is "datediff" or "dateadd" or "datepart" or "datename" && node.Parameters.Count > 0)
            {
                var p0 = node.Parameters[0];
                Replace(p0, () => "'" + p0.ScriptTokenStream[p0.FirstTokenIndex].Text.Trim('[', ']').ToLowerInvariant() + "'");
            }
        }
        else
        {
            // schema.function(...); dbo is PostgreSQL's public
            Replace(ft, ft, () => Id(node.FunctionName.Value));
            if (node.CallTarget is MultiPartIdentifierCallTarget mp && mp.MultiPartIdentifier.Identifiers[^1] is Identifier sch
                && sch.Value.Equals("dbo", StringComparison.OrdinalIgnoreCase))
                Replace(sch, () => "public");
            // SQL Server converts each argument to the parameter's declared type (a datetime to a date, a NULL sent as
            // nvarchar to an int); PostgreSQL picks a function by the argument types, so each one is cast to the
            // declared type of the function of that name and argument count.
            if (ScalarProbe != null && node.Parameters.Count > 0 && node.CallTarget is MultiPartIdentifierCallTarget mpc)
            {
                string schema = mpc.MultiPartIdentifier.Identifiers[^1].Value.ToLowerInvariant();
                if (schema == "dbo") schema = "public";
                string types = null;
                try
                {
                    types = ScalarProbe("SELECT array_to_string(p.proargtypes::regtype[], ',') FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace " +
                        $"WHERE n.nspname = '{schema.Replace("'", "''")}' AND p.proname = '{name.Replace("'", "''")}' AND p.pronargs = {node.Parameters.Count} LIMIT 1") as string;
                }
                catch (Exception) { }
                if (!string.IsNullOrEmpty(types))
                {
                    var ts = types.Split(',');
                    for (int i = 0; i < node.Parameters.Count && i < ts.Length; i++)
                    {
                        Before(node.Parameters[i].FirstTokenIndex, "(");
                        After(node.Parameters[i].LastTokenIndex, ")::" + ts[i]);
                    }
                }
            }
        }
    }

    // x COLLATE …_AI (accent-insensitive) → unaccent(x), still case-insensitive
    public override void Visit(PrimaryExpression node)
    {
        base.Visit(node);
        if (node.Collation != null && node.Collation.Value.ToUpperInvariant().Contains("_AI") && !selectOutputs.Contains(node))
        {
            Before(node.FirstTokenIndex, "(public.unaccent((");
            After(node.LastTokenIndex, ")::text)::citext)");
        }
    }

    // IF UPDATE(col) in a trigger: the statement-level trigger cannot tell which columns changed, so it is taken as true
    public override void ExplicitVisit(UpdateCall node) => Replace(node, () => "true");

    public override void ExplicitVisit(IIfCall node)
    {
        base.ExplicitVisit(node);
        Replace(node, () => $"(CASE WHEN {R(node.Predicate)} THEN {R(node.ThenExpression)} ELSE {R(node.ElseExpression)} END)");
    }

    public override void ExplicitVisit(ConvertCall node)
    {
        base.ExplicitVisit(node);
        string fmt = null;
        if (node.Style is IntegerLiteral st && node.DataType is SqlDataTypeReference dt
            && dt.SqlDataTypeOption is SqlDataTypeOption.VarChar or SqlDataTypeOption.NVarChar or SqlDataTypeOption.Char or SqlDataTypeOption.NChar)
            fmt = st.Value switch
            {
                "101" => "MM/DD/YYYY", "102" => "YYYY.MM.DD", "103" => "DD/MM/YYYY", "104" => "DD.MM.YYYY", "105" => "DD-MM-YYYY",
                "108" => "HH24:MI:SS", "112" => "YYYYMMDD", "120" => "YYYY-MM-DD HH24:MI:SS", "121" => "YYYY-MM-DD HH24:MI:SS.MS", "23" => "YYYY-MM-DD",
                "3" => "DD/MM/YY", "1" => "MM/DD/YY", "12" => "YYMMDD", _ => null
            };
        if (fmt != null)
        {
            int len = dt2(node.DataType);
            Replace(node, () => len > 0 ? $"left(to_char({R(node.Parameter)}, '{fmt}'), {len})" : $"to_char({R(node.Parameter)}, '{fmt}')");
        }
        else Replace(node, () => $"CAST({Operand(node.DataType, node.Parameter, R(node.Parameter))} AS {R(node.DataType)})");
    }

    // SQL Server truncates (PostgreSQL rounds) when a decimal goes to an integer type; a bit becomes '1'/'0' as a string,
    // and a string type with a length cuts the text to it
    static string IntOperand(DataTypeReference dt, string operand) =>
        dt is SqlDataTypeReference s && s.SqlDataTypeOption is SqlDataTypeOption.Int or SqlDataTypeOption.BigInt or SqlDataTypeOption.SmallInt or SqlDataTypeOption.TinyInt
            ? "tds_meta.trunc0(" + operand + ")" : operand;

    static string Operand(DataTypeReference dt, ScalarExpression p, string operand)
    {
        if (dt is not SqlDataTypeReference s || s.SqlDataTypeOption is not (SqlDataTypeOption.VarChar or SqlDataTypeOption.NVarChar or SqlDataTypeOption.Char or SqlDataTypeOption.NChar))
            return IntOperand(dt, operand);
        if (p is Literal || p is UnaryExpression { Expression: Literal }) return operand;
        string t = "tds_meta.tostr(" + operand + ")";
        int n = dt2(dt);
        return n > 0 ? "left(" + t + ", " + n + ")" : t;
    }

    public override void ExplicitVisit(CastCall node)
    {
        base.ExplicitVisit(node);
        Replace(node, () => $"CAST({Operand(node.DataType, node.Parameter, R(node.Parameter))} AS {R(node.DataType)})");
    }
    static int dt2(DataTypeReference d) => d is SqlDataTypeReference s && s.Parameters.Count > 0 && int.TryParse(s.Parameters[0].Value, out var n) ? n : 0;
    /// <summary>
    /// Unlike SQL Server's TRY_CONVERT, which returns NULL when a value cannot be converted, a
    /// plain CAST makes PostgreSQL raise an error. The style argument is also dropped, so no date
    /// format is applied.
    /// </summary>
    public override void ExplicitVisit(TryConvertCall node)
    {
        base.ExplicitVisit(node);
        Replace(node, () => $"CAST({R(node.Parameter)} AS {R(node.DataType)})");
    }
    /// <summary>
    /// SQL Server's TRY_CAST returns NULL on a failed conversion. The plain CAST written here
    /// raises an error in PostgreSQL instead.
    /// </summary>
    public override void ExplicitVisit(TryCastCall node)
    {
        base.ExplicitVisit(node);
        Replace(node, () => $"CAST({R(node.Parameter)} AS {R(node.DataType)})");
    }

    public override void ExplicitVisit(GlobalVariableExpression node)
    {
        Replace(node, () => VarRef(node.Name));
    }

    public override void ExplicitVisit(QuerySpecification node)
    {
        base.ExplicitVisit(node);
        if (node.TopRowFilter != null)
        {
            var top = node.TopRowFilter;
            Remove(top.FirstTokenIndex, top.LastTokenIndex);
            // TOP is always removed, but a LIMIT is added only for a plain row count. TOP n
            // PERCENT therefore returns all rows instead of that share of them. WITH TIES is never
            // checked, so tied rows past the limit are cut off, unlike SQL Server.
            if (!top.Percent) After(node.LastTokenIndex, " LIMIT (" + RenderLazy(top.Expression) + ")");
        }
        if (node.ForClause is XmlForClause xf)
        {
            // (SELECT expr AS [text()] FROM … FOR XML PATH('')) → string_agg
            int forTok = FindBack(node.ForClause.FirstTokenIndex, "FOR");
            Remove(forTok, node.ForClause.LastTokenIndex);
            var elems = node.SelectElements;
            var ob = node.OrderByClause;
            if (ob != null) Remove(ob.FirstTokenIndex, ob.LastTokenIndex);
            Replace(elems[0].FirstTokenIndex, elems[^1].LastTokenIndex, () =>
                "string_agg(" + string.Join(" || ", elems.Select(e => e is SelectScalarExpression s ? "(" + R(s.Expression) + ")::text" : "''")) + ", ''"
                + (ob != null ? " ORDER BY " + string.Join(", ", ob.OrderByElements.Select(R)) : "") + ")");
        }
    }

    string RenderLazy(TSqlFragment f) { var s = new LazyText(() => R(f)); return s.Placeholder(this); }

    // lazily rendered texts inside after[] strings
    readonly Dictionary<string, Func<string>> lazy = new();
    class LazyText
    {
        readonly Func<string> f; public LazyText(Func<string> f) { this.f = f; }
        public string Placeholder(Translator t) { string k = "\u0001" + t.lazy.Count + "\u0001"; t.lazy[k] = f; return k; }
    }

    int LastReal(TSqlFragment f)
    {
        int i = f.LastTokenIndex;
        while (i > f.FirstTokenIndex && (toks[i].TokenType == TSqlTokenType.Semicolon || toks[i].TokenType == TSqlTokenType.WhiteSpace)) i--;
        return i;
    }

    int FindBack(int i, string text)
    {
        while (i > 0 && !toks[i].Text.Equals(text, StringComparison.OrdinalIgnoreCase)) i--;
        return i;
    }
    int NextNonWs(int i)
    {
        i++;
        while (i < toks.Count && (toks[i].TokenType == TSqlTokenType.WhiteSpace || toks[i].TokenType == TSqlTokenType.SingleLineComment || toks[i].TokenType == TSqlTokenType.MultilineComment)) i++;
        return i;
    }
    int PrevNonWs(int i)
    {
        i--;
        while (i > 0 && (toks[i].TokenType == TSqlTokenType.WhiteSpace || toks[i].TokenType == TSqlTokenType.SingleLineComment || toks[i].TokenType == TSqlTokenType.MultilineComment)) i--;
        return i;
    }

    public override void ExplicitVisit(NamedTableReference node)
    {
        base.ExplicitVisit(node);
        if (node.TableHints.Count > 0)
        {
            int first = node.TableHints[0].FirstTokenIndex, last = node.TableHints[^1].LastTokenIndex;
            int open = PrevNonWs(first); if (toks[open].TokenType == TSqlTokenType.LeftParenthesis) first = open;
            int w = PrevNonWs(first); if (toks[w].TokenType == TSqlTokenType.With) first = w;
            int close = NextNonWs(last); if (close < toks.Count && toks[close].TokenType == TSqlTokenType.RightParenthesis) last = close;
            Remove(first, last);
            // SQL Server's UPDLOCK and XLOCK lock only the rows read, and NOLOCK or READPAST
            // change how rows are read. Here every hint is dropped from the query, and the listed
            // lock hints take an EXCLUSIVE lock on the whole table before the statement runs.
            if (node.TableHints.Any(h => h.HintKind is TableHintKind.TabLockX or TableHintKind.XLock or TableHintKind.UpdLock or TableHintKind.TabLock))
                tr.Pre.Add("LOCK TABLE " + ObjName(node.SchemaObject) + " IN EXCLUSIVE MODE");
        }
    }

    public override void ExplicitVisit(PivotedTableReference node)
    {
        base.ExplicitVisit(node);
        // PIVOT (agg([v]) FOR [p] IN ([a],[b])) AS x → (SELECT <other columns>, agg(CASE WHEN p = 'a' THEN v END) AS "a", … FROM inner GROUP BY <other columns>) AS x
        Replace(node, () =>
        {
            string inner = R(node.TableReference);
            string agg = node.AggregateFunctionIdentifier.Identifiers[^1].Value.ToLowerInvariant();
            string val = node.ValueColumns[0].MultiPartIdentifier.Identifiers[^1].Value;
            string piv = node.PivotColumn.MultiPartIdentifier.Identifiers[^1].Value;
            var cols = Probe?.Invoke("SELECT * FROM " + inner + " LIMIT 0", tr.Params) ?? new List<string>();
            var group = cols.Where(c => !c.Equals(val, StringComparison.OrdinalIgnoreCase) && !c.Equals(piv, StringComparison.OrdinalIgnoreCase)).Select(Id).ToList();
            var aggs = node.InColumns.Select(ic => $"{agg}(CASE WHEN {Id(piv)} = '{ic.Value.Replace("'", "''")}' THEN {Id(val)} END) AS {Id(ic.Value)}");
            string alias = node.Alias != null ? " AS " + Id(node.Alias.Value) : "";
            return "(SELECT " + string.Join(", ", group.Concat(aggs)) + " FROM " + inner + (group.Count > 0 ? " GROUP BY " + string.Join(", ", group) : "") + ")" + alias;
        });
    }

    public override void ExplicitVisit(UnqualifiedJoin node)
    {
        base.ExplicitVisit(node);
        if (node.UnqualifiedJoinType is UnqualifiedJoinType.CrossApply or UnqualifiedJoinType.OuterApply)
        {
            int a = node.FirstTableReference.LastTokenIndex + 1, b = node.SecondTableReference.FirstTokenIndex - 1;
            bool outer = node.UnqualifiedJoinType == UnqualifiedJoinType.OuterApply;
            Replace(a, b, () => outer ? " LEFT JOIN LATERAL " : " CROSS JOIN LATERAL ");
            if (outer) After(node.SecondTableReference.LastTokenIndex, " ON TRUE");
        }
    }

    public override void ExplicitVisit(InsertSpecification node)
    {
        base.ExplicitVisit(node);
        int ins = node.FirstTokenIndex;
        if (toks[ins].TokenType == TSqlTokenType.Insert)
        {
            int n = NextNonWs(ins);
            if (toks[n].TokenType != TSqlTokenType.Into) After(ins, " INTO");
        }
    }

    public override void ExplicitVisit(AssignmentSetClause node)
    {
        base.ExplicitVisit(node);
        if (node.Column != null && node.Column.MultiPartIdentifier.Count > 1)
        {
            var last = node.Column.MultiPartIdentifier.Identifiers[^1];
            Replace(node.Column, () => Id(last.Value));
        }
    }

    public override void ExplicitVisit(UpdateSpecification node)
    {
        base.ExplicitVisit(node);
        // UPDATE alias SET … FROM table alias …  → UPDATE table AS alias SET … FROM (rest)
        if (node.Target is NamedTableReference nt && node.FromClause != null)
        {
            string alias = nt.SchemaObject.BaseIdentifier.Value;
            var refs = node.FromClause.TableReferences;
            // UPDATE t … FROM t AS a: SQL Server binds the target to the FROM clause's one reference to that table
            var same = FindNamed(refs, alias) == null ? Named(refs).Where(n => ObjName(n.SchemaObject) == ObjName(nt.SchemaObject)).ToList() : null;
            if (same?.Count == 1) alias = same[0].Alias.Value;
            QualifiedJoin qj0 = refs.Count == 1 ? refs[0] as QualifiedJoin : null;
            var leftmostJoin = qj0; while (leftmostJoin?.FirstTableReference is QualifiedJoin inner) leftmostJoin = inner;
            if (leftmostJoin != null && leftmostJoin.QualifiedJoinType == QualifiedJoinType.LeftOuter || node.TopRowFilter != null || node.OutputClause != null) { }
            else if (leftmostJoin != null && leftmostJoin != qj0 && leftmostJoin.FirstTableReference is NamedTableReference lm
                && (lm.Alias?.Value ?? lm.SchemaObject.BaseIdentifier.Value).Equals(alias, StringComparison.OrdinalIgnoreCase))
            {
                // UPDATE a … FROM ((t a JOIN b ON c1) JOIN c ON c2) → UPDATE t AS a … FROM b JOIN c ON c2 WHERE c1
                Replace(nt, () => ObjName(lm.SchemaObject) + " AS " + Id(alias));
                string Strip(QualifiedJoin q) => q == leftmostJoin ? R(q.SecondTableReference)
                    : Strip((QualifiedJoin)q.FirstTableReference) + JoinWord(q.QualifiedJoinType) + R(q.SecondTableReference) + " ON " + R(q.SearchCondition);
                Replace(node.FromClause, () => "FROM " + Strip(qj0) + (node.WhereClause == null ? " WHERE (" + R(leftmostJoin.SearchCondition) + ")" : ""));
                if (node.WhereClause != null) Replace(node.WhereClause, () => "WHERE (" + R(leftmostJoin.SearchCondition) + ") AND (" + R(node.WhereClause.SearchCondition) + ")");
                return;
            }
            else if (refs.Count == 1 && refs[0] is QualifiedJoin qj && qj.FirstTableReference is NamedTableReference first
                && (first.Alias?.Value ?? first.SchemaObject.BaseIdentifier.Value).Equals(alias, StringComparison.OrdinalIgnoreCase))
            {
                // UPDATE t AS a SET … FROM <second> WHERE <join cond> AND <where>
                Replace(nt, () => ObjName(first.SchemaObject) + " AS " + Id(alias));
                Replace(node.FromClause, () => "FROM " + R(qj.SecondTableReference) + (node.WhereClause == null ? " WHERE (" + R(qj.SearchCondition) + ")" : ""));
                if (node.WhereClause != null) Replace(node.WhereClause, () => "WHERE (" + R(qj.SearchCondition) + ") AND (" + R(node.WhereClause.SearchCondition) + ")");
                return;
            }
            else if (refs.Count == 1 && refs[0] is NamedTableReference only && only.Alias != null && only.Alias.Value.Equals(alias, StringComparison.OrdinalIgnoreCase))
            {
                Replace(nt, () => ObjName(only.SchemaObject) + " AS " + Id(alias));
                Remove(node.FromClause.FirstTokenIndex, node.FromClause.LastTokenIndex);
                return;
            }
            // Any other shape (the target after an outer join, or not first): the new values are worked out by the T-SQL
            // FROM/WHERE as written, with the row's ctid, and the target rows are updated from that by ctid.
            var target = FindNamed(refs, alias);
            if (target == null || node.TopRowFilter != null || node.OutputClause != null || !node.SetClauses.All(c => c is AssignmentSetClause a && a.Column != null)) return;
            var sets = node.SetClauses.Cast<AssignmentSetClause>().ToList();
            Replace(node, () =>
            {
                string Val(AssignmentSetClause a)
                {
                    string v = "(" + R(a.NewValue) + ")", col = Id(alias) + "." + Id(a.Column.MultiPartIdentifier.Identifiers[^1].Value);
                    return a.AssignmentKind switch
                    {
                        AssignmentKind.AddEquals => col + " + " + v, AssignmentKind.SubtractEquals => col + " - " + v,
                        AssignmentKind.MultiplyEquals => col + " * " + v, AssignmentKind.DivideEquals => col + " / " + v, _ => v
                    };
                }
                return "UPDATE " + ObjName(target.SchemaObject) + " AS " + Id(alias) + " SET "
                    + string.Join(", ", sets.Select((a, i) => Id(a.Column.MultiPartIdentifier.Identifiers[^1].Value) + " = tds_sub.tds_v" + i))
                    + " FROM (SELECT " + Id(alias) + ".ctid AS tds_ctid, " + string.Join(", ", sets.Select((a, i) => Val(a) + " AS tds_v" + i))
                    + " " + R(node.FromClause) + (node.WhereClause != null ? " " + R(node.WhereClause) : "") + ") AS tds_sub WHERE "
                    + Id(alias) + ".ctid = tds_sub.tds_ctid";
            });
        }
    }

    static NamedTableReference FindNamed(IEnumerable<TableReference> refs, string alias) =>
        Named(refs).FirstOrDefault(n => (n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value).Equals(alias, StringComparison.OrdinalIgnoreCase));

    // the tables of a FROM clause, through its joins (not inside subqueries)
    static IEnumerable<NamedTableReference> Named(IEnumerable<TableReference> refs) => refs.SelectMany(r => r switch
    {
        NamedTableReference n => new[] { n },
        JoinTableReference j => Named(new[] { j.FirstTableReference, j.SecondTableReference }),
        JoinParenthesisTableReference p => Named(new[] { p.Join }),
        _ => Enumerable.Empty<NamedTableReference>()
    });

    public override void ExplicitVisit(DeleteSpecification node)
    {
        base.ExplicitVisit(node);
        // DELETE a FROM t a JOIN b ON c … → DELETE FROM t AS a USING b WHERE c AND …
        if (node.Target is not NamedTableReference nt || node.FromClause == null || node.FromClause.TableReferences.Count != 1) return;
        string alias = nt.SchemaObject.BaseIdentifier.Value;
        var tref = node.FromClause.TableReferences[0];
        NamedTableReference lm = null; QualifiedJoin top = tref as QualifiedJoin, leftmostJoin = top;
        while (leftmostJoin?.FirstTableReference is QualifiedJoin inner) leftmostJoin = inner;
        if (leftmostJoin != null) lm = leftmostJoin.FirstTableReference as NamedTableReference;
        else lm = tref as NamedTableReference;
        if (lm == null || !(lm.Alias?.Value ?? lm.SchemaObject.BaseIdentifier.Value).Equals(alias, StringComparison.OrdinalIgnoreCase)
            || leftmostJoin?.QualifiedJoinType == QualifiedJoinType.LeftOuter)
        {
            // the target after an outer join or not first: the rows are chosen by the T-SQL FROM/WHERE as written, by ctid
            var target = FindNamed(node.FromClause.TableReferences, alias);
            if (target == null || node.TopRowFilter != null || node.OutputClause != null) return;
            Replace(node, () => "DELETE FROM " + ObjName(target.SchemaObject) + " AS " + Id(alias) + " WHERE " + Id(alias) + ".ctid IN (SELECT "
                + Id(alias) + ".ctid " + R(node.FromClause) + (node.WhereClause != null ? " " + R(node.WhereClause) : "") + ")");
            return;
        }
        Replace(node.FirstTokenIndex + 1, nt.LastTokenIndex, () => " FROM " + ObjName(lm.SchemaObject) + " AS " + Id(alias));
        if (leftmostJoin == null)
        {
            Remove(node.FromClause.FirstTokenIndex, node.FromClause.LastTokenIndex);
            return;
        }
        string Strip(QualifiedJoin q) => q == leftmostJoin ? R(q.SecondTableReference)
            : Strip((QualifiedJoin)q.FirstTableReference) + JoinWord(q.QualifiedJoinType) + R(q.SecondTableReference) + " ON " + R(q.SearchCondition);
        Replace(node.FromClause, () => "USING " + Strip(top) + (node.WhereClause == null ? " WHERE (" + R(leftmostJoin.SearchCondition) + ")" : ""));
        if (node.WhereClause != null) Replace(node.WhereClause, () => "WHERE (" + R(leftmostJoin.SearchCondition) + ") AND (" + R(node.WhereClause.SearchCondition) + ")");
    }

    // OUTPUT inserted.x / deleted.x → RETURNING x (appended at the end of the statement)
    public override void ExplicitVisit(OutputClause node)
    {
        base.ExplicitVisit(node);
        foreach (var cr in CollectColumns(node))
        {
            var ids = cr.MultiPartIdentifier?.Identifiers;
            if (ids != null && ids.Count == 2 && ids[0].Value is string q && (q.Equals("inserted", StringComparison.OrdinalIgnoreCase) || q.Equals("deleted", StringComparison.OrdinalIgnoreCase)))
            {
                var last = ids[1];
                Replace(cr, () => Id(last.Value));
            }
        }
        Remove(node.FirstTokenIndex, node.LastTokenIndex);
        pendingReturning = () => " RETURNING " + string.Join(", ", node.SelectColumns.Select(R));
    }
    Func<string> pendingReturning;

    static List<ColumnReferenceExpression> CollectColumns(TSqlFragment f)
    {
        var v = new ColCollector(); f.Accept(v); return v.Cols;
    }
    class ColCollector : TSqlFragmentVisitor
    {
        public List<ColumnReferenceExpression> Cols = new();
        public override void Visit(ColumnReferenceExpression node) => Cols.Add(node);
    }

    static string JoinWord(QualifiedJoinType t) => t switch
    {
        QualifiedJoinType.LeftOuter => " LEFT JOIN ", QualifiedJoinType.RightOuter => " RIGHT JOIN ", QualifiedJoinType.FullOuter => " FULL JOIN ", _ => " INNER JOIN "
    };

    string Lz(string s)
    {
        foreach (var kv in lazy) if (s.Contains(kv.Key)) s = s.Replace(kv.Key, kv.Value());
        return s;
    }

    public override void ExplicitVisit(CreateTableStatement node)
    {
        base.ExplicitVisit(node);
        string tname = node.SchemaObjectName.BaseIdentifier.Value;
        Names.Add(tname); if (node.SchemaObjectName.SchemaIdentifier != null) Names.Add(node.SchemaObjectName.SchemaIdentifier.Value);
        if (tname.StartsWith("#") && !tname.StartsWith("##")) After(node.FirstTokenIndex, " TEMP");
        foreach (var c in node.Definition.ColumnDefinitions)
        {
            Names.Add(c.ColumnIdentifier.Value);
            if (c.DataType is SqlDataTypeReference st && st.SqlDataTypeOption is SqlDataTypeOption.Rowversion or SqlDataTypeOption.Timestamp
                || c.DataType is UserDataTypeReference ut && ut.Name.BaseIdentifier.Value.Equals("rowversion", StringComparison.OrdinalIgnoreCase))
                tr.Post.Add($"SELECT tds_meta.add_rowversion('{ObjName(node.SchemaObjectName).Replace("'", "''")}', '{c.ColumnIdentifier.Value.ToLowerInvariant()}')");
        }
        var plain = node.Definition.ColumnDefinitions.Where(c => c.ComputedColumnExpression == null && c.DataType != null).ToList();
        foreach (var c in node.Definition.ColumnDefinitions.Where(c => c.ComputedColumnExpression != null))
            computedScope[c] = () => "(SELECT " + (plain.Count == 0 ? "1" : string.Join(", ", plain.Select(p => "NULL::" + R(p.DataType) + " AS " + Id(p.ColumnIdentifier.Value)))) + ") AS tds_cols";
        if (node.OnFileGroupOrPartitionScheme != null) Remove(node.OnFileGroupOrPartitionScheme.FirstTokenIndex - 0, node.OnFileGroupOrPartitionScheme.LastTokenIndex);
        if (node.TextImageOn != null) Remove(PrevNonWs(node.TextImageOn.FirstTokenIndex), node.TextImageOn.LastTokenIndex);
        RemoveKeywordsIn(node.FirstTokenIndex, node.LastTokenIndex);
    }

    void RemoveKeywordsIn(int first, int last)
    {
        for (int i = first; i <= last; i++)
        {
            var t = toks[i];
            if (t.TokenType == TSqlTokenType.Clustered || t.TokenType == TSqlTokenType.NonClustered) Remove(i, i);
            else if (t.TokenType == TSqlTokenType.On && i + 2 <= last)
            {
                int n = NextNonWs(i);
                if (n <= last && (toks[n].TokenType == TSqlTokenType.Primary || toks[n].Text.Equals("[PRIMARY]", StringComparison.OrdinalIgnoreCase))) Remove(i, n);
            }
            else if (t.TokenType == TSqlTokenType.Not && NextNonWs(i) <= last && toks[NextNonWs(i)].TokenType == TSqlTokenType.For)
            {
                int f = NextNonWs(i), r = NextNonWs(f); Remove(i, r);
            }
        }
    }

    readonly HashSet<TSqlFragment> selectOutputs = new();
    public override void ExplicitVisit(SelectScalarExpression node)
    {
        if (node.Expression != null) selectOutputs.Add(node.Expression);
        if (node.ColumnName != null && node.ColumnName.Value != null) Names.Weak(node.ColumnName.Value);
        base.ExplicitVisit(node);
    }

    public override void ExplicitVisit(ColumnDefinition node)
    {
        Names.Weak(node.ColumnIdentifier.Value);
        base.ExplicitVisit(node);
        if (node.IdentityOptions != null)
        {
            var io = node.IdentityOptions;
            // GENERATED BY DEFAULT lets an INSERT supply an explicit value for the identity
            // column. SQL Server rejects such a value unless IDENTITY_INSERT is ON for the table.
            Replace(io, () => "GENERATED BY DEFAULT AS IDENTITY" + (io.IdentitySeed != null ? $" (START WITH {R(io.IdentitySeed)} INCREMENT BY {R(io.IdentityIncrement)})" : ""));
        }
        if (node.ComputedColumnExpression != null)
        {
            // the column takes the expression's type: the target of an outer CAST/CONVERT, else the type PostgreSQL gives the expression
            var e = node.ComputedColumnExpression;
            while (e is ParenthesisExpression pe) e = pe.Expression;
            var castType = e switch { CastCall cc => cc.DataType, ConvertCall cv => cv.DataType, _ => null };
            // The computed column is always written as STORED, so PostgreSQL keeps its value in
            // every row. In SQL Server a computed column without PERSISTED is worked out when
            // read, and a PERSISTED keyword in the source is not carried over.
            Replace(node.ColumnIdentifier.LastTokenIndex + 1, node.LastTokenIndex, () =>
            {
                string t = castType != null ? R(castType) : ExpressionType(node);
                return $" {t} GENERATED ALWAYS AS (({R(node.ComputedColumnExpression)})::{t}) STORED";
            });
        }
    }

    /// <summary>Sources of the columns a computed column may name: set by the table statement (typed NULLs or the table itself).</summary>
    readonly Dictionary<ColumnDefinition, Func<string>> computedScope = new();
    [ThreadStatic] public static Func<string, object> ScalarProbe;

    string ExpressionType(ColumnDefinition c)
    {
        string t = null;
        if (ScalarProbe != null && computedScope.TryGetValue(c, out var scope))
            try { t = ScalarProbe($"SELECT pg_typeof(({R(c.ComputedColumnExpression)}))::text FROM {scope()}") as string; } catch (Exception) { }
        return t switch { null => "numeric", "text" or "character varying" or "unknown" => "citext", _ => t };
    }

    public override void Visit(ConstraintDefinition node)
    {
        if (node.ConstraintIdentifier != null) Names.Add(node.ConstraintIdentifier.Value);
        base.Visit(node);
    }

    public override void ExplicitVisit(ForeignKeyConstraintDefinition node)
    {
        base.ExplicitVisit(node);
        if (node.Columns.Count == 0)
            for (int i = node.FirstTokenIndex; i < node.LastTokenIndex; i++)
                if (toks[i].TokenType == TSqlTokenType.Foreign) { Remove(i, NextNonWs(i)); break; }
        // NOT FOR REPLICATION
    }

    public override void ExplicitVisit(CreateSchemaStatement node)
    {
        Names.Add(node.Name.Value);
        base.ExplicitVisit(node);
    }

    public override void ExplicitVisit(UniqueConstraintDefinition node)
    {
        if (node.ConstraintIdentifier != null) Names.Add(node.ConstraintIdentifier.Value);
        base.ExplicitVisit(node);
        foreach (var c in node.Columns)
            if (c.SortOrder != SortOrder.NotSpecified)
                Replace(c, () => R(c.Column));
        if (node.IndexOptions.Count > 0)
        {
            int w = FindBack(node.IndexOptions[0].FirstTokenIndex, "WITH");
            int close = NextNonWs(node.IndexOptions[^1].LastTokenIndex);
            Remove(w, close);
        }
    }

    public override void ExplicitVisit(CreateIndexStatement node)
    {
        base.ExplicitVisit(node);
        string tbl = node.OnName.BaseIdentifier.Value;
        Names.Add(node.Name.Value);
        Replace(node.Name, () => Id(tbl + "_" + node.Name.Value));
        foreach (var o in node.IndexOptions) { }
        if (node.IndexOptions.Count > 0)
        {
            int w = FindBack(node.IndexOptions[0].FirstTokenIndex, "WITH");
            int close = NextNonWs(node.IndexOptions[^1].LastTokenIndex);
            Remove(w, close);
        }
        if (node.OnFileGroupOrPartitionScheme != null) Remove(PrevNonWs(node.OnFileGroupOrPartitionScheme.FirstTokenIndex), node.OnFileGroupOrPartitionScheme.LastTokenIndex);
        RemoveKeywordsIn(node.FirstTokenIndex, node.LastTokenIndex);
    }

    public override void ExplicitVisit(AlterTableAddTableElementStatement node)
    {
        base.ExplicitVisit(node);
        // WITH CHECK / WITH NOCHECK ADD …
        for (int i = node.FirstTokenIndex; i <= node.LastTokenIndex; i++)
        {
            if (toks[i].TokenType == TSqlTokenType.With)
            {
                int n = NextNonWs(i);
                if (toks[n].TokenType == TSqlTokenType.Check || toks[n].Text.Equals("NOCHECK", StringComparison.OrdinalIgnoreCase)) { Remove(i, n); break; }
            }
            if (toks[i].TokenType == TSqlTokenType.Add) break;
        }
        // ADD a int, b int → ADD a int, ADD b int
        var defs = node.Definition.ColumnDefinitions.Cast<TSqlFragment>().Concat(node.Definition.TableConstraints).OrderBy(f => f.FirstTokenIndex).ToList();
        for (int k = 1; k < defs.Count; k++) Before(defs[k].FirstTokenIndex, " ADD ");
        foreach (var c in node.Definition.ColumnDefinitions)
        {
            Names.Add(c.ColumnIdentifier.Value);
            if (c.DataType is SqlDataTypeReference st && st.SqlDataTypeOption is SqlDataTypeOption.Rowversion or SqlDataTypeOption.Timestamp)
                tr.Post.Add($"SELECT tds_meta.add_rowversion('{ObjName(node.SchemaObjectName).Replace("'", "''")}', '{c.ColumnIdentifier.Value.ToLowerInvariant()}')");
        }
        foreach (var c in node.Definition.ColumnDefinitions.Where(c => c.ComputedColumnExpression != null))
            computedScope[c] = () => "(SELECT 1) AS tds_one LEFT JOIN " + ObjName(node.SchemaObjectName) + " ON false";
        // ALTER TABLE t ADD CONSTRAINT DF DEFAULT x FOR col
        foreach (var dc in node.Definition.TableConstraints.OfType<DefaultConstraintDefinition>())
        {
            Replace(node, () => $"ALTER TABLE {ObjName(node.SchemaObjectName)} ALTER COLUMN {Id(dc.Column.Value)} SET DEFAULT {R(dc.Expression)}");
        }
        RemoveKeywordsIn(node.FirstTokenIndex, node.LastTokenIndex);
    }

    public override void ExplicitVisit(AlterTableAlterColumnStatement node)
    {
        base.ExplicitVisit(node);
        if (node.DataType != null)
            Replace(node, () => $"ALTER TABLE {ObjName(node.SchemaObjectName)} ALTER COLUMN {Id(node.ColumnIdentifier.Value)} TYPE {R(node.DataType)}"
                + (node.AlterTableAlterColumnOption == AlterTableAlterColumnOption.NoOptionDefined && node.Collation == null ? "" : "")
                + $"; ALTER TABLE {ObjName(node.SchemaObjectName)} ALTER COLUMN {Id(node.ColumnIdentifier.Value)} "
                + (toks.Skip(node.FirstTokenIndex).Take(node.LastTokenIndex - node.FirstTokenIndex + 1).Any(t => t.TokenType == TSqlTokenType.Not) ? "SET NOT NULL" : "DROP NOT NULL"));
    }

    public override void ExplicitVisit(AlterTableDropTableElementStatement node)
    {
        base.ExplicitVisit(node);
        Replace(node, () => $"ALTER TABLE {ObjName(node.SchemaObjectName)} " + string.Join(", ", node.AlterTableDropTableElements.Select(e =>
            "DROP " + (e.TableElementType == TableElementType.Constraint ? "CONSTRAINT " : "COLUMN ") + (e.IsIfExists ? "IF EXISTS " : "") + Id(e.Name.Value))));
    }

    public override void ExplicitVisit(DropIndexStatement node)
    {
        base.ExplicitVisit(node);
        Replace(node, () => string.Join("; ", node.DropIndexClauses.OfType<DropIndexClause>().Select(c =>
            "DROP INDEX " + (node.IsIfExists ? "IF EXISTS " : "") + (c.Object.SchemaIdentifier != null ? Id(c.Object.SchemaIdentifier.Value) + "." : "") + Id(c.Object.BaseIdentifier.Value + "_" + c.Index.Value))));
    }

    public override void ExplicitVisit(DropTableStatement node)
    {
        base.ExplicitVisit(node);
        // CASCADE makes PostgreSQL also drop the objects that depend on the table, view or schema,
        // such as views and foreign key constraints. SQL Server refuses DROP TABLE while a foreign
        // key references the table, and refuses DROP SCHEMA while the schema still contains
        // objects.
        After(LastReal(node), " CASCADE");
    }

    public override void ExplicitVisit(DropViewStatement node)
    {
        base.ExplicitVisit(node);
        After(LastReal(node), " CASCADE");
    }

    public override void ExplicitVisit(DropSchemaStatement node)
    {
        base.ExplicitVisit(node);
        After(LastReal(node), " CASCADE");
    }

    public override void ExplicitVisit(CreateViewStatement node)
    {
        base.ExplicitVisit(node);
        foreach (var n in OutputNames(node.SelectStatement.QueryExpression)) if (n != "") Names.Add(n);
        if (node.ViewOptions.Count > 0) Remove(node.ViewOptions[0].FirstTokenIndex - 2, node.ViewOptions[^1].LastTokenIndex);
    }

    public override void ExplicitVisit(CreateOrAlterViewStatement node)
    {
        base.ExplicitVisit(node);
        foreach (var n in OutputNames(node.SelectStatement.QueryExpression)) if (n != "") Names.Add(n);
        Replace(node.FirstTokenIndex, node.SchemaObjectName.FirstTokenIndex - 1, () => "CREATE OR REPLACE VIEW ");
    }

    public override void ExplicitVisit(AlterViewStatement node)
    {
        base.ExplicitVisit(node);
        foreach (var n in OutputNames(node.SelectStatement.QueryExpression)) if (n != "") Names.Add(n);
        Replace(node.FirstTokenIndex, node.SchemaObjectName.FirstTokenIndex - 1, () => "CREATE OR REPLACE VIEW ");
    }

    public override void ExplicitVisit(SelectStatement node)
    {
        base.ExplicitVisit(node);
        if (node.Into != null)
        {
            // SELECT … INTO #t FROM … → CREATE TEMP TABLE … AS SELECT …
            string name = node.Into.BaseIdentifier.Value;
            int intoTok = FindBack(node.Into.FirstTokenIndex, "INTO");
            Remove(intoTok, node.Into.LastTokenIndex);
            Before(node.FirstTokenIndex, "CREATE " + (name.StartsWith("#") && !name.StartsWith("##") ? "TEMP " : "") + "TABLE " + ObjName(node.Into) + " AS ");
        }
    }

    // A bare integer in one branch of a UNION where another branch has a column (SELECT 0 AS EsAcreedor … UNION ALL SELECT
    // FR.EsAcreedor, a bit): SQL Server gives the column int, PostgreSQL can't match integer with boolean, so the
    // column goes through tds_meta.b2i (a boolean as 0/1, any other type as it is).
    public override void ExplicitVisit(BinaryQueryExpression node)
    {
        base.ExplicitVisit(node);
        var leaves = new List<QuerySpecification>();
        void Leaves(QueryExpression q)
        {
            while (q is QueryParenthesisExpression p) q = p.QueryExpression;
            if (q is BinaryQueryExpression b) { Leaves(b.FirstQueryExpression); Leaves(b.SecondQueryExpression); }
            else if (q is QuerySpecification s) leaves.Add(s);
        }
        Leaves(node);
        SelectScalarExpression At(QuerySpecification s, int i) => i < s.SelectElements.Count ? s.SelectElements[i] as SelectScalarExpression : null;
        for (int i = 0; leaves.Count > 1 && i < leaves[0].SelectElements.Count; i++)
        {
            if (!leaves.Any(s => At(s, i)?.Expression is IntegerLiteral)) continue;
            foreach (var s in leaves)
                // the first branch names the column: there only an aliased one is wrapped
                if (At(s, i) is { Expression: ColumnReferenceExpression c } e && (s != leaves[0] || e.ColumnName != null))
                {
                    Before(c.FirstTokenIndex, "tds_meta.b2i(");
                    After(c.LastTokenIndex, ")");
                }
        }
    }

    public override void ExplicitVisit(BinaryExpression node)
    {
        base.ExplicitVisit(node);
    }

    // LIKE with T-SQL character sets ([0-9], [^a-z]) in a literal pattern → case-insensitive regular expression
    public override void ExplicitVisit(LikePredicate node)
    {
        base.ExplicitVisit(node);
        if (node.SecondExpression is StringLiteral sl && sl.Value.Contains('[') && node.EscapeExpression == null)
            Replace(node, () => $"(({R(node.FirstExpression)})::text {(node.NotDefined ? "!~*" : "~*")} '{LikeToRegex(sl.Value).Replace("'", "''")}')");
    }

    public static string LikeToRegex(string p)
    {
        var sb = new StringBuilder("^");
        for (int i = 0; i < p.Length; i++)
        {
            char ch = p[i];
            if (ch == '%') sb.Append(".*");
            else if (ch == '_') sb.Append('.');
            else if (ch == '[')
            {
                int close = p.IndexOf(']', i + 2 <= p.Length ? i + 2 : i + 1);
                if (close < 0) { sb.Append("\\["); continue; }
                string set = p.Substring(i + 1, close - i - 1);
                sb.Append('[');
                if (set.StartsWith("^")) { sb.Append('^'); set = set.Substring(1); }
                foreach (char sc in set) { if (sc is '\\' or '[' or ']') sb.Append('\\'); sb.Append(sc); }
                sb.Append(']');
                i = close;
            }
            else if ("\\.^$|()*+?{}]".IndexOf(ch) >= 0) sb.Append('\\').Append(ch);
            else sb.Append(ch);
        }
        return sb.Append('$').ToString();
    }

    // ---------- output column names
    public static List<string> OutputNames(QueryExpression q)
    {
        while (q is BinaryQueryExpression b) q = b.FirstQueryExpression;
        while (q is QueryParenthesisExpression p) q = p.QueryExpression;
        var res = new List<string>();
        if (q is not QuerySpecification qs) return null;
        foreach (var e in qs.SelectElements)
        {
            if (e is SelectScalarExpression s)
            {
                if (s.ColumnName != null) res.Add(s.ColumnName.Value);
                else if (s.Expression is ColumnReferenceExpression c && c.MultiPartIdentifier != null) res.Add(c.MultiPartIdentifier.Identifiers[^1].Value);
                else res.Add("");
            }
            else if (e is SelectStarExpression) return null;
            else if (e is SelectSetVariable) res.Add("");
        }
        return res;
    }

    public static readonly Names Names = new();

    public override void ExplicitVisit(TSqlScript node) => base.ExplicitVisit(node);

    /// <summary>Finishes lazily rendered placeholders.</summary>
    public static Translation Finish(Translator t, Translation tr) => tr;

    public override void Visit(TSqlFragment node) => base.Visit(node);

    public static Translation Do(TSqlFragment f, Func<string, string> tableVar, Func<string, string> varName = null)
    {
        var t = new Translator(f.ScriptTokenStream, tableVar ?? (_ => null), varName);
        f.Accept(t);
        int first = f.FirstTokenIndex;
        if (f is ExistsPredicate && t.toks[first].TokenType != TSqlTokenType.Exists)
        {
            int k = first - 1;
            while (k > 0 && t.toks[k].TokenType != TSqlTokenType.Exists) k--;
            if (k >= 0 && t.toks[k].TokenType == TSqlTokenType.Exists) first = k;
        }
        string s = t.Render(first, f.LastTokenIndex).Trim().TrimEnd(';');
        if (t.pendingReturning != null) s += t.pendingReturning();
        s = t.Lz(s);
        t.tr.Sql = s;
        for (int i = 0; i < t.tr.Pre.Count; i++) t.tr.Pre[i] = t.Lz(t.tr.Pre[i]);
        return t.tr;
    }
}

/// <summary>Original spelling of column names created through the stand-in (PostgreSQL folds them to lower case).</summary>
class Names
{
    readonly System.Collections.Concurrent.ConcurrentDictionary<string, string> map = new();
    public readonly System.Collections.Concurrent.ConcurrentQueue<string> Pending = new();
    public void Add(string n)
    {
        if (string.IsNullOrEmpty(n)) return;
        string k = n.ToLowerInvariant();
        map[k] = n;
        if (persisted.TryAdd(n, true)) Pending.Enqueue(n);
    }
    readonly System.Collections.Concurrent.ConcurrentDictionary<string, bool> persisted = new();
    public void Load(string n) { if (!string.IsNullOrEmpty(n)) { map.TryAdd(n.ToLowerInvariant(), n); persisted.TryAdd(n, true); } }
    public void Weak(string n) { if (!string.IsNullOrEmpty(n)) map.TryAdd(n.ToLowerInvariant(), n); }
    public string[] Known() => persisted.Keys.ToArray();
    public string Get(string pgName) => map.TryGetValue(pgName, out var v) ? v : pgName;
}
