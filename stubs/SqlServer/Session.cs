// Part of the SQL Server stand-in (see Program.cs): one client connection — login, requests, transactions, and the small
// T-SQL interpreter (batches, variables, IF/WHILE, procedures) that sends each plain statement, translated, to PostgreSQL.
using System.Collections.Concurrent;
using System.Net.Sockets;
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;
using Npgsql;
using NpgsqlTypes;
using Npgsql.Schema;

namespace SqlServerStandIn;

class Var
{
    public object Value = DBNull.Value;
    public TypeInfo Type;
    public string Table;       // table variable: PostgreSQL temp table name
    public bool Output;
}

class Ctx
{
    public Dictionary<string, Var> Vars = new(StringComparer.OrdinalIgnoreCase);
    public byte DoneTok = 0xFD;
    public bool Returned, Break, Continue;
    public int? ReturnValue;
    public string Proc = "";
    public List<string> TempTables = new();
}

class SqlError : Exception
{
    public int Number, State, Class;
    public SqlError(int number, int state, int cls, string msg) : base(msg) { Number = number; State = state; Class = cls; }
}

class Session
{
    static int nextSpid = 51;
    static long nextTran = 1;
    static int tvCounter;
    readonly TcpClient client;
    readonly TdsStream io;
    readonly BlockingCollection<(byte type, byte status, byte[] data)> queue = new();
    readonly int spid = Interlocked.Increment(ref nextSpid);
    NpgsqlConnection pg;
    string db = "master", loginDb = "master";
    volatile bool cancel;
    int attnAcked;
    volatile NpgsqlCommand current;
    long tranId;              // 0 = no transaction
    int tranCount;
    string isolation;
    bool nocount;
    long rowcount;
    object identity = DBNull.Value;
    TdsBuf o;
    readonly List<string> globalTemps = new();

    public Session(TcpClient c) { client = c; client.NoDelay = true; io = new TdsStream(c.GetStream()); }

    public void Run()
    {
        var reader = new Thread(ReadLoop) { IsBackground = true };
        reader.Start();
        try
        {
            foreach (var m in queue.GetConsumingEnumerable())
            {
                if (m.type == 6)
                {
                    // attention: acknowledged here unless the interrupted request already did
                    if (attnAcked > 0) { attnAcked--; continue; }
                    cancel = false; var b = new TdsBuf(); b.Done(0xFD, 0x20, 0, 0); b.FinishDone(); io.Send(4, b.Ms.ToArray()); continue;
                }
                if ((m.status & 0x08) != 0 || (m.status & 0x10) != 0) ResetConnection((m.status & 0x10) != 0);
                Handle(m.type, m.data);
            }
        }
        catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception e) { Log("session: " + e); }
        finally
        {
            // At session end an open transaction is rolled back and every ## table this session
            // created is dropped at once, even while other sessions still use it; SQL Server keeps
            // a global temporary table until the last session referring to it has finished.
            try { if (tranId != 0) Exec("ROLLBACK"); foreach (var g in globalTemps) Exec("DROP TABLE IF EXISTS " + g); } catch { }
            try { pg?.Dispose(); meta?.Dispose(); } catch { } try { client.Close(); } catch { }
        }
    }

    void ReadLoop()
    {
        try
        {
            while (true)
            {
                var m = io.ReadMessage();
                if (m.type == 6)
                {
                    cancel = true;
                    try { current?.Cancel(); } catch { }
                }
                queue.Add(m);
            }
        }
        catch { queue.CompleteAdding(); }
    }

    static void Log(string s) { lock (typeof(Session)) Console.Error.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff ") + s); }

    void ResetConnection(bool keepTran)
    {
        try
        {
            if (!keepTran && tranId != 0) { Exec("ROLLBACK"); tranId = 0; tranCount = 0; }
            if (pg != null && tranId == 0) Exec("DISCARD TEMP");
            if (!db.Equals(loginDb, StringComparison.OrdinalIgnoreCase)) Connect(loginDb);
            // Only the transaction, temporary tables, the database and the NOCOUNT and isolation
            // settings are reset here; cursors declared on this connection stay in the cursors
            // dictionary, whereas SQL Server's connection reset frees them.
            nocount = false; isolation = null;
        }
        catch (Exception e) { Log("reset: " + e.Message); }
    }

    void Handle(byte type, byte[] data)
    {
        o = new TdsBuf();
        try
        {
            switch (type)
            {
                case 0x12: PreLogin(); return;
                case 0x10: Login(data); break;
                case 0x01: SqlBatch(data); break;
                case 0x03: Rpc(data); break;
                case 0x0E: TransactionManager(data); break;
                default: throw new SqlError(0, 1, 16, $"Unsupported TDS message {type}");
            }
        }
        catch (Exception ex) when (ex is not IOException && ex is not SocketException)
        {
            var e = ex as SqlError ?? (ex is PostgresException pe ? Errors.Map(pe, db, pg) : new SqlError(50001, 1, 16, ex.Message));
            if (ex is not SqlError && ex is not PostgresException && !cancel) Log("request: " + ex);
            o.Message(true, e.Number, e.State, e.Class, e.Message);
            o.Done(0xFD, 0x02, 0, 0);
        }
        if (cancel) { cancel = false; attnAcked++; o = new TdsBuf(); o.Done(0xFD, 0x20, 0, 0); }
        o.FinishDone();
        io.Send(4, o.Ms.ToArray());
    }

    // ------------------------------------------------------------------ login
    void PreLogin()
    {
        var b = new MemoryStream();
        byte[][] vals = { new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, new byte[] { 0, 0, 0, 0 }, new byte[] { 0 } };
        int off = vals.Length * 5 + 1;
        for (int i = 0; i < vals.Length; i++)
        {
            b.WriteByte((byte)i); b.WriteByte((byte)(off >> 8)); b.WriteByte((byte)off); b.WriteByte(0); b.WriteByte((byte)vals[i].Length);
            off += vals[i].Length;
        }
        b.WriteByte(0xFF);
        foreach (var v in vals) b.Write(v);
        io.Send(4, b.ToArray());
    }

    void Login(byte[] d)
    {
        var r = new TdsReader(d);
        int packetSize = BitConverter.ToInt32(d, 8);
        string Str(int pos) { int off = BitConverter.ToUInt16(d, pos), len = BitConverter.ToUInt16(d, pos + 2); return Encoding.Unicode.GetString(d, off, len * 2); }
        string user = Str(40);
        string database = Str(68);
        // Only an empty user name fails: any other name logs in and the password is never read,
        // whereas SQL Server checks the login and password and rejects a mismatch with error
        // 18456.
        if (string.IsNullOrEmpty(user)) throw new SqlError(18456, 1, 14, "Login failed for user ''.");
        if (string.IsNullOrEmpty(database)) database = "master";
        try { Connect(database); }
        catch (SqlError) { throw new SqlError(4060, 1, 11, $"Cannot open database \"{database}\" requested by the login. The login failed."); }
        loginDb = db;
        if (packetSize >= 512 && packetSize <= 32767) io.PacketSize = packetSize;
        o.EnvChange(1, db, "master");
        o.Message(false, 5701, 2, 0, $"Changed database context to '{db}'.");
        o.EnvChangeBytes(7, TdsBuf.Collation, null);
        // The client is told the language is us_english, yet dates written as text are read day
        // first, so '01/02/2024' is 1 February here, while SQL Server under us_english reads it
        // month first as 2 January.
        o.EnvChange(2, "us_english", "");
        o.Message(false, 5703, 1, 0, "Changed language setting to us_english.");
        // LOGINACK
        o.B(0xAD); int p = o.Pos; o.U16(0); o.B(1); o.B(0x74); o.B(0); o.B(0); o.B(4);
        o.BVarChar("Microsoft SQL Server"); o.B(15); o.B(0); o.B(0x07); o.B(0xD0);
        o.PatchU16(p, o.Pos - p - 2);
        o.EnvChange(4, io.PacketSize.ToString(), io.PacketSize.ToString());
        o.Done(0xFD, 0, 0, 0);
    }

    static string PgDbName(string sqlDb) => sqlDb.Equals("master", StringComparison.OrdinalIgnoreCase) || sqlDb.Equals("tempdb", StringComparison.OrdinalIgnoreCase) ? "postgres" : sqlDb.ToLowerInvariant();

    void Connect(string sqlDb)
    {
        // Dates written as text are read day first, as a Spanish server's language (DATEFORMAT dmy) reads them:
        // DlgPeriodoMedioPago puts '14/12/2026 0:00:00' in its SQL.
        var cs = new NpgsqlConnectionStringBuilder(Program.PgConn) { Database = PgDbName(sqlDb), Pooling = false, Enlist = false, CommandTimeout = 0, NoResetOnClose = true, IncludeErrorDetail = true, Options = "-c DateStyle=ISO,DMY" };
        NpgsqlConnection c;
        try { c = new NpgsqlConnection(cs.ToString()); c.Open(); }
        catch (PostgresException e) when (e.SqlState == "3D000") { throw new SqlError(911, 1, 16, $"Database '{sqlDb}' does not exist. Make sure that the name is entered correctly."); }
        Compat.Ensure(c);
        if (!sqlDb.Equals("master", StringComparison.OrdinalIgnoreCase) && Compat.DbNames.TryGetValue(sqlDb.ToLowerInvariant(), out var disp))
            using (var cmd = new NpgsqlCommand("INSERT INTO tds_meta.dbnames(n) VALUES ($1) ON CONFLICT DO NOTHING", c)) { cmd.Parameters.Add(new NpgsqlParameter { Value = disp }); cmd.ExecuteNonQuery(); }
        if (pg != null) { try { pg.Dispose(); } catch { } }
        pg = c;
        // A login or USE naming tempdb reaches the same PostgreSQL database as master (see
        // PgDbName), and the context is then reported as master; SQL Server keeps tempdb as a
        // database of its own and reports its name.
        db = sqlDb.Equals("tempdb", StringComparison.OrdinalIgnoreCase) ? "master" : DbDisplayName(sqlDb);
    }

    string DbDisplayName(string sqlDb)
    {
        if (sqlDb.Equals("master", StringComparison.OrdinalIgnoreCase)) return "master";
        return Compat.DbNames.TryGetValue(sqlDb.ToLowerInvariant(), out var n) ? n : sqlDb;
    }

    void EnsureConnection()
    {
        if (pg == null || pg.FullState.HasFlag(System.Data.ConnectionState.Broken) || pg.State == System.Data.ConnectionState.Closed)
        {
            tranId = 0; tranCount = 0;
            Connect(db);
        }
    }

    // ------------------------------------------------------------------ requests
    void SqlBatch(byte[] d)
    {
        var r = new TdsReader(d); r.SkipAllHeaders();
        string sql = Encoding.Unicode.GetString(d, r.P, d.Length - r.P);
        var ctx = new Ctx();
        try { RunBatch(sql, ctx); }
        finally { DropTemps(ctx); }
        if (o.LastDone < 0) o.Done(0xFD, 0, 0, 0);
    }

    void RunBatch(string sql, Ctx ctx)
    {
        var script = Parse(sql);
        foreach (var batch in script.Batches)
        {
            foreach (var st in batch.Statements)
            {
                if (cancel || ctx.Returned) return;
                if (!ExecStatement(st, ctx)) return;
            }
        }
    }

    static readonly ConcurrentDictionary<string, TSqlScript> parseCache = new();

    static TSqlScript Parse(string sql)
    {
        if (parseCache.TryGetValue(sql, out var s)) return s;
        var parser = new TSql160Parser(true);
        var script = (TSqlScript)parser.Parse(new StringReader(sql), out var errors);
        if (errors.Count > 0)
        {
            var e = errors[0];
            throw new SqlError(102, 1, 15, $"Incorrect syntax near line {e.Line}: {e.Message}");
        }
        if (parseCache.Count < 5000) parseCache[sql] = script;
        return script;
    }

    void Rpc(byte[] d)
    {
        var r = new TdsReader(d); r.SkipAllHeaders();
        while (!r.Eof)
        {
            string proc;
            int nameLen = r.U16();
            if (nameLen == 0xFFFF)
            {
                int id = r.U16();
                proc = id switch { 10 => "sp_executesql", 12 => "sp_prepexec", 13 => "sp_execute", _ => "sp_" + id };
            }
            else proc = r.Ucs(nameLen);
            r.U16(); // option flags
            var pars = new List<(string name, Var v)>();
            while (!r.Eof && r.D[r.P] != 0xFF && r.D[r.P] != 0xFE)
            {
                string name = r.BVarChar();
                byte status = r.B();
                var v = ReadParam(r);
                v.Output = (status & 1) != 0;
                pars.Add((name, v));
            }
            var ctx = new Ctx { DoneTok = 0xFF };
            try { CallRpc(proc, pars, ctx); }
            finally { DropTemps(ctx); }
            if (!r.Eof) r.B(); // batch separator
        }
    }

    Var ReadParam(TdsReader r)
    {
        if (r.D[r.P] == 0xF3) return ReadTvp(r);
        var ti = r.ReadTypeInfo();
        var val = r.ReadValue(ti);
        return new Var { Value = val, Type = ti.t };
    }

    /// <summary>Table-valued parameter: rows are loaded into a temp table shaped like the declared table type.</summary>
    Var ReadTvp(TdsReader r)
    {
        r.B();
        r.BVarChar(); string schema = r.BVarChar(); string typeName = r.BVarChar();
        int ncols = r.U16();
        var cols = new List<(TypeInfo t, byte raw, int len)>();
        if (ncols != 0xFFFF)
            for (int i = 0; i < ncols; i++) { r.I32(); r.U16(); cols.Add(r.ReadTypeInfo()); r.BVarChar(); }
        while (true) { byte tok = r.B(); if (tok == 0) break; if (tok == 0x10) { int n = r.U16(); r.P += n * 2; } else if (tok == 0x11) { int n = r.U16(); r.P += n * 3; } }
        var rows = new List<object[]>();
        while (true)
        {
            byte tok = r.B(); if (tok != 1) break;
            var row = new object[cols.Count];
            for (int i = 0; i < cols.Count; i++) row[i] = r.ReadValue(cols[i]);
            rows.Add(row);
        }
        EnsureConnection();
        string tname = "\"tvp_" + Interlocked.Increment(ref tvCounter) + "\"";
        var def = Compat.TableTypeColumns(pg, string.IsNullOrEmpty(schema) ? "public" : schema, typeName);
        if (def == null) throw new SqlError(2715, 3, 16, $"Column, parameter, or variable #1: Cannot find data type {schema}.{typeName}.");
        Exec($"CREATE TEMP TABLE {tname} ({def})");
        if (rows.Count > 0)
        {
            var sb = new StringBuilder($"INSERT INTO {tname} VALUES ");
            var ps = new List<NpgsqlParameter>();
            for (int i = 0; i < rows.Count; i++)
            {
                if (i > 0) sb.Append(',');
                sb.Append('(');
                for (int j = 0; j < cols.Count; j++)
                {
                    if (j > 0) sb.Append(',');
                    ps.Add(ToPg(new Var { Value = rows[i][j], Type = cols[j].t }));
                    sb.Append('$').Append(ps.Count);
                }
                sb.Append(')');
            }
            using var cmd = new NpgsqlCommand(sb.ToString(), pg);
            cmd.Parameters.AddRange(ps.ToArray());
            cmd.ExecuteNonQuery();
        }
        return new Var { Table = tname };
    }

    void CallRpc(string proc, List<(string name, Var v)> pars, Ctx ctx)
    {
        if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
        {
            string sql = pars.Count > 0 ? Conv.ToStr(pars[0].v.Value) : "";
            for (int i = 2; i < pars.Count; i++)
                ctx.Vars[pars[i].name] = pars[i].v;
            if (pars.Count > 1) DeclareFromParamList(Conv.ToStr(pars[1].v.Value), ctx);
            bool ok = true;
            try { RunBatch(sql, ctx); }
            catch (SqlError e) { o.Message(true, e.Number, e.State, e.Class, e.Message, ctx.Proc); ok = false; }
            o.B(0x79); o.I32(ok ? 0 : -6);
            ReturnValues(pars.Skip(2).ToList(), ctx, 2);
            o.Done(0xFE, ok ? 0 : 0x02, 0xE0, 0);
            return;
        }
        // stored procedure
        var args = pars.Select(p => (p.name, p.v)).ToList();
        int ret = 0; bool failed = false;
        try { ret = CallProcedure(proc, args, ctx); }
        catch (SqlError e) { o.Message(true, e.Number, e.State, e.Class, e.Message, proc); failed = true; }
        o.B(0x79); o.I32(ret);
        ReturnValues(pars, ctx, 0);
        o.Done(0xFE, failed ? 0x02 : 0, 0xE0, 0);
    }

    void DeclareFromParamList(string decl, Ctx ctx)
    {
        // parameters declared but not passed get NULL
        if (string.IsNullOrWhiteSpace(decl)) return;
        foreach (System.Text.RegularExpressions.Match m in System.Text.RegularExpressions.Regex.Matches(decl, @"(@\w+)\s+([\w\.]+)"))
            if (!ctx.Vars.ContainsKey(m.Groups[1].Value)) ctx.Vars[m.Groups[1].Value] = new Var();
    }

    void ReturnValues(List<(string name, Var v)> pars, Ctx ctx, int ordBase)
    {
        for (int i = 0; i < pars.Count; i++)
        {
            var (name, v) = pars[i];
            if (!v.Output) continue;
            var cur = ctx.Vars.TryGetValue(name, out var cv) ? cv.Value : v.Value;
            var t = v.Type ?? TypeInfo.For(cur);
            if (t.Kind == Kind.VarChar) t = new TypeInfo { Kind = Kind.NVarChar, Plp = t.Plp };
            if (t.Kind == Kind.NVarChar && t.Plp) t = new TypeInfo { Kind = Kind.NVarMax };
            if (t.Kind == Kind.VarBin && t.Plp) t = new TypeInfo { Kind = Kind.VarBinMax };
            o.B(0xAC); o.U16(i + ordBase); o.BVarChar(name); o.B(1); o.I32(0); o.U16(0x0009);
            o.WriteTypeInfo(t); o.WriteValue(t, cur is DBNull || cur == null ? null : Coerce(cur, t));
        }
    }

    static object Coerce(object v, TypeInfo t)
    {
        try
        {
            return t.Kind switch
            {
                Kind.Int1 or Kind.Int2 or Kind.Int4 or Kind.Int8 => Convert.ToInt64(v is bool b ? (b ? 1 : 0) : v),
                Kind.Decimal or Kind.Money => Convert.ToDecimal(v),
                Kind.Float4 or Kind.Float8 => Convert.ToDouble(v),
                Kind.NVarChar or Kind.NVarMax or Kind.VarChar => Conv.ToStr(v),
                _ => v
            };
        }
        catch { return v; }
    }

    // ------------------------------------------------------------------ transactions
    static readonly byte[] Zero8 = new byte[8];
    byte[] TranBytes(long id) => BitConverter.GetBytes(id);

    void TransactionManager(byte[] d)
    {
        var r = new TdsReader(d); r.SkipAllHeaders();
        int req = r.U16();
        switch (req)
        {
            case 5: // begin
                {
                    byte iso = r.B();
                    string lvl = iso switch { 1 => "READ UNCOMMITTED", 3 => "REPEATABLE READ", 4 => "SERIALIZABLE", 5 => "REPEATABLE READ", _ => null };
                    BeginTran(lvl);
                    o.Done(0xFD, 0, 0, 0);
                    break;
                }
            case 7: // commit
                CommitTran(); o.Done(0xFD, 0, 0, 0); break;
            case 8: // rollback
                {
                    string name = r.Eof ? "" : r.Ucs(r.B() / 2);
                    if (!string.IsNullOrEmpty(name)) RollbackTran(name); else RollbackTran(null);
                    o.Done(0xFD, 0, 0, 0); break;
                }
            case 9: // save
                {
                    string name = r.Ucs(r.B() / 2);
                    SaveTran(name); o.Done(0xFD, 0, 0, 0); break;
                }
            // Any other transaction manager request is answered with a bare DONE and changes
            // nothing, whereas SQL Server carries it out.
            default: o.Done(0xFD, 0, 0, 0); break;
        }
    }

    void BeginTran(string level)
    {
        EnsureConnection();
        if (tranId != 0) { tranCount++; return; }
        Exec("BEGIN" + (level != null ? " ISOLATION LEVEL " + level : isolation != null ? " ISOLATION LEVEL " + isolation : ""));
        tranId = Interlocked.Increment(ref nextTran); tranCount = 1;
        o.EnvChangeBytes(8, TranBytes(tranId), null);
    }

    void CommitTran()
    {
        if (tranId == 0) throw new SqlError(3902, 1, 16, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (--tranCount > 0) return;
        var id = tranId; tranId = 0;
        try { Exec("COMMIT"); }
        finally { o.EnvChangeBytes(9, null, TranBytes(id)); }
    }

    void RollbackTran(string savepoint)
    {
        if (tranId == 0) throw new SqlError(3903, 1, 16, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (savepoint != null)
        {
            Exec("ROLLBACK TO SAVEPOINT " + Translator.Id("sp_" + savepoint));
            return;
        }
        var id = tranId; tranId = 0; tranCount = 0;
        try { Exec("ROLLBACK"); } catch (Exception e) { Log("rollback: " + e.Message); }
        o.EnvChangeBytes(10, null, TranBytes(id));
    }

    void SaveTran(string name)
    {
        if (tranId == 0) throw new SqlError(628, 1, 16, "Cannot issue SAVE TRANSACTION when there is no active transaction.");
        Exec("SAVEPOINT " + Translator.Id("sp_" + name));
    }

    void Exec(string sql)
    {
        if (trace) Log("pg-exec: " + sql);
        using var cmd = new NpgsqlCommand(sql, pg);
        cmd.ExecuteNonQuery();
    }

    void DropTemps(Ctx ctx)
    {
        foreach (var t in ctx.TempTables)
            try { Exec("DROP TABLE IF EXISTS " + t); } catch { }
        foreach (var v in ctx.Vars.Values)
            if (v.Table != null && v.Table.StartsWith("\"tvp_"))
                try { if (pg != null && pg.State == System.Data.ConnectionState.Open) Exec("DROP TABLE IF EXISTS " + v.Table); } catch { }
    }

    // ------------------------------------------------------------------ interpreter
    /// <summary>Runs one statement; returns false when the batch must stop (error).</summary>
    bool ExecStatement(TSqlStatement st, Ctx c)
    {
        try
        {
            Interpret(st, c);
            return true;
        }
        catch (SqlError e) when (e.Class <= 16 && e.Number == 50000 && c.Proc != "")
        {
            throw;
        }
    }

    Func<string, string> TableVars(Ctx c) => name => c.Vars.TryGetValue(name, out var v) && v.Table != null ? v.Table : null;

    int lastError, prevError, tryDepth;
    static bool StatementLevel(int n) => n is 547 or 2627 or 2601 or 515 or 8152 or 8134 or 6401 or 3902 or 3903 or 8115 or 245;

    /// <summary>Runs one statement. As in SQL Server, a constraint violation ends only that statement: the error is sent and
    /// the batch or procedure goes on (@@ERROR tells), unless a TRY block catches it.</summary>
    void Interpret(TSqlStatement st, Ctx c)
    {
        if (st is not BeginEndBlockStatement && st is not TryCatchStatement) { prevError = lastError; lastError = 0; }
        try { InterpretCore(st, c); }
        catch (SqlError e) when (tryDepth == 0 && StatementLevel(e.Number))
        {
            o.Message(true, e.Number, e.State, e.Class, e.Message, c.Proc);
            o.Done(c.DoneTok, 0x02, 0, 0);
            lastError = e.Number;
        }
    }

    void InterpretCore(TSqlStatement st, Ctx c)
    {
        if (cancel) return;
        switch (st)
        {
            case BeginEndBlockStatement b:
                foreach (var s in b.StatementList.Statements) { if (c.Returned || c.Break || c.Continue || cancel) break; Interpret(s, c); }
                return;
            case TryCatchStatement tc:
                {
                    SqlError err = null;
                    tryDepth++;
                    try { foreach (var s in tc.TryStatements.Statements) { if (c.Returned || c.Break || cancel) break; Interpret(s, c); } }
                    catch (SqlError e) { err = e; }
                    finally { tryDepth--; }
                    if (err != null)
                    {
                        c.Vars["@@error_message"] = new Var { Value = err.Message };
                        c.Vars["@@error_number"] = new Var { Value = err.Number };
                        c.Vars["@@error_severity"] = new Var { Value = err.Class };
                        c.Vars["@@error_state"] = new Var { Value = err.State };
                        // The line is always set to 1, whereas SQL Server's ERROR_LINE() reports
                        // the line of the statement that failed.
                        c.Vars["@@error_line"] = new Var { Value = 1 };
                        c.Vars["@@error_procedure"] = new Var { Value = c.Proc };
                        foreach (var s in tc.CatchStatements.Statements) { if (c.Returned || c.Break || cancel) break; Interpret(s, c); }
                    }
                    return;
                }
            case DeclareVariableStatement dv:
                foreach (var d in dv.Declarations)
                {
                    var v = new Var { Type = TypeOf(d.DataType) };
                    if (d.DataType is UserDataTypeReference ut && Compat.TableTypeColumns(pg, ut.Name.SchemaIdentifier?.Value ?? "public", ut.Name.BaseIdentifier.Value) is string tdef)
                    {
                        v.Table = "\"tv_" + Interlocked.Increment(ref tvCounter) + "\"";
                        Exec($"CREATE TEMP TABLE {v.Table} ({tdef})"); c.TempTables.Add(v.Table);
                    }
                    c.Vars[d.VariableName.Value] = v;
                    if (d.Value != null) v.Value = ToDeclared(Eval(d.Value, c), v.Type);
                }
                return;
            case DeclareTableVariableStatement dt:
                {
                    var v = new Var { Table = "\"tv_" + Interlocked.Increment(ref tvCounter) + "\"" };
                    var body = dt.Body.Definition;
                    var tr = Translator.Translate(body, TableVars(c));
                    string cols = tr.Sql.Trim();
                    if (!cols.StartsWith("(")) cols = "(" + cols + ")";
                    Exec($"CREATE TEMP TABLE {v.Table} {cols}");
                    c.TempTables.Add(v.Table);
                    c.Vars[dt.Body.VariableName.Value] = v;
                    return;
                }
            case SetVariableStatement sv:
                {
                    if (!c.Vars.TryGetValue(sv.Variable.Name, out var v)) throw new SqlError(137, 2, 15, $"Must declare the scalar variable \"{sv.Variable.Name}\".");
                    object val = Eval(sv.Expression, c);
                    v.Value = ToDeclared(Assign(v.Value, val, sv.AssignmentKind), v.Type);
                    return;
                }
            case IfStatement ifs:
                if (EvalPredicate(ifs.Predicate, c)) Interpret(ifs.ThenStatement, c);
                else if (ifs.ElseStatement != null) Interpret(ifs.ElseStatement, c);
                return;
            case WhileStatement ws:
                while (!cancel && EvalPredicate(ws.Predicate, c))
                {
                    Interpret(ws.Statement, c);
                    c.Continue = false;
                    if (c.Break) { c.Break = false; break; }
                    if (c.Returned) break;
                }
                return;
            case BreakStatement: c.Break = true; return;
            case ContinueStatement: c.Continue = true; return;
            case ReturnStatement rs:
                if (rs.Expression != null) { var rv = Eval(rs.Expression, c); c.ReturnValue = rv is DBNull ? 0 : Convert.ToInt32(rv); }
                c.Returned = true; return;
            case PrintStatement ps:
                o.Message(false, 0, 1, 0, Conv.ToStr(Eval(ps.Expression, c)), c.Proc);
                return;
            case RaiseErrorStatement re: RaiseError(re, c); return;
            case ThrowStatement th:
                // THROW without arguments raises number 50000 with severity 16 and the stored
                // message, and outside a CATCH block it raises an empty message; SQL Server
                // re-raises the caught error with its own number and state, and fails with error
                // 10704 outside CATCH.
                if (th.ErrorNumber == null) throw new SqlError(50000, 1, 16, c.Vars.TryGetValue("@@error_message", out var em) ? Conv.ToStr(em.Value) : "");
                throw new SqlError(Convert.ToInt32(Eval(th.ErrorNumber, c)), Convert.ToInt32(Eval(th.State, c)), 16, Conv.ToStr(Eval(th.Message, c)));
            // The transaction name and WITH MARK are not read, so a later ROLLBACK TRANSACTION
            // with that name becomes a rollback to a savepoint of that name; SQL Server rolls back
            // the whole transaction for the name given at BEGIN TRANSACTION.
            case BeginTransactionStatement: BeginTran(null); return;
            case CommitTransactionStatement: CommitTran(); return;
            case RollbackTransactionStatement rt:
                {
                    string name = rt.Name?.Identifier?.Value;
                    if (name != null && tranId != 0 && !IsSavepointKnown(name)) name = null;
                    RollbackTran(name); return;
                }
            case SaveTransactionStatement sts: SaveTran(sts.Name.Identifier?.Value ?? Conv.ToStr(Eval(sts.Name.ValueExpression, c))); return;
            case PredicateSetStatement pss:
                // Only NOCOUNT is acted on; XACT_ABORT, ANSI_NULLS, QUOTED_IDENTIFIER and the
                // other ON/OFF options are accepted and ignored, so SET XACT_ABORT ON does not
                // roll back the transaction on a run-time error as it does in SQL Server.
                if (pss.Options.HasFlag(SetOptions.NoCount)) nocount = pss.IsOn;
                return;
            case SetTransactionIsolationLevelStatement si:
                // READ UNCOMMITTED still allows no dirty reads, since PostgreSQL runs it as READ
                // COMMITTED; SNAPSHOT becomes REPEATABLE READ, which in PostgreSQL reads from one
                // snapshot per transaction; READ COMMITTED maps to null, so the next BEGIN takes
                // PostgreSQL's default level.
                isolation = si.Level switch
                {
                    IsolationLevel.ReadUncommitted => "READ UNCOMMITTED",
                    IsolationLevel.RepeatableRead => "REPEATABLE READ",
                    IsolationLevel.Serializable => "SERIALIZABLE",
                    IsolationLevel.Snapshot => "REPEATABLE READ",
                    _ => null
                };
                return;
            // These return without effect, so SET ROWCOUNT 10 does not limit the rows of later
            // statements as it would in SQL Server.
            case SetCommandStatement: case SetRowCountStatement: case SetIdentityInsertStatement: case SetErrorLevelStatement:
            case SetStatisticsStatement: case SetTextSizeStatement:
                return;
            case UseStatement us:
                if (tranId != 0) throw new SqlError(226, 6, 16, "USE statement not allowed within multi-statement transaction.");
                Connect(us.DatabaseName.Value);
                o.EnvChange(1, db, "");
                o.Message(false, 5701, 2, 0, $"Changed database context to '{db}'.");
                return;
            // Only the name is used: file, size and collation clauses of CREATE DATABASE are not
            // read, and the PostgreSQL database is always made from template0 in UTF8.
            case CreateDatabaseStatement cd: CreateDatabase(cd.DatabaseName.Value); Done(c, 0, 0, false); return;
            case DropDatabaseStatement dd:
                foreach (var n in dd.Databases) DropDatabase(n.Value, dd.IsIfExists);
                Done(c, 0, 0, false); return;
            case BackupDatabaseStatement bk: Backup(bk, c); return;
            // These are answered with DONE and do nothing: ALTER DATABASE, DBCC, CHECKPOINT,
            // UPDATE STATISTICS, logins, users, switching constraint checks, index changes and
            // permissions take effect in SQL Server but not here.
            case AlterDatabaseStatement: case CheckpointStatement: case DbccStatement:
            case UpdateStatisticsStatement: case CreateLoginStatement: case CreateUserStatement:
            case AlterTableConstraintModificationStatement: case AlterIndexStatement: case GrantStatement: case DenyStatement: case RevokeStatement: case AlterAuthorizationStatement:
                Done(c, 0, 0, false); return;
            case CreateProcedureStatement cp: StoreProcedure(cp.ProcedureReference.Name, st, false); Done(c, 0, 0, false); return;
            case AlterProcedureStatement ap: StoreProcedure(ap.ProcedureReference.Name, st, true); Done(c, 0, 0, false); return;
            case CreateOrAlterProcedureStatement cap: StoreProcedure(cap.ProcedureReference.Name, st, true); Done(c, 0, 0, false); return;
            case DropProcedureStatement dp:
                foreach (var n in dp.Objects) Compat.DropProc(pg, n.SchemaIdentifier?.Value, n.BaseIdentifier.Value, dp.IsIfExists);
                Done(c, 0, 0, false); return;
            case CreateTypeTableStatement ctt:
                {
                    var tr = Translator.Translate(ctt.Definition, TableVars(c));
                    Compat.StoreType(pg, ctt.Name.SchemaIdentifier?.Value ?? "public", ctt.Name.BaseIdentifier.Value, tr.Sql.Trim().TrimStart('(').TrimEnd(')'));
                    Done(c, 0, 0, false); return;
                }
            case DropTypeStatement dty:
                Compat.DropType(pg, dty.Name.SchemaIdentifier?.Value ?? "public", dty.Name.BaseIdentifier.Value); Done(c, 0, 0, false); return;
            case CreateFunctionStatement cf: CreateFunction(cf.Name, cf.Parameters, cf.ReturnType, cf.StatementList, c, false); return;
            case AlterFunctionStatement af: CreateFunction(af.Name, af.Parameters, af.ReturnType, af.StatementList, c, true); return;
            case CreateOrAlterFunctionStatement caf: CreateFunction(caf.Name, caf.Parameters, caf.ReturnType, caf.StatementList, c, true); return;
            case CreateTriggerStatement: case AlterTriggerStatement: case CreateOrAlterTriggerStatement:
            case EnableDisableTriggerStatement: case DropTriggerStatement:
                Triggers.Handle(this, st, c); Done(c, 0, 0, false); return;
            case ExecuteStatement ex: Execute(ex, c); return;
            case InsertStatement ie when ie.InsertSpecification.InsertSource is ExecuteInsertSource eis: InsertExec(ie.InsertSpecification, eis, c); return;
            case SelectStatement sel when sel.QueryExpression is QuerySpecification qs && qs.SelectElements.Any(e => e is SelectSetVariable):
                SelectAssign(sel, qs, c); return;
            // GOTO and labels do nothing: execution goes on with the next statement instead of
            // jumping to the label as SQL Server does.
            case GoToStatement: case LabelStatement: return;
            // Only WAITFOR DELAY is handled here, waiting in 50 ms steps so a cancel cuts it
            // short; WAITFOR TIME falls through to RunSql instead of waiting for the clock time as
            // in SQL Server.
            case WaitForStatement wf when wf.WaitForOption == WaitForOption.Delay:
                {
                    var span = TimeSpan.Parse(Conv.ToStr(Eval(wf.Parameter, c)), System.Globalization.CultureInfo.InvariantCulture);
                    var until = DateTime.UtcNow + span;
                    while (DateTime.UtcNow < until && !cancel) Thread.Sleep(50);
                    return;
                }
            case DeclareCursorStatement dc:
                cursors[dc.Name.Value] = new Cursor { Select = dc.CursorDefinition.Select };
                return;
            case OpenCursorStatement oc:
                {
                    var cur = FindCursor(oc.Cursor);
                    var tr = Translator.Translate(cur.Select, TableVars(c));
                    // OPEN runs the query once and keeps all its rows, so the cursor never shows
                    // changes made after OPEN, whatever options DECLARE CURSOR gave; in SQL Server
                    // only a STATIC or INSENSITIVE cursor behaves that way.
                    cur.Rows = Query(tr.Sql, tr, c, out _); cur.Pos = -1;
                    return;
                }
            case FetchCursorStatement fc:
                {
                    var cur = FindCursor(fc.Cursor);
                    if (cur.Rows == null) throw new SqlError(16917, 1, 16, "Cursor is not open.");
                    var kind = fc.FetchType?.Orientation ?? FetchOrientation.Next;
                    // FETCH ABSOLUTE and RELATIVE fall to the last arm and move one row forward
                    // like NEXT, whereas SQL Server goes to the requested position.
                    cur.Pos = kind switch { FetchOrientation.First => 0, FetchOrientation.Last => cur.Rows.Count - 1, FetchOrientation.Prior => cur.Pos - 1, _ => cur.Pos + 1 };
                    if (cur.Pos < 0 || cur.Pos >= cur.Rows.Count) { fetchStatus = -1; cur.Pos = Math.Clamp(cur.Pos, -1, cur.Rows.Count); return; }
                    fetchStatus = 0;
                    var row = cur.Rows[cur.Pos];
                    for (int i = 0; i < fc.IntoVariables.Count && i < row.Length; i++)
                        GetVar(fc.IntoVariables[i].Name, c).Value = row[i];
                    return;
                }
            case CloseCursorStatement cc: FindCursor(cc.Cursor).Rows = null; return;
            case DeallocateCursorStatement dac: cursors.Remove(dac.Cursor.Name.Value ?? ""); return;
            case CreateSchemaStatement cs:
                RunSql(st, c);
                return;
            case TruncateTableStatement:
            default:
                RunSql(st, c);
                return;
        }
    }

    /// <summary>
    /// Always true, so every ROLLBACK TRANSACTION name inside a transaction is sent as ROLLBACK TO
    /// SAVEPOINT sp_&lt;name&gt;, and a name that no SAVE TRANSACTION created fails in PostgreSQL.
    /// </summary>
    bool IsSavepointKnown(string name) => true;

    class Cursor { public SelectStatement Select; public List<object[]> Rows; public int Pos; }
    readonly Dictionary<string, Cursor> cursors = new(StringComparer.OrdinalIgnoreCase);
    int fetchStatus = -1;
    Cursor FindCursor(CursorId id)
    {
        string n = id.Name.Value ?? "";
        if (!cursors.TryGetValue(n, out var cur)) throw new SqlError(16916, 1, 16, $"A cursor with the name '{n}' does not exist.");
        return cur;
    }

    internal void Done(Ctx c, int curCmd, long rows, bool count)
    {
        int status = count && !nocount ? 0x10 : 0;
        o.Done(c.DoneTok, status, curCmd, rows);
    }

    static object Assign(object old, object val, AssignmentKind k)
    {
        if (k == AssignmentKind.Equals) return val;
        if (old is DBNull || val is DBNull) return DBNull.Value;
        if (old is string || val is string) return k == AssignmentKind.AddEquals ? Conv.ToStr(old) + Conv.ToStr(val) : val;
        decimal a = Convert.ToDecimal(old), b = Convert.ToDecimal(val);
        decimal r = k switch { AssignmentKind.AddEquals => a + b, AssignmentKind.SubtractEquals => a - b, AssignmentKind.MultiplyEquals => a * b, AssignmentKind.DivideEquals => a / b, _ => b };
        return old is int ? (object)(int)r : old is long ? (long)r : r;
    }

    static TypeInfo TypeOf(DataTypeReference dt)
    {
        if (dt is not SqlDataTypeReference s) return null;
        return s.SqlDataTypeOption switch
        {
            SqlDataTypeOption.Int => new TypeInfo { Kind = Kind.Int4 },
            SqlDataTypeOption.BigInt => new TypeInfo { Kind = Kind.Int8 },
            SqlDataTypeOption.SmallInt or SqlDataTypeOption.TinyInt => new TypeInfo { Kind = Kind.Int2 },
            SqlDataTypeOption.Bit => new TypeInfo { Kind = Kind.Bit },
            SqlDataTypeOption.Decimal or SqlDataTypeOption.Numeric or SqlDataTypeOption.Money or SqlDataTypeOption.SmallMoney => new TypeInfo { Kind = Kind.Decimal, Prec = 38, Scale = (byte)(s.Parameters.Count > 1 ? int.Parse(s.Parameters[1].Value) : s.SqlDataTypeOption is SqlDataTypeOption.Money or SqlDataTypeOption.SmallMoney ? 4 : 0) },
            SqlDataTypeOption.Float or SqlDataTypeOption.Real => new TypeInfo { Kind = Kind.Float8 },
            SqlDataTypeOption.DateTime or SqlDataTypeOption.SmallDateTime or SqlDataTypeOption.DateTime2 => new TypeInfo { Kind = Kind.DateTime },
            SqlDataTypeOption.Date => new TypeInfo { Kind = Kind.Date },
            SqlDataTypeOption.Time => new TypeInfo { Kind = Kind.Time },
            SqlDataTypeOption.UniqueIdentifier => new TypeInfo { Kind = Kind.Guid },
            SqlDataTypeOption.VarBinary or SqlDataTypeOption.Binary or SqlDataTypeOption.Image or SqlDataTypeOption.Rowversion or SqlDataTypeOption.Timestamp => new TypeInfo { Kind = Kind.VarBin },
            _ => new TypeInfo { Kind = Kind.NVarChar }
        };
    }

    /// <summary>Evaluates a scalar expression on PostgreSQL (SELECT expr).</summary>
    object Eval(ScalarExpression e, Ctx c)
    {
        switch (e)
        {
            case IntegerLiteral il: return long.TryParse(il.Value, out var l) ? (l <= int.MaxValue && l >= int.MinValue ? (object)(int)l : l) : DBNull.Value;
            case StringLiteral sl: return sl.Value;
            case NullLiteral: return DBNull.Value;
            case VariableReference vr when c.Vars.TryGetValue(vr.Name, out var vv): return vv.Value;
        }
        var tr = Translator.Translate(e, TableVars(c));
        var rows = Query("SELECT " + tr.Sql, tr, c, out _);
        return rows.Count > 0 ? rows[0][0] : DBNull.Value;
    }

    bool EvalPredicate(BooleanExpression e, Ctx c)
    {
        var tr = Translator.Translate(e, TableVars(c));
        var rows = Query("SELECT CASE WHEN " + tr.Sql + " THEN true ELSE false END", tr, c, out _);
        return rows.Count > 0 && rows[0][0] is bool b && b;
    }

    List<object[]> Query(string sql, Translation tr, Ctx c, out List<NpgsqlDbColumn> schema)
    {
        EnsureConnection();
        using var cmd = MakeCommand(sql, tr, c);
        var rows = new List<object[]>();
        schema = null;
        RunGuarded(() =>
        {
            using var rd = cmd.ExecuteReader();
            while (rd.Read()) { var row = new object[rd.FieldCount]; for (int i = 0; i < row.Length; i++) row[i] = SafeValue(rd, i); rows.Add(row); }
        });
        return rows;
    }

    static readonly bool trace = Environment.GetEnvironmentVariable("TDS_TRACE") == "1";
    NpgsqlCommand MakeCommand(string sql, Translation tr, Ctx c)
    {
        if (trace) Log("pg: " + sql);
        var cmd = new NpgsqlCommand(sql, pg);
        foreach (var p in tr.Params) cmd.Parameters.Add(ToPg(GetVar(p, c)));
        return cmd;
    }

    Var GetVar(string name, Ctx c)
    {
        if (name.StartsWith("@@"))
        {
            switch (name.ToUpperInvariant())
            {
                case "@@ROWCOUNT": return new Var { Value = (int)rowcount };
                case "@@TRANCOUNT": return new Var { Value = tranId != 0 ? Math.Max(1, tranCount) : 0 };
                case "@@IDENTITY": return new Var { Value = identity, Type = new TypeInfo { Kind = Kind.Decimal } };
                case "@@ERROR": return new Var { Value = prevError };
                // Only 1 or 0 is given; SQL Server's XACT_STATE() also gives -1 for a transaction
                // that can only be rolled back.
                case "@@XACT_STATE": return new Var { Value = tranId != 0 ? 1 : 0 };
                case "@@SPID": return new Var { Value = spid };
                case "@@LANGID": return new Var { Value = 0 };
                case "@@FETCH_STATUS": return new Var { Value = fetchStatus };
                case "@@SERVERNAME": return new Var { Value = "FENLEREN" };
                case "@@VERSION": return new Var { Value = "Microsoft SQL Server 2019 (stand-in on PostgreSQL)" };
                case "@@DATEFIRST": return new Var { Value = 7 };
                case "@@MAX_PRECISION": return new Var { Value = 38 };
            }
        }
        if (c.Vars.TryGetValue(name, out var v)) return v;
        throw new SqlError(137, 2, 15, $"Must declare the scalar variable \"{name}\".");
    }

    /// <summary>A value given to a variable or parameter of a declared type, converted as SQL Server converts it implicitly
    /// (a date parameter given '20240131', a bit given '1', an int given 2.7).</summary>
    internal static object ToDeclared(object val, TypeInfo t)
    {
        if (t == null || val == null || val is DBNull) return val;
        var inv = System.Globalization.CultureInfo.InvariantCulture;
        try
        {
            switch (t.Kind)
            {
                case Kind.Bit:
                    return val is bool ? val : Conv.ToBool(val is string s0 ? s0.Trim() : val);
                case Kind.Int1: case Kind.Int2: case Kind.Int4:
                    return val switch { int or short or byte => val, string s => int.Parse(s.Trim(), inv), bool b => b ? 1 : 0, decimal d => (int)Math.Truncate(d), double d => (int)Math.Truncate(d), _ => Convert.ToInt32(val) };
                case Kind.Int8:
                    return val switch { long or int or short or byte => val, string s => long.Parse(s.Trim(), inv), bool b => b ? 1L : 0L, decimal d => (long)Math.Truncate(d), double d => (long)Math.Truncate(d), _ => Convert.ToInt64(val) };
                case Kind.Decimal: case Kind.Money:
                    return val switch { decimal => val, string s => decimal.Parse(s.Trim(), System.Globalization.NumberStyles.Float, inv), bool b => b ? 1m : 0m, _ => Convert.ToDecimal(val) };
                case Kind.Float4: case Kind.Float8:
                    return val switch { double or float => val, string s => double.Parse(s.Trim(), inv), bool b => b ? 1d : 0d, _ => Convert.ToDouble(val) };
                case Kind.Date:
                    return val is string ds ? ParseDate(ds).Date : val is DateTime dd ? dd.Date : val;
                case Kind.DateTime: case Kind.SmallDateTime: case Kind.DateTime2:
                    return val is string dts ? ParseDate(dts) : val;
                case Kind.Guid:
                    return val is string g ? Guid.Parse(g) : val;
                case Kind.NVarChar: case Kind.NVarMax: case Kind.VarChar:
                    return val is int or long or short or decimal ? Conv.ToStr(val) : val;
            }
        }
        catch (Exception e) when (e is FormatException or OverflowException or InvalidCastException)
        {
            throw new SqlError(245, 1, 16, $"Conversion failed when converting the value '{Conv.ToStr(val)}' to data type {t.Kind.ToString().ToLowerInvariant()}.");
        }
        return val;
    }

    static DateTime ParseDate(string s)
    {
        s = s.Trim();
        var inv = System.Globalization.CultureInfo.InvariantCulture;
        string[] fmts = { "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.fff", "yyyyMMdd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
                          "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss" };
        if (DateTime.TryParseExact(s, fmts, inv, System.Globalization.DateTimeStyles.None, out var d)) return d;
        return DateTime.Parse(s, inv);
    }

    static NpgsqlParameter ToPg(Var v)
    {
        var p = new NpgsqlParameter();
        object val = ToDeclared(v.Value ?? DBNull.Value, v.Type);
        if (val is DBNull)
        {
            p.Value = DBNull.Value;
            p.NpgsqlDbType = (v.Type?.Kind) switch
            {
                Kind.Bit => NpgsqlDbType.Boolean,
                Kind.Int1 or Kind.Int2 or Kind.Int4 => NpgsqlDbType.Integer,
                Kind.Int8 => NpgsqlDbType.Bigint,
                Kind.Decimal or Kind.Money => NpgsqlDbType.Numeric,
                Kind.Float4 or Kind.Float8 => NpgsqlDbType.Double,
                Kind.DateTime or Kind.SmallDateTime or Kind.DateTime2 => NpgsqlDbType.Timestamp,
                Kind.Date => NpgsqlDbType.Date,
                Kind.Time => NpgsqlDbType.Time,
                Kind.Guid => NpgsqlDbType.Uuid,
                Kind.VarBin or Kind.VarBinMax => NpgsqlDbType.Bytea,
                Kind.NVarChar or Kind.VarChar or Kind.NVarMax => NpgsqlDbType.Text,
                _ => NpgsqlDbType.Unknown
            };
            return p;
        }
        switch (val)
        {
            case string s: p.Value = s; p.NpgsqlDbType = NpgsqlDbType.Text; break;
            case DateTime d:
                p.Value = DateTime.SpecifyKind(d, DateTimeKind.Unspecified);
                p.NpgsqlDbType = v.Type?.Kind == Kind.Date ? NpgsqlDbType.Date : NpgsqlDbType.Timestamp; break;
            case TimeSpan ts: p.Value = ts; p.NpgsqlDbType = NpgsqlDbType.Time; break;
            case DateTimeOffset dto: p.Value = dto.UtcDateTime; p.NpgsqlDbType = NpgsqlDbType.TimestampTz; break;
            case byte b: p.Value = (short)b; break;
            default: p.Value = val; break;
        }
        return p;
    }

    static object SafeValue(NpgsqlDataReader rd, int i)
    {
        if (rd.IsDBNull(i)) return DBNull.Value;
        try
        {
            var v = rd.GetValue(i);
            if (v is DateOnly d) return d.ToDateTime(TimeOnly.MinValue);
            if (v is TimeOnly t) return t.ToTimeSpan();
            return v;
        }
        catch (InvalidCastException) { return rd.GetFieldValue<string>(i); }
        catch (OverflowException) { return rd.GetFieldValue<double>(i); }
    }

    /// <summary>Runs a PostgreSQL command; inside a transaction a failing statement is rolled back alone, as SQL Server does.</summary>
    void RunGuarded(Action a)
    {
        bool sp = tranId != 0;
        if (sp) Exec("SAVEPOINT tds_stmt");
        try
        {
            a();
            if (sp) Exec("RELEASE SAVEPOINT tds_stmt");
        }
        catch (PostgresException e)
        {
            if (sp) { try { Exec("ROLLBACK TO SAVEPOINT tds_stmt"); Exec("RELEASE SAVEPOINT tds_stmt"); } catch { } }
            if (e.SqlState == "57014" && cancel) throw new SqlError(0, 0, 0, "cancelled") { };
            throw Errors.Map(e, db, pg);
        }
        catch (NpgsqlException e) when (e.InnerException is IOException || pg.State != System.Data.ConnectionState.Open)
        {
            throw new SqlError(10054, 1, 20, "A transport-level error has occurred: " + e.Message);
        }
    }

    class VarRefs : TSqlFragmentVisitor
    {
        public readonly HashSet<string> Names = new(StringComparer.OrdinalIgnoreCase);
        public override void Visit(VariableReference node) => Names.Add(node.Name);
    }

    /// <summary>SELECT @a = f(@a, col) … FROM …: each row sees the values the rows before it left, as in SQL Server. The rows are
    /// taken one at a time (OFFSET k) with the variables' current values.</summary>
    bool SelectAssignRows(SelectStatement sel, QuerySpecification qs, Ctx c)
    {
        var elems = qs.SelectElements.OfType<SelectSetVariable>().ToList();
        if (qs.FromClause == null || qs.TopRowFilter != null || elems.Count != qs.SelectElements.Count) return false;
        var targets = new HashSet<string>(elems.Select(e => e.Variable.Name), StringComparer.OrdinalIgnoreCase);
        var refs = new VarRefs(); foreach (var e in elems) e.Expression.Accept(refs);
        if (!refs.Names.Overlaps(targets) && elems.All(e => e.AssignmentKind == AssignmentKind.Equals)) return false;
        // @v = @v + x / @v += x on every element (x naming none of the variables): done in one query with string_agg/sum
        bool Others(ScalarExpression x) { var r = new VarRefs(); x.Accept(r); return r.Names.Overlaps(targets); }
        bool Simple(SelectSetVariable e)
        {
            if (e.AssignmentKind == AssignmentKind.AddEquals) return !Others(e.Expression);
            if (e.AssignmentKind != AssignmentKind.Equals) return false;
            var x = e.Expression; var parts = new List<ScalarExpression>();
            while (x is BinaryExpression b && b.BinaryExpressionType == BinaryExpressionType.Add) { parts.Add(b.SecondExpression); x = b.FirstExpression; }
            return x is VariableReference vr && vr.Name.Equals(e.Variable.Name, StringComparison.OrdinalIgnoreCase) && parts.Count > 0 && !parts.Any(Others);
        }
        if (elems.All(Simple)) return false;
        var toks = sel.ScriptTokenStream;
        string Text(TSqlFragment f) => string.Concat(toks.Skip(f.FirstTokenIndex).Take(f.LastTokenIndex - f.FirstTokenIndex + 1).Select(t => t.Text));
        int lastElem = elems[^1].LastTokenIndex;
        string rest = string.Concat(toks.Skip(lastElem + 1).Take(sel.LastTokenIndex - lastElem).Select(t => t.Text)).TrimEnd().TrimEnd(';');
        var tr = Translator.Translate(Parse("SELECT " + string.Join(", ", elems.Select(e => "(" + Text(e.Expression) + ")")) + " " + rest).Batches[0].Statements[0], TableVars(c));
        long n = 0;
        while (!cancel)
        {
            var rows = Query(tr.Sql + " OFFSET " + n + " LIMIT 1", tr, c, out _);
            if (rows.Count == 0) break;
            for (int i = 0; i < elems.Count; i++)
            {
                var v = GetVar(elems[i].Variable.Name, c);
                v.Value = ToDeclared(Assign(v.Value, rows[0][i], elems[i].AssignmentKind), v.Type);
            }
            n++;
        }
        rowcount = n;
        Done(c, 0xC1, n, true);
        return true;
    }

    void SelectAssign(SelectStatement sel, QuerySpecification qs, Ctx c)
    {
        if (SelectAssignRows(sel, qs, c)) return;
        var tr = Translator.Translate(sel, TableVars(c));
        // replace "@v = expr" elements: translate each element on its own
        var exprs = new List<string>(); var targets = new List<string>();
        var trAll = new Translation();
        string sql = tr.Sql;
        // Rebuild: SELECT <exprs> <rest after select list>
        var elemTr = qs.SelectElements.OfType<SelectSetVariable>().Select(e => (e.Variable.Name, Kind: aggregateAssign0(e), t: AssignExpr(e, qs, c))).ToList();
        // translate the query with the select list replaced by placeholders: render tail separately
        int lastElem = qs.SelectElements[^1].LastTokenIndex;
        var tailTokens = sel.ScriptTokenStream;
        var full = Translator.Translate(sel, TableVars(c));
        // Simple approach: translate "SELECT e1, e2, ... <rest>" by building a new T-SQL text
        var sb = new StringBuilder("SELECT ");
        var allParams = new List<string>();
        string prefix = "";
        for (int i = 0; i < elemTr.Count; i++)
        {
            if (i > 0) sb.Append(", ");
            sb.Append(Renumber(elemTr[i].t.Sql, elemTr[i].t.Params, allParams));
        }
        // rest of the statement (FROM …) as T-SQL, then translated
        string restT = string.Concat(tailTokens.Skip(lastElem + 1).Take(sel.LastTokenIndex - lastElem).Select(t => t.Text));
        string top = qs.TopRowFilter != null ? string.Concat(tailTokens.Skip(qs.TopRowFilter.FirstTokenIndex).Take(qs.TopRowFilter.LastTokenIndex - qs.TopRowFilter.FirstTokenIndex + 1).Select(t => t.Text)) : "";
        string tsql = "SELECT " + top + " 1 AS x " + restT;
        var restTr = Translator.Translate(Parse(tsql).Batches[0].Statements[0], TableVars(c));
        string rest = restTr.Sql.Substring(restTr.Sql.IndexOf("1 AS \"x\"", StringComparison.Ordinal) + "1 AS \"x\"".Length);
        if (aggregateAssign) rest = System.Text.RegularExpressions.Regex.Replace(rest, @"\sORDER BY\s.*$", "", System.Text.RegularExpressions.RegexOptions.Singleline);
        sb.Append(Renumber(rest, restTr.Params, allParams));
        var combined = new Translation { Params = allParams };
        string sqlText = sb.ToString();
        if (aggregateAssign)
        {
            aggregateAssign = false;
            for (int i = 0; i < elemTr.Count; i++) elemTr[i] = (elemTr[i].Name, AssignmentKind.Equals, elemTr[i].t);
        }
        var rows = Query(sqlText, combined, c, out _);
        foreach (var row in rows)
            for (int i = 0; i < elemTr.Count; i++)
            {
                if (!c.Vars.TryGetValue(elemTr[i].Name, out var v)) throw new SqlError(137, 2, 15, $"Must declare the scalar variable \"{elemTr[i].Name}\".");
                v.Value = ToDeclared(Assign(v.Value, row[i], elemTr[i].Kind), v.Type);
            }
        rowcount = rows.Count;
        Done(c, 0xC1, rows.Count, true);
    }

    static AssignmentKind aggregateAssign0(SelectSetVariable e) => e.AssignmentKind;

    /// <summary>@v = @v + expr over many rows concatenates (or adds) across the rows: done with string_agg/sum.</summary>
    Translation AssignExpr(SelectSetVariable e, QuerySpecification qs, Ctx c)
    {
        string v = e.Variable.Name;
        ScalarExpression rest = null;
        if (e.AssignmentKind == AssignmentKind.AddEquals) rest = e.Expression;
        else if (e.Expression is BinaryExpression be && be.BinaryExpressionType == BinaryExpressionType.Add
                 && be.FirstExpression is VariableReference vr && vr.Name.Equals(v, StringComparison.OrdinalIgnoreCase)) rest = be.SecondExpression;
        if (rest == null && e.Expression is BinaryExpression)
        {
            // @v + a + b parses as ((@v + a) + b): take the text after the leading "@v +"
            var toks = e.Expression.ScriptTokenStream;
            string etext = string.Concat(toks.Skip(e.Expression.FirstTokenIndex).Take(e.Expression.LastTokenIndex - e.Expression.FirstTokenIndex + 1).Select(x => x.Text));
            var m = System.Text.RegularExpressions.Regex.Match(etext, @"^\s*" + System.Text.RegularExpressions.Regex.Escape(v) + @"\s*\+(.*)$", System.Text.RegularExpressions.RegexOptions.Singleline | System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            if (m.Success)
            {
                var parsed = new TSql160Parser(true).ParseExpression(new StringReader(m.Groups[1].Value), out var errs);
                if (errs.Count == 0) rest = parsed;
            }
        }
        if (rest == null || qs.FromClause == null) return Translator.Translate(e.Expression, TableVars(c));
        var t = Translator.Translate(rest, TableVars(c));
        var cur = c.Vars.TryGetValue(v, out var cv) ? cv.Value : DBNull.Value;
        string order = qs.OrderByClause != null ? " ORDER BY " + string.Join(", ", qs.OrderByClause.OrderByElements.Select(o => Translator.Translate(o, TableVars(c)).Sql)) : "";
        bool text = cur is string || cur is DBNull && (cv?.Type == null || cv.Type.Kind is Kind.NVarChar or Kind.VarChar or Kind.NVarMax);
        // string_agg and sum skip NULL values, so rows 'a', NULL, 'b' with @v = '' give 'ab' here,
        // whereas SQL Server's row-by-row @v = @v + x turns @v to NULL at the NULL row and keeps
        // it NULL.
        if (text) t.Sql = "string_agg((" + t.Sql + ")::text, ''" + order + ")";
        else t.Sql = "sum(" + t.Sql + ")";
        t.Params.Add(v);
        t.Sql = (text ? "($" + t.Params.Count + "::text || " : "($" + t.Params.Count + " + ") + t.Sql + ")";
        aggregateAssign = true;
        return t;
    }
    bool aggregateAssign;

    static string Renumber(string sql, List<string> pars, List<string> all)
    {
        return System.Text.RegularExpressions.Regex.Replace(sql, @"\$(\d+)", m =>
        {
            string name = pars[int.Parse(m.Groups[1].Value) - 1];
            int i = all.FindIndex(x => x.Equals(name, StringComparison.OrdinalIgnoreCase));
            if (i < 0) { all.Add(name); i = all.Count - 1; }
            return "$" + (i + 1);
        });
    }

    void RaiseError(RaiseErrorStatement re, Ctx c)
    {
        object first = Eval(re.FirstParameter, c);
        int sev = Convert.ToInt32(Eval(re.SecondParameter, c));
        int state = Convert.ToInt32(Eval(re.ThirdParameter, c));
        string msg; int number = 50000;
        // A numeric first argument is not looked up: RAISERROR(50005, 16, 1) gives the text 'Error
        // 50005', whereas SQL Server takes the message text for that number from sys.messages.
        if (first is int or long) { number = Convert.ToInt32(first); msg = $"Error {number}"; }
        else msg = Conv.ToStr(first);
        var args = re.OptionalParameters.Select(p => Eval(p, c)).ToList();
        int ai = 0;
        // Flags, width and precision are matched but dropped, so '%5d' with 7 gives '7' rather
        // than SQL Server's '    7'; each argument is written as plain text.
        msg = System.Text.RegularExpressions.Regex.Replace(msg, @"%[-+ 0#]*(\d+|\*)?(\.\d+)?(l|h|I64)?[sdiuxXo%]", m =>
        {
            if (m.Value == "%%") return "%";
            if (ai >= args.Count) return "(null)";
            var a = args[ai++]; return a is DBNull ? "(null)" : Conv.ToStr(a);
        });
        if (sev > 10 && tryDepth > 0) throw new SqlError(number, state, sev, msg);
        if (sev > 10) { o.Message(true, number, state, sev, msg, c.Proc); Done(c, 0, 0, false); if (sev >= 20) throw new SqlError(number, state, sev, msg); }
        else o.Message(false, number, state, sev, msg, c.Proc);
        if ((re.RaiseErrorOptions & RaiseErrorOptions.NoWait) != 0) Flush();
    }

    /// <summary>Sends what the response holds so far (progress messages reach the client while the request runs).</summary>
    void Flush()
    {
        io.SendPartial(4, o.Ms.ToArray());
        o = new TdsBuf();
    }

    // ------------------------------------------------------------------ plain statements
    void RunSql(TSqlStatement st, Ctx c)
    {
        EnsureConnection();
        Translator.Probe = (sql, names) =>
        {
            using var cmd = new NpgsqlCommand(sql, pg);
            foreach (var p in names) cmd.Parameters.Add(ToPg(GetVar(p, c)));
            var res = new List<string>();
            RunGuarded(() => { using var rd = cmd.ExecuteReader(); for (int i = 0; i < rd.FieldCount; i++) res.Add(rd.GetName(i)); });
            return res;
        };
        Translator.ScalarProbe = sql =>
        {
            object v = null;
            using var cmd = new NpgsqlCommand(sql, pg);
            RunGuarded(() => v = cmd.ExecuteScalar());
            return v;
        };
        var tr = Translator.Translate(st, TableVars(c));
        FlushNames();
        int curCmd = st switch { SelectStatement => 0xC1, InsertStatement => 0xC3, DeleteStatement => 0xC4, UpdateStatement => 0xC5, _ => 0 };
        Errors.CurrentKind = st switch { UpdateStatement => "UPDATE", DeleteStatement => "DELETE", _ => "INSERT" };
        if (st is CreateTableStatement ct)
        {
            string n = ct.SchemaObjectName.BaseIdentifier.Value;
            // Inside EXEC of a string at the top level, Proc is still empty, so a # table made
            // there is not listed and outlives that EXEC; SQL Server drops it when the EXEC ends.
            if (n.StartsWith("#") && !n.StartsWith("##") && c.Proc != "") c.TempTables.Add(Translator.Id(n));
            if (n.StartsWith("##")) globalTemps.Add("tds_global." + Translator.Id(n));
            foreach (var col in ct.Definition.ColumnDefinitions)
            {
                string typeText = col.DataType == null ? "" : string.Concat(col.DataType.ScriptTokenStream.Skip(col.DataType.FirstTokenIndex).Take(col.DataType.LastTokenIndex - col.DataType.FirstTokenIndex + 1).Select(t => t.Text)).Replace("[", "").Replace("]", "");
                if (!n.StartsWith("#"))
                    tr.Post.Add($"COMMENT ON COLUMN {TableSql(ct.SchemaObjectName)}.{Translator.Id(col.ColumnIdentifier.Value)} IS '{typeText.Replace("'", "''")}'");
            }
        }
        if (st is AlterTableAddTableElementStatement at)
            foreach (var col in at.Definition.ColumnDefinitions)
            {
                string typeText = col.DataType == null ? "" : string.Concat(col.DataType.ScriptTokenStream.Skip(col.DataType.FirstTokenIndex).Take(col.DataType.LastTokenIndex - col.DataType.FirstTokenIndex + 1).Select(t => t.Text)).Replace("[", "").Replace("]", "");
                tr.Post.Add($"COMMENT ON COLUMN {TableSql(at.SchemaObjectName)}.{Translator.Id(col.ColumnIdentifier.Value)} IS '{typeText.Replace("'", "''")}'");
            }
        if (tranId != 0) foreach (var pre in tr.Pre) RunGuarded(() => Exec(pre));
        var outNames = st is SelectStatement ss ? Translator.OutputNames(ss.QueryExpression) : null;
        using (var cmd = MakeCommand(tr.Sql, tr, c))
        {
            current = cmd;
            try
            {
                RunGuarded(() =>
                {
                    using var rd = cmd.ExecuteReader();
                    do
                    {
                        if (rd.FieldCount > 0)
                        {
                            long n = SendResult(rd, outNames);
                            rowcount = n;
                            Done(c, 0xC1, n, true);
                        }
                    } while (rd.NextResult());
                    if (curCmd != 0xC1 || rd.FieldCount == 0)
                    {
                        long n = Math.Max(0, rd.RecordsAffected);
                        rowcount = n;
                        if (curCmd != 0 && curCmd != 0xC1 || st is SelectStatement) Done(c, curCmd, n, true);
                        else Done(c, curCmd, 0, false);
                    }
                });
            }
            finally { current = null; }
        }
        if (tr.Post.Count > 0) RunGuarded(() => Exec(string.Join(";\n", tr.Post)));
        if (curCmd == 0) ForgetDeclared();
        if (st is DropSchemaStatement ds)
            RunGuarded(() =>
            {
                using var cmd = new NpgsqlCommand("DELETE FROM tds_meta.procs WHERE schema_name = $1", pg);
                cmd.Parameters.Add(new NpgsqlParameter { Value = ds.Schema.BaseIdentifier.Value.ToLowerInvariant() }); cmd.ExecuteNonQuery();
                cmd.CommandText = "DELETE FROM tds_meta.types WHERE schema_name = $1"; cmd.ExecuteNonQuery();
                cmd.CommandText = "DELETE FROM tds_meta.triggers WHERE schema_name = $1"; cmd.ExecuteNonQuery();
            });
        if (st is InsertStatement ins && ins.InsertSpecification.Target is NamedTableReference itr) TrackIdentity(TableSql(itr.SchemaObject));
    }

    static string TableSql(SchemaObjectName n)
    {
        string b = n.BaseIdentifier.Value;
        if (b.StartsWith("##")) return "tds_global." + Translator.Id(b);
        if (b.StartsWith("#")) return Translator.Id(b);
        string s = n.SchemaIdentifier?.Value;
        if (s == null || s.Equals("dbo", StringComparison.OrdinalIgnoreCase)) s = "public";
        return Translator.Id(s) + "." + Translator.Id(b);
    }

    void TrackIdentity(string table)
    {
        try
        {
            using var cmd = new NpgsqlCommand("SELECT tds_meta.last_identity($1)", pg);
            cmd.Parameters.Add(new NpgsqlParameter { Value = table });
            var v = cmd.ExecuteScalar();
            if (v != null && v is not DBNull) identity = Convert.ToDecimal(v);
        }
        catch { }
    }

    void FlushNames()
    {
        if (Translator.Names.Pending.IsEmpty) return;
        var list = new List<string>();
        while (Translator.Names.Pending.TryDequeue(out var n)) list.Add(n);
        try
        {
            using var cmd = new NpgsqlCommand("INSERT INTO tds_meta.names(n) SELECT unnest($1) ON CONFLICT (n) DO NOTHING", pg);
            cmd.Parameters.Add(new NpgsqlParameter { Value = list.ToArray() });
            if (tranId != 0) RunGuarded(() => cmd.ExecuteNonQuery()); else cmd.ExecuteNonQuery();
        }
        catch { }
    }

    long SendResult(NpgsqlDataReader rd, List<string> outNames)
    {
        var schema = rd.GetColumnSchema();
        int n = rd.FieldCount;
        var rows = capture ?? new List<object[]>();
        int before = rows.Count;
        while (rd.Read())
        {
            if (cancel) break;
            var row = new object[n];
            for (int i = 0; i < n; i++) row[i] = SafeValue(rd, i);
            rows.Add(row);
        }
        if (capture != null) return rows.Count - before;
        var cols = new List<(string, TypeInfo)>();
        for (int i = 0; i < n; i++)
        {
            string pgName = rd.GetName(i);
            string name = outNames != null && outNames.Count == n ? outNames[i] : pgName == "?column?" ? "" : Translator.Names.Get(pgName);
            cols.Add((name, Declared(ColType(rd, schema[i], i, rows), schema[i], i, rows)));
        }
        o.ColMetadata(cols);
        foreach (var row in rows)
        {
            o.B(0xD1);
            for (int i = 0; i < n; i++) o.WriteValue(cols[i].Item2, row[i] is DBNull ? null : row[i]);
        }
        return rows.Count;
    }

    // ---- declared T-SQL types of table columns (kept as column comments): tinyint comes back as tinyint, strings with their length
    static readonly ConcurrentDictionary<(string, uint), Dictionary<int, string>> declared = new();
    NpgsqlConnection meta;
    internal static void ForgetDeclared() => declared.Clear();

    TypeInfo Declared(TypeInfo t, NpgsqlDbColumn col, int i, List<object[]> rows)
    {
        if (col.TableOID == 0 || col.ColumnAttributeNumber is not short att || att <= 0) return t;
        try
        {
            var key = (pg.Database, col.TableOID);
            if (!declared.TryGetValue(key, out var map))
            {
                if (meta == null || meta.Database != pg.Database || meta.State != System.Data.ConnectionState.Open)
                {
                    meta?.Dispose();
                    meta = new NpgsqlConnection(pg.ConnectionString); meta.Open();
                }
                map = new Dictionary<int, string>();
                using var cmd = new NpgsqlCommand("SELECT attnum::int, col_description(attrelid, attnum) FROM pg_attribute WHERE attrelid = $1 AND attnum > 0", meta);
                cmd.Parameters.Add(new NpgsqlParameter { Value = col.TableOID, NpgsqlDbType = NpgsqlDbType.Oid });
                using (var r = cmd.ExecuteReader()) while (r.Read()) if (!r.IsDBNull(1)) map[r.GetInt32(0)] = r.GetString(1).ToLowerInvariant();
                declared[key] = map;
            }
            if (!map.TryGetValue(att, out var decl)) return t;
            if (decl == "tinyint" && t.Kind == Kind.Int2) return new TypeInfo { Kind = Kind.Int1 };
            var m = System.Text.RegularExpressions.Regex.Match(decl, @"^n?(var)?char\s*\(\s*(\d+)\s*\)");
            // char, varchar, nchar and nvarchar columns alike go out as nvarchar of the declared
            // length, and only when that length is at most 4000 and no value in the result is
            // longer; SQL Server sends each column's own declared type.
            if (m.Success && t.Kind == Kind.NVarChar)
            {
                int n = int.Parse(m.Groups[2].Value);
                if (n <= 4000 && !rows.Any(r => r[i] is string sv && sv.Length > n)) return new TypeInfo { Kind = Kind.NVarChar, MaxLen = n };
            }
        }
        catch (Exception e) { Log("declared type: " + e.Message); }
        return t;
    }

    static TypeInfo ColType(NpgsqlDataReader rd, NpgsqlDbColumn col, int i, List<object[]> rows)
    {
        string tn = rd.GetDataTypeName(i).ToLowerInvariant();
        if (tn.StartsWith("boolean")) return new TypeInfo { Kind = Kind.Bit };
        if (tn.StartsWith("smallint")) return new TypeInfo { Kind = Kind.Int2 };
        if (tn.StartsWith("integer") || tn == "oid") return new TypeInfo { Kind = Kind.Int4 };
        if (tn.StartsWith("bigint")) return new TypeInfo { Kind = Kind.Int8 };
        if (tn.StartsWith("numeric"))
        {
            int scale = col.NumericScale ?? -1, prec = col.NumericPrecision ?? -1;
            if (scale < 0 || prec <= 0)
            {
                scale = 0;
                foreach (var r in rows) if (r[i] is decimal d) scale = Math.Max(scale, (int)d.Scale);
                // With no declared scale, the scale is the largest found among the values, at most
                // 18, with precision 38: values 1.5 and 2.125 give decimal(38,3), so the type can
                // change with the data, unlike SQL Server.
                scale = Math.Min(scale, 18); prec = 38;
            }
            return new TypeInfo { Kind = Kind.Decimal, Prec = (byte)Math.Min(38, Math.Max(prec, 1)), Scale = (byte)scale };
        }
        if (tn.StartsWith("real")) return new TypeInfo { Kind = Kind.Float4 };
        if (tn.StartsWith("double")) return new TypeInfo { Kind = Kind.Float8 };
        if (tn.StartsWith("timestamp")) return new TypeInfo { Kind = Kind.DateTime };
        if (tn == "date") return new TypeInfo { Kind = Kind.Date };
        if (tn.StartsWith("time") || tn == "interval") return new TypeInfo { Kind = Kind.Time };
        if (tn == "uuid") return new TypeInfo { Kind = Kind.Guid };
        if (tn == "bytea")
        {
            bool big = rows.Any(r => r[i] is byte[] b && b.Length > 8000);
            return new TypeInfo { Kind = big ? Kind.VarBinMax : Kind.VarBin };
        }
        // Every other PostgreSQL type, text included, goes out as nvarchar, or nvarchar(max) once
        // a value in the result passes 4000 characters, so the same query can report different
        // column types for different rows.
        bool bigs = rows.Any(r => r[i] is string s && s.Length > 4000);
        return new TypeInfo { Kind = bigs ? Kind.NVarMax : Kind.NVarChar };
    }

    // ------------------------------------------------------------------ databases
    void CreateDatabase(string name)
    {
        using var c = MasterConnection();
        try
        {
            using (var cmd = new NpgsqlCommand($"CREATE DATABASE {Translator.Id(name)} TEMPLATE template0 ENCODING 'UTF8'", c)) cmd.ExecuteNonQuery();
        }
        catch (PostgresException e) when (e.SqlState == "42P04") { throw new SqlError(1801, 3, 16, $"Database '{name}' already exists. Choose a different database name."); }
        Compat.Forget(PgDbName(name));
        Compat.RememberDbName(c, name);
    }

    void DropDatabase(string name, bool ifExists)
    {
        if (pg != null && PgDbName(db) == name.ToLowerInvariant()) throw new SqlError(3702, 4, 16, $"Cannot drop database \"{name}\" because it is currently in use.");
        using var c = MasterConnection();
        try
        {
            // WITH (FORCE) ends other connections to the database, so only this session's own use
            // of it (checked above) stops the drop; SQL Server refuses with error 3702 while any
            // connection uses the database.
            using var cmd = new NpgsqlCommand($"DROP DATABASE {(ifExists ? "IF EXISTS " : "")}{Translator.Id(name)} WITH (FORCE)", c); cmd.ExecuteNonQuery();
            Compat.Forget(PgDbName(name));
        }
        catch (PostgresException e) when (e.SqlState == "3D000") { throw new SqlError(3701, 11, 16, $"Cannot drop the database '{name}', because it does not exist or you do not have permission."); }
    }

    /// <summary>BACKUP DATABASE → pg_dump (custom format) of the PostgreSQL database to the given file.</summary>
    void Backup(BackupDatabaseStatement bk, Ctx c)
    {
        string name = bk.DatabaseName.ValueExpression != null ? Conv.ToStr(Eval(bk.DatabaseName.ValueExpression, c)) : bk.DatabaseName.Value;
        var dev = bk.Devices.FirstOrDefault();
        string file = dev == null ? null : dev.PhysicalDevice != null ? Conv.ToStr(Eval(dev.PhysicalDevice, c)) : dev.LogicalDevice?.Value;
        if (string.IsNullOrEmpty(file)) throw new SqlError(3201, 1, 16, "Cannot open backup device ''.");
        var cs = new NpgsqlConnectionStringBuilder(Program.PgConn);
        string bin = Environment.GetEnvironmentVariable("PGBIN") ?? "/usr/lib/postgresql/15/bin";
        var psi = new System.Diagnostics.ProcessStartInfo(Path.Combine(bin, "pg_dump"))
        { RedirectStandardError = true, RedirectStandardOutput = true, UseShellExecute = false };
        // The backup is a PostgreSQL custom-format dump read by pg_restore, not a SQL Server
        // backup file; only the first device is written and the WITH options are not read, whereas
        // SQL Server stripes the backup over every device listed.
        foreach (var a in new[] { "-Fc", "-h", cs.Host ?? "127.0.0.1", "-p", cs.Port.ToString(), "-U", cs.Username ?? "postgres", "-f", file, PgDbName(name) }) psi.ArgumentList.Add(a);
        using var p = System.Diagnostics.Process.Start(psi);
        string err = p.StandardError.ReadToEnd(); p.WaitForExit();
        if (p.ExitCode != 0) throw new SqlError(3201, 1, 16, $"Cannot open backup device '{file}'. {err.Trim()}\nBACKUP DATABASE is terminating abnormally.");
        o.Message(false, 3211, 1, 0, "100 percent processed.");
        long size = new FileInfo(file).Length;
        // The page count only follows from the dump's size: a 100000-byte file reports 100000 /
        // 8192 + 1 = 13 pages.
        o.Message(false, 3014, 1, 0, $"BACKUP DATABASE successfully processed {size / 8192 + 1} pages.");
        Done(c, 0, 0, false);
    }

    static NpgsqlConnection MasterConnection()
    {
        var cs = new NpgsqlConnectionStringBuilder(Program.PgConn) { Database = "postgres", Pooling = false };
        var c = new NpgsqlConnection(cs.ToString()); c.Open(); return c;
    }

    // ------------------------------------------------------------------ procedures and functions
    void StoreProcedure(SchemaObjectName name, TSqlStatement st, bool replace)
    {
        string text = string.Concat(st.ScriptTokenStream.Skip(st.FirstTokenIndex).Take(st.LastTokenIndex - st.FirstTokenIndex + 1).Select(t => t.Text));
        Compat.StoreProc(pg, name.SchemaIdentifier?.Value ?? "dbo", name.BaseIdentifier.Value, text, replace);
    }

    void Execute(ExecuteStatement ex, Ctx c) => Execute(ex.ExecuteSpecification, c);

    /// <summary>INSERT [INTO] t [(cols)] EXEC …: the rows the procedure or batch returns go into t.</summary>
    void InsertExec(InsertSpecification spec, ExecuteInsertSource src, Ctx c)
    {
        var saved = capture; capture = new List<object[]>();
        List<object[]> rows;
        var savedOut = o; o = new TdsBuf();   // the inner results are not sent; messages are kept
        try { Execute(src.Execute, c); rows = capture; }
        finally
        {
            capture = saved;
            // The inner response is discarded whole, PRINT and RAISERROR messages included,
            // whereas SQL Server still sends the messages of a procedure run by INSERT … EXEC.
            var inner = o; o = savedOut;
            // keep INFO/ERROR tokens of the inner call, drop its DONE tokens and results
        }
        var target = Translator.Translate(spec.Target, TableVars(c)).Sql;
        string cols = spec.Columns.Count > 0 ? " (" + string.Join(", ", spec.Columns.Select(col => Translator.Id(col.MultiPartIdentifier.Identifiers[^1].Value))) + ")" : "";
        long n = 0;
        foreach (var row in rows)
        {
            var sb = new StringBuilder($"INSERT INTO {target}{cols} VALUES (");
            using var cmd = new NpgsqlCommand("", pg);
            for (int i = 0; i < row.Length; i++)
            {
                if (i > 0) sb.Append(", ");
                sb.Append('$').Append(i + 1);
                // Each row goes in by its own INSERT: outside a transaction each commits alone,
                // and inside one RunGuarded undoes only the failing row, so earlier rows stay; SQL
                // Server's INSERT … EXEC succeeds or fails as one statement.
                cmd.Parameters.Add(ToPg(new Var { Value = row[i], Type = row[i] is DBNull ? new TypeInfo { Kind = Kind.Null } : TypeInfo.For(row[i]) }));
            }
            cmd.CommandText = sb.Append(')').ToString();
            RunGuarded(() => cmd.ExecuteNonQuery());
            n++;
        }
        rowcount = n;
        Done(c, 0xC3, n, true);
    }
    List<object[]> capture;

    void Execute(ExecuteSpecification spec, Ctx c)
    {
        if (spec.ExecutableEntity is ExecutableStringList sl)
        {
            string sql = string.Concat(sl.Strings.Select(s => Conv.ToStr(Eval(s, c))));
            var inner = new Ctx { DoneTok = c.DoneTok, Proc = c.Proc };
            try { RunBatch(sql, inner); } finally { DropTemps(inner); }
            return;
        }
        if (spec.ExecutableEntity is ExecutableProcedureReference pr)
        {
            string proc;
            if (pr.ProcedureReference.ProcedureVariable != null) proc = Conv.ToStr(Eval(pr.ProcedureReference.ProcedureVariable, c));
            else
            {
                var n = pr.ProcedureReference.ProcedureReference.Name;
                proc = (n.SchemaIdentifier != null ? n.SchemaIdentifier.Value + "." : "") + n.BaseIdentifier.Value;
            }
            var args = new List<(string name, Var v)>();
            var outMap = new List<(int idx, string target)>();
            foreach (var p in pr.Parameters)
            {
                Var v;
                if (p.ParameterValue is VariableReference vr && c.Vars.TryGetValue(vr.Name, out var src))
                    v = new Var { Value = src.Value, Type = src.Type, Table = src.Table, Output = p.IsOutput };
                else v = new Var { Value = p.ParameterValue == null ? DBNull.Value : Eval(p.ParameterValue, c), Output = p.IsOutput };
                if (p.IsOutput && p.ParameterValue is VariableReference vr2) outMap.Add((args.Count, vr2.Name));
                args.Add((p.Variable?.Name, v));
            }
            if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            {
                var inner = new Ctx { DoneTok = c.DoneTok, Proc = c.Proc };
                string sql = Conv.ToStr(args[0].v.Value);
                for (int i = 2; i < args.Count; i++) if (args[i].name != null) inner.Vars[args[i].name] = args[i].v;
                try { RunBatch(sql, inner); } finally { DropTemps(inner); }
                foreach (var (idx, target) in outMap) if (args[idx].name != null && inner.Vars.TryGetValue(args[idx].name, out var iv)) c.Vars[target].Value = iv.Value;
                return;
            }
            var procCtx = new Ctx { DoneTok = 0xFF };
            int ret = CallProcedure(proc, args, procCtx);
            foreach (var (idx, target) in outMap) c.Vars[target].Value = args[idx].v.Value;
            if (spec.Variable != null) c.Vars[spec.Variable.Name].Value = ret;
            DropTemps(procCtx);
            return;
        }
        throw new SqlError(2812, 62, 16, "Unsupported EXECUTE form");
    }

    /// <summary>Runs a stored procedure kept by the stand-in; output arguments get their final values.</summary>
    int CallProcedure(string proc, List<(string name, Var v)> args, Ctx ctx)
    {
        EnsureConnection();
        string schema = "dbo", name = proc;
        var parts = proc.Split('.').Select(Translator.Unquote).ToArray();
        if (parts.Length >= 2) { schema = parts[^2]; name = parts[^1]; }
        if (name.StartsWith("sp_", StringComparison.OrdinalIgnoreCase) && SystemProcs.Run(this, name, args, ctx)) return 0;
        string text = Compat.LoadProc(pg, schema, name);
        if (text == null) throw new SqlError(2812, 62, 16, $"Could not find stored procedure '{proc}'.");
        var st = Parse(text).Batches[0].Statements[0];
        ProcedureStatementBody body = (ProcedureStatementBody)st;
        ctx.Proc = name;
        var decl = body.Parameters;
        for (int i = 0; i < decl.Count; i++)
        {
            var d = decl[i];
            Var given = null;
            var named = args.FirstOrDefault(a => a.name != null && a.name.Equals(d.VariableName.Value, StringComparison.OrdinalIgnoreCase));
            if (named.v != null) given = named.v;
            else if (i < args.Count && args[i].name == null) given = args[i].v;
            var v = new Var { Type = TypeOf(d.DataType) };
            // A parameter not passed and without default gets NULL, and arguments matching no
            // parameter are ignored; SQL Server fails the call with error 201 or 8144 instead.
            if (given != null) { v.Value = ToDeclared(given.Value, v.Type); v.Table = given.Table; if (given.Type != null && v.Type == null) v.Type = given.Type; }
            else if (d.Value != null) v.Value = ToDeclared(Eval(d.Value, ctx), v.Type);
            ctx.Vars[d.VariableName.Value] = v;
        }
        var prevNoCount = nocount;
        foreach (var s in body.StatementList?.Statements ?? new List<TSqlStatement>())
        {
            if (ctx.Returned || cancel) break;
            Interpret(s, ctx);
        }
        nocount = prevNoCount;
        // copy outputs back into the caller's argument variables
        for (int i = 0; i < args.Count; i++)
        {
            string pname = args[i].name ?? (i < decl.Count ? decl[i].VariableName.Value : null);
            if (pname != null && ctx.Vars.TryGetValue(pname, out var pv) && args[i].v.Output) args[i].v.Value = pv.Value;
        }
        // RPC output parameters are read from ctx by name
        return ctx.ReturnValue ?? 0;
    }

    void CreateFunction(SchemaObjectName name, IList<ProcedureParameter> pars, FunctionReturnType ret, StatementList body, Ctx c, bool replace)
    {
        string sql = Functions.Translate(name, pars, ret, body, replace);
        var tr = new Translation();
        RunGuarded(() => Exec(sql));
        Done(c, 0, 0, false);
    }

    internal NpgsqlConnection Pg => pg;
    internal TdsBuf Out => o;
    internal void ExecPg(string sql) => RunGuarded(() => Exec(sql));
    internal void RunTSql(string sql, Ctx c) => RunBatch(sql, c);
}
