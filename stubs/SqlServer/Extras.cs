// Part of the SQL Server stand-in (see Program.cs): scalar user functions (T-SQL → PL/pgSQL), triggers, system procedures.
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;
using Npgsql;

namespace SqlServerStandIn;

static class Functions
{
    static string V(string name) => name.StartsWith("@@") ? Global(name) : "v_" + name.TrimStart('@').ToLowerInvariant();

    // SCOPE_IDENTITY()/@@IDENTITY: the identity value of the table the last INSERT before it wrote to
    [ThreadStatic] static string lastInsert;
    static string Global(string name) => name.ToUpperInvariant() switch
    {
        "@@IDENTITY" => lastInsert == null ? "NULL::numeric" : "tds_meta.last_identity('" + lastInsert.Replace("'", "''") + "')::numeric",
        "@@TRANCOUNT" => "1",
        "@@ERROR" => "0",
        _ => "NULL"
    };

    /// <summary>CREATE FUNCTION schema.f(@p type…) RETURNS type AS BEGIN … END → CREATE OR REPLACE FUNCTION … LANGUAGE plpgsql.</summary>
    public static string Translate(SchemaObjectName name, IList<ProcedureParameter> pars, FunctionReturnType ret, StatementList body, bool replace)
    {
        string schema = name.SchemaIdentifier?.Value;
        string fname = (schema == null || schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "public" : Translator.Id(schema)) + "." + Translator.Id(name.BaseIdentifier.Value);
        // string parameters are text (text arguments do not turn into citext on their own) and copied into citext variables
        var ps = string.Join(", ", pars.Select(p => (ParamType(p.DataType) == "citext" ? "p_" + V(p.VariableName.Value).Substring(2) + " text" : V(p.VariableName.Value) + " " + ParamType(p.DataType))
            + (p.Value != null ? " DEFAULT " + Tr(p.Value) : "")));
        if (ret is SelectFunctionReturnType sel)
        {
            // inline table-valued function: RETURNS TABLE AS RETURN (SELECT …) → SETOF record is unusable without a column list, so build RETURNS TABLE from a probe
            throw new SqlError(50001, 1, 16, "Inline table-valued functions are not supported by the stand-in.");
        }
        if (ret is not ScalarFunctionReturnType sr) throw new SqlError(50001, 1, 16, "Only scalar functions are supported by the stand-in.");
        string rtype = Type(sr.DataType);
        var sb = new StringBuilder();
        var decls = pars.Where(p => ParamType(p.DataType) == "citext").Select(p => V(p.VariableName.Value) + " citext := p_" + V(p.VariableName.Value).Substring(2)).ToList();
        Begin(fname);
        foreach (var st in body.Statements) Stmt(st, sb, decls, 1);
        return $"CREATE OR REPLACE FUNCTION {fname}({ps}) RETURNS {rtype} LANGUAGE plpgsql AS $tdsfn$\n"
            + (decls.Count > 0 ? "DECLARE\n" + string.Concat(decls.Select(d => "  " + d + ";\n")) : "")
            + "BEGIN\n" + sb + "END $tdsfn$";
    }

    // parameters take the widest type of their family, as PostgreSQL does not narrow arguments implicitly
    static string ParamType(DataTypeReference t)
    {
        string s = Type(t);
        if (s is "smallint" or "integer") return "integer";
        if (s.StartsWith("numeric")) return "numeric";
        if (s.StartsWith("timestamp")) return "timestamp";
        if (s is "real") return "double precision";
        return s;
    }

    static string Type(DataTypeReference t)
    {
        if (t is SqlDataTypeReference s) return Translator.PgType(s);
        return "text";
    }

    static string Tr(TSqlFragment f) => Translator.Do(f, TableVar, V).Sql;

    // DECLARE @t TABLE (…) in a function or trigger: a temp table named after the function and the variable
    [ThreadStatic] static Dictionary<string, string> tableVars;
    [ThreadStatic] static string current;
    static string TableVar(string name) => tableVars != null && tableVars.TryGetValue(name, out var t) ? t : null;
    static string TableVarName(string fn, string v)
    {
        uint h = 2166136261;
        foreach (char ch in fn.ToLowerInvariant()) h = (h ^ ch) * 16777619;
        return Translator.Id("tv_" + v.TrimStart('@').ToLowerInvariant() + "_" + h.ToString("x8"));
    }
    static void Begin(string fname) { tableVars = new(StringComparer.OrdinalIgnoreCase); current = fname; lastInsert = null; }

    [ThreadStatic] static bool inTrigger;

    /// <summary>Trigger body → PL/pgSQL statements (inserted/deleted are the statement's transition tables).</summary>
    public static string TriggerFunction(string fname, StatementList body, string prefix)
    {
        var sb = new StringBuilder(); var decls = new List<string>();
        inTrigger = true; Begin(fname);
        try { foreach (var st in body.Statements) Stmt(st, sb, decls, 1); }
        finally { inTrigger = false; }
        return $"CREATE OR REPLACE FUNCTION {fname}() RETURNS trigger LANGUAGE plpgsql AS $tdsfn$\n"
            + (decls.Count > 0 ? "DECLARE\n" + string.Concat(decls.Select(d => "  " + d + ";\n")) : "")
            + "BEGIN\n" + prefix + sb + "  RETURN NULL;\nEND $tdsfn$";
    }

    static void Stmt(TSqlStatement st, StringBuilder sb, List<string> decls, int ind)
    {
        string pad = new string(' ', ind * 2);
        switch (st)
        {
            // SET options and SET ROWCOUNT inside function or trigger bodies are dropped without
            // effect, whereas SQL Server applies them for the rest of the module.
            case PredicateSetStatement: case SetRowCountStatement: break;
            case RaiseErrorStatement re:
                {
                    int sev = re.SecondParameter is IntegerLiteral il ? int.Parse(il.Value) : 16;
                    var args = new List<string> { Tr(re.FirstParameter) };
                    // RAISERROR keeps only the message argument, printed through a fixed "%"
                    // format; the state and any substitution arguments are ignored, unlike SQL
                    // Server, which fills placeholders such as %d and %s from them. Severity above
                    // 10 becomes an exception and anything else a notice.
                    string fmt = "%";
                    sb.Append(pad).Append(sev > 10 ? "RAISE EXCEPTION '" : "RAISE NOTICE '").Append(fmt).Append("', ")
                      .Append(args[0]).Append(sev > 10 ? " USING ERRCODE = 'P0001'" : "").Append(";\n");
                    break;
                }
            case RollbackTransactionStatement:
                sb.Append(pad).Append("RAISE EXCEPTION 'The transaction ended in the trigger. The batch has been aborted.' USING ERRCODE = 'P0003';\n");
                break;
            case BeginEndBlockStatement b:
                foreach (var s in b.StatementList.Statements) Stmt(s, sb, decls, ind);
                break;
            case DeclareVariableStatement dv:
                foreach (var d in dv.Declarations)
                {
                    decls.Add(V(d.VariableName.Value) + " " + Type(d.DataType));
                    if (d.Value != null) sb.Append(pad).Append(V(d.VariableName.Value)).Append(" := ").Append(Tr(d.Value)).Append(";\n");
                }
                break;
            case DeclareTableVariableStatement dt:
                {
                    string t = TableVarName(current, dt.Body.VariableName.Value);
                    tableVars[dt.Body.VariableName.Value] = t;
                    string cols = Tr(dt.Body.Definition).Trim();
                    if (!cols.StartsWith("(")) cols = "(" + cols + ")";
                    sb.Append(pad).Append("DROP TABLE IF EXISTS pg_temp.").Append(t).Append(";\n");
                    sb.Append(pad).Append("CREATE TEMP TABLE ").Append(t).Append(' ').Append(cols).Append(" ON COMMIT DROP;\n");
                    break;
                }
            case SetVariableStatement sv:
                {
                    string v = V(sv.Variable.Name), e = Tr(sv.Expression);
                    string op = sv.AssignmentKind switch { AssignmentKind.AddEquals => v + " + ", AssignmentKind.SubtractEquals => v + " - ", AssignmentKind.MultiplyEquals => v + " * ", AssignmentKind.DivideEquals => v + " / ", _ => "" };
                    sb.Append(pad).Append(v).Append(" := ").Append(op).Append('(').Append(e).Append(");\n");
                    break;
                }
            case IfStatement ifs:
                sb.Append(pad).Append("IF ").Append(Tr(ifs.Predicate)).Append(" THEN\n");
                Stmt(ifs.ThenStatement, sb, decls, ind + 1);
                if (ifs.ElseStatement != null) { sb.Append(pad).Append("ELSE\n"); Stmt(ifs.ElseStatement, sb, decls, ind + 1); }
                sb.Append(pad).Append("END IF;\n");
                break;
            case WhileStatement ws:
                sb.Append(pad).Append("WHILE ").Append(Tr(ws.Predicate)).Append(" LOOP\n");
                Stmt(ws.Statement, sb, decls, ind + 1);
                sb.Append(pad).Append("END LOOP;\n");
                break;
            case BreakStatement: sb.Append(pad).Append("EXIT;\n"); break;
            case ContinueStatement: sb.Append(pad).Append("CONTINUE;\n"); break;
            case ReturnStatement when inTrigger:
                sb.Append(pad).Append("RETURN NULL;\n");
                break;
            case ReturnStatement rs:
                sb.Append(pad).Append("RETURN ").Append(rs.Expression != null ? Tr(rs.Expression) : "NULL").Append(";\n");
                break;
            case SelectStatement sel when sel.QueryExpression is QuerySpecification qs && qs.SelectElements.All(e => e is SelectSetVariable):
                {
                    // SELECT @a = x, @b = y → SELECT x, y INTO v_a, v_b; with a FROM clause every row is assigned in turn, so the
                    // variables keep the last row's values and stay as they were when there is none:
                    // FOR v_a, v_b IN SELECT x, y FROM … LOOP END LOOP
                    var elems = qs.SelectElements.Cast<SelectSetVariable>().ToList();
                    var sel2 = new StringBuilder("SELECT ");
                    sel2.Append(string.Join(", ", elems.Select(e => Tr(e.Expression))));
                    bool rows = qs.FromClause != null;
                    if (!rows) sel2.Append(" INTO ").Append(string.Join(", ", elems.Select(e => V(e.Variable.Name))));
                    var toks = sel.ScriptTokenStream;
                    int last = elems[^1].LastTokenIndex;
                    string restT = string.Concat(toks.Skip(last + 1).Take(sel.LastTokenIndex - last).Select(t => t.Text));
                    if (restT.Trim().Length > 0)
                    {
                        var parser = new TSql160Parser(true);
                        var probe = (TSqlScript)parser.Parse(new StringReader("SELECT 1 AS x " + restT), out var errs);
                        if (errs.Count == 0)
                        {
                            var t = Translator.Do(probe.Batches[0].Statements[0], TableVar, V).Sql;
                            sel2.Append(t.Substring(t.IndexOf("1 AS \"x\"", StringComparison.Ordinal) + 8));
                        }
                    }
                    if (rows) sb.Append(pad).Append("FOR ").Append(string.Join(", ", elems.Select(e => V(e.Variable.Name)))).Append(" IN ").Append(sel2).Append(" LOOP NULL; END LOOP;\n");
                    else sb.Append(pad).Append(sel2).Append(";\n");
                    break;
                }
            default:
                sb.Append(pad).Append(Translator.Do(st, TableVar, V).Sql).Append(";\n");
                if (st is InsertStatement ins && ins.InsertSpecification.Target is NamedTableReference nt && nt.SchemaObject.BaseIdentifier.Value is string tn && !tn.StartsWith("@"))
                    lastInsert = Translator.Id(nt.SchemaObject.SchemaIdentifier == null || nt.SchemaObject.SchemaIdentifier.Value.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "public" : nt.SchemaObject.SchemaIdentifier.Value) + "." + Translator.Id(tn);
                break;
        }
    }
}

static class Triggers
{
    /// <summary>Triggers are kept in the stand-in's catalog (tds_meta.triggers) and can be enabled/disabled/dropped; their bodies are not run.</summary>
    public static void Handle(Session s, TSqlStatement st, Ctx c)
    {
        var pg = s.Pg;
        switch (st)
        {
            // Only AFTER (and FOR) triggers are turned into PostgreSQL statement-level triggers
            // that run. The body is run once per event, with the transition table that event lacks
            // replaced by an empty copy of the table's shape.
            case TriggerStatementBody tb when tb.TriggerType != TriggerType.InsteadOf:
                {
                    string tschema = Sch(tb.TriggerObject.Name.SchemaIdentifier?.Value);
                    string tbl = Translator.Id(tschema) + "." + Translator.Id(tb.TriggerObject.Name.BaseIdentifier.Value);
                    string tname = tb.Name.BaseIdentifier.Value;
                    string fn = Translator.Id(tschema) + "." + Translator.Id("tds_trg_" + tname);
                    var acts = tb.TriggerActions.Select(a => a.TriggerActionType).ToList();
                    bool ins = acts.Contains(TriggerActionType.Insert), upd = acts.Contains(TriggerActionType.Update), del = acts.Contains(TriggerActionType.Delete);
                    string events = string.Join(" OR ", new[] { ins ? "INSERT" : null, upd ? "UPDATE" : null, del ? "DELETE" : null }.Where(x => x != null));
                    string reff = (ins || upd ? " NEW TABLE AS \"inserted\"" : "") + (upd || del ? " OLD TABLE AS \"deleted\"" : "");

                    // PostgreSQL allows transition tables only on single-event triggers: one trigger per event
                    s.ExecPg($"DROP TRIGGER IF EXISTS {Translator.Id(tname)} ON {tbl}");
                    foreach (var ev in new[] { ins ? "INSERT" : null, upd ? "UPDATE" : null, del ? "DELETE" : null }.Where(x => x != null))
                    {
                        string r = ev == "INSERT" ? " NEW TABLE AS \"inserted\"" : ev == "DELETE" ? " OLD TABLE AS \"deleted\"" : " NEW TABLE AS \"inserted\" OLD TABLE AS \"deleted\"";
                        string trgName = acts.Count == 1 ? tname : tname + "_" + ev.ToLowerInvariant();
                        s.ExecPg($"DROP TRIGGER IF EXISTS {Translator.Id(trgName)} ON {tbl}");
                        // the body may name both inserted and deleted: the one this event lacks is an empty table of the same shape
                        string fnEv = Translator.Id(tschema) + "." + Translator.Id("tds_trg_" + tname + "_" + ev.ToLowerInvariant());
                        string missing = ev == "INSERT" ? "deleted" : ev == "DELETE" ? "inserted" : null;
                        string prefix = missing == null ? "" : $"  DROP TABLE IF EXISTS pg_temp.\"{missing}\";\n  CREATE TEMP TABLE \"{missing}\" (LIKE {tbl});\n";
                        s.ExecPg(Functions.TriggerFunction(fnEv, tb.StatementList, prefix));
                        s.ExecPg($"CREATE TRIGGER {Translator.Id(trgName)} AFTER {ev} ON {tbl} REFERENCING{r} FOR EACH STATEMENT EXECUTE FUNCTION {fnEv}()");
                    }
                    Translator.Names.Add(tname);
                    break;
                }
            // INSTEAD OF triggers are only stored in tds_meta.triggers and never run, unlike SQL
            // Server, which runs them in place of the triggering INSERT, UPDATE or DELETE.
            case TriggerStatementBody tb:
                {
                    string text = string.Concat(st.ScriptTokenStream.Skip(st.FirstTokenIndex).Take(st.LastTokenIndex - st.FirstTokenIndex + 1).Select(t => t.Text));
                    string schema = Sch(tb.Name.SchemaIdentifier?.Value ?? tb.TriggerObject.Name.SchemaIdentifier?.Value);
                    string table = Sch(tb.TriggerObject.Name.SchemaIdentifier?.Value) + "." + tb.TriggerObject.Name.BaseIdentifier.Value.ToLowerInvariant();
                    Exec(pg, "INSERT INTO tds_meta.triggers(schema_name, name, table_name, body) VALUES ($1,$2,$3,$4) ON CONFLICT (schema_name, name) DO UPDATE SET body = excluded.body, table_name = excluded.table_name",
                        schema, tb.Name.BaseIdentifier.Value.ToLowerInvariant(), table, text);
                    break;
                }
            case EnableDisableTriggerStatement ed when ed.TriggerObject?.Name != null:
                {
                    string tbl = Translator.Id(Sch(ed.TriggerObject.Name.SchemaIdentifier?.Value)) + "." + Translator.Id(ed.TriggerObject.Name.BaseIdentifier.Value);
                    string verb = ed.TriggerEnforcement == TriggerEnforcement.Disable ? "DISABLE" : "ENABLE";
                    if (ed.All) { s.ExecPg($"ALTER TABLE {tbl} {verb} TRIGGER USER"); break; }
                    foreach (var n in ed.TriggerNames)
                    {
                        string tn = n.BaseIdentifier.Value.ToLowerInvariant();
                        using var cmd = new NpgsqlCommand("SELECT tgname::text FROM pg_trigger WHERE tgrelid = $1::regclass AND (tgname = $2 OR tgname LIKE $2 || '\\_%')", pg);
                        cmd.Parameters.Add(new NpgsqlParameter { Value = tbl }); cmd.Parameters.Add(new NpgsqlParameter { Value = tn });
                        var names = new List<string>();
                        using (var rd = cmd.ExecuteReader()) while (rd.Read()) names.Add(rd.GetString(0));
                        foreach (var x in names) s.ExecPg($"ALTER TABLE {tbl} {verb} TRIGGER {Translator.Id(x)}");
                    }
                    break;
                }
            case EnableDisableTriggerStatement ed:
                foreach (var n in ed.TriggerNames)
                    Exec(pg, "UPDATE tds_meta.triggers SET disabled = $1 WHERE name = $2", ed.TriggerEnforcement == TriggerEnforcement.Disable, n.BaseIdentifier.Value.ToLowerInvariant());
                break;
            case DropTriggerStatement dt:
                foreach (var n in dt.Objects)
                {
                    using var cmd = new NpgsqlCommand("SELECT tgrelid::regclass::text, tgname::text FROM pg_trigger WHERE tgname = $1 OR tgname LIKE $1 || '\\_%'", pg);
                    cmd.Parameters.Add(new NpgsqlParameter { Value = n.BaseIdentifier.Value.ToLowerInvariant() });
                    var list = new List<(string, string)>();
                    using (var rd = cmd.ExecuteReader()) while (rd.Read()) list.Add((rd.GetString(0), rd.GetString(1)));
                    foreach (var (t, g) in list) s.ExecPg($"DROP TRIGGER IF EXISTS {Translator.Id(g)} ON {t}");
                }
                foreach (var n in dt.Objects)
                    Exec(pg, "DELETE FROM tds_meta.triggers WHERE name = $1", n.BaseIdentifier.Value.ToLowerInvariant());
                break;
        }
    }

    static string Sch(string s) => s == null || s.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "public" : s.ToLowerInvariant();

    static void Exec(NpgsqlConnection pg, string sql, params object[] ps)
    {
        using var cmd = new NpgsqlCommand(sql, pg);
        foreach (var p in ps) cmd.Parameters.Add(new NpgsqlParameter { Value = p });
        cmd.ExecuteNonQuery();
    }
}

static class SystemProcs
{
    /// <summary>The few system procedures the program may call; true when handled.</summary>
    public static bool Run(Session s, string name, List<(string name, Var v)> args, Ctx c)
    {
        switch (name.ToLowerInvariant())
        {
            case "sp_rename":
                {
                    // sp_rename 'Schema.Table[.Column]', 'NewName'[, 'COLUMN' | 'OBJECT' | 'INDEX']
                    var parts = Conv.ToStr(args[0].v.Value).Split('.').Select(Translator.Unquote).ToList();
                    string newName = Translator.Unquote(Conv.ToStr(args[1].v.Value));
                    string kind = args.Count > 2 ? Conv.ToStr(args[2].v.Value).ToUpperInvariant() : "OBJECT";
                    string Sch(string x) => x.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "public" : x;
                    // Only the COLUMN and INDEX kinds are told apart; any other third argument, or
                    // none, is handled as a table rename.
                    if (kind == "COLUMN")
                    {
                        if (parts.Count == 2) parts.Insert(0, "dbo");
                        s.ExecPg($"ALTER TABLE {Translator.Id(Sch(parts[^3]))}.{Translator.Id(parts[^2])} RENAME COLUMN {Translator.Id(parts[^1])} TO {Translator.Id(newName)}");
                    }
                    else if (kind == "INDEX")
                    {
                        if (parts.Count == 2) parts.Insert(0, "dbo");
                        s.ExecPg($"ALTER INDEX {Translator.Id(Sch(parts[^3]))}.{Translator.Id(parts[^2] + "_" + parts[^1])} RENAME TO {Translator.Id(parts[^2] + "_" + newName)}");
                    }
                    else
                    {
                        if (parts.Count == 1) parts.Insert(0, "dbo");
                        s.ExecPg($"ALTER TABLE {Translator.Id(Sch(parts[^2]))}.{Translator.Id(parts[^1])} RENAME TO {Translator.Id(newName)}");
                    }
                    Translator.Names.Add(newName);
                    s.Done(c, 0, 0, false); return true;
                }
            // These procedures only report completion and change nothing in this stub, unlike SQL
            // Server, where they change server options, refresh statistics, reset the connection
            // or add an extended property.
            case "sp_configure": case "sp_updatestats": case "sp_reset_connection": case "sp_addextendedproperty":
                s.Done(c, 0, 0, false); return true;
        }
        return false;
    }
}
