// Part of the SQL Server stand-in (see Program.cs): the SQL Server compatibility layer installed in every PostgreSQL database
// (functions, operators, sys.* and INFORMATION_SCHEMA views), the stand-in's own catalog (procedures, table types, names),
// and the mapping of PostgreSQL errors to SQL Server error numbers and texts.
using System.Collections.Concurrent;
using Npgsql;

namespace SqlServerStandIn;

/// <summary>
/// Keeps each PostgreSQL database ready to answer SQL Server-style requests, and keeps the few
/// objects that live only in its own tables. Ensure checks a per-database flag. If the flag is not
/// set, it takes one shared lock and compares the version stored as the tds_meta schema comment
/// with Version. When they differ, it runs Script and reloads Npgsql's types. It then loads the
/// stored name spellings into Translator.Names, and for the postgres database it also loads the
/// database names into DbNames. Forget clears the flag so the next Ensure checks again. Procedure
/// bodies and table types are kept as text rows in tds_meta, keyed by schema (dbo becomes public)
/// and by lower-cased name.
/// </summary>
static class Compat
{
    public static readonly ConcurrentDictionary<string, string> DbNames = new();
    static readonly ConcurrentDictionary<string, bool> ready = new();
    static readonly object installLock = new();
    const string Version = "23";

    public static void Ensure(NpgsqlConnection c)
    {
        string db = c.Database;
        if (ready.ContainsKey(db)) return;
        lock (installLock)
        {
            if (ready.ContainsKey(db)) return;
            string have = null;
            using (var cmd = new NpgsqlCommand("SELECT obj_description(oid, 'pg_namespace') FROM pg_namespace WHERE nspname = 'tds_meta'", c))
                have = cmd.ExecuteScalar() as string;
            if (have != Version)
            {
                using var cmd = new NpgsqlCommand(Script.Replace("@VERSION@", Version), c);
                cmd.ExecuteNonQuery();
                c.ReloadTypes();
                // a database made anew (same name) gets the spellings this process already knows
                using var ins = new NpgsqlCommand("INSERT INTO tds_meta.names(n) SELECT unnest($1) ON CONFLICT DO NOTHING", c);
                ins.Parameters.Add(new NpgsqlParameter { Value = Translator.Names.Known() });
                ins.ExecuteNonQuery();
            }
            using (var cmd = new NpgsqlCommand("SELECT n FROM tds_meta.names", c))
            using (var rd = cmd.ExecuteReader())
                while (rd.Read()) Translator.Names.Load(rd.GetString(0));
            if (db == "postgres")
                using (var cmd = new NpgsqlCommand("SELECT n FROM tds_meta.dbnames", c))
                using (var rd = cmd.ExecuteReader())
                    while (rd.Read()) DbNames[rd.GetString(0).ToLowerInvariant()] = rd.GetString(0);
            ready[db] = true;
        }
    }

    public static void Forget(string pgDb) => ready.TryRemove(pgDb, out _);

    public static void RememberDbName(NpgsqlConnection master, string name)
    {
        DbNames[name.ToLowerInvariant()] = name;
        try
        {
            Ensure(master);
            using var cmd = new NpgsqlCommand("INSERT INTO tds_meta.dbnames(n) VALUES ($1) ON CONFLICT DO NOTHING", master);
            cmd.Parameters.Add(new NpgsqlParameter { Value = name });
            cmd.ExecuteNonQuery();
        }
        catch { }
    }

    static object Scalar(NpgsqlConnection c, string sql, params object[] ps)
    {
        using var cmd = new NpgsqlCommand(sql, c);
        foreach (var p in ps) cmd.Parameters.Add(new NpgsqlParameter { Value = p ?? DBNull.Value });
        return cmd.ExecuteScalar();
    }

    static string Schema(string s) => s == null || s.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "public" : s.ToLowerInvariant();

    public static string TableTypeColumns(NpgsqlConnection c, string schema, string name)
        => Scalar(c, "SELECT cols FROM tds_meta.types WHERE schema_name = $1 AND name = $2", Schema(schema), name.ToLowerInvariant()) as string;

    public static void StoreType(NpgsqlConnection c, string schema, string name, string cols)
    {
        try { Scalar(c, "INSERT INTO tds_meta.types(schema_name, name, cols) VALUES ($1,$2,$3)", Schema(schema), name.ToLowerInvariant(), cols); }
        catch (PostgresException e) when (e.SqlState == "23505") { throw new SqlError(219, 1, 16, $"The type '{schema}.{name}' already exists, or you do not have permission to create it."); }
    }

    /// <summary>
    /// A type that is not stored is deleted silently here, unlike SQL Server, where DROP TYPE
    /// without IF EXISTS fails with error 218 when the type does not exist.
    /// </summary>
    public static void DropType(NpgsqlConnection c, string schema, string name)
        => Scalar(c, "DELETE FROM tds_meta.types WHERE schema_name = $1 AND name = $2", Schema(schema), name.ToLowerInvariant());

    public static void StoreProc(NpgsqlConnection c, string schema, string name, string text, bool replace)
    {
        // Only stored procedures are checked for a clashing name here, unlike SQL Server, which
        // also raises 2714 when a table, view or other object in the schema already has that name.
        // The body is also stored as plain text, without the syntax check SQL Server runs at
        // CREATE PROCEDURE.
        if (!replace && LoadProc(c, schema, name) != null) throw new SqlError(2714, 3, 16, $"There is already an object named '{name}' in the database.");
        Scalar(c, "INSERT INTO tds_meta.procs(schema_name, name, body) VALUES ($1,$2,$3) ON CONFLICT (schema_name, name) DO UPDATE SET body = excluded.body",
            Schema(schema), name.ToLowerInvariant(), text);
    }

    public static string LoadProc(NpgsqlConnection c, string schema, string name)
        => Scalar(c, "SELECT body FROM tds_meta.procs WHERE schema_name = $1 AND name = $2", Schema(schema), name.ToLowerInvariant()) as string;

    public static void DropProc(NpgsqlConnection c, string schema, string name, bool ifExists)
    {
        var n = Scalar(c, "WITH d AS (DELETE FROM tds_meta.procs WHERE schema_name = $1 AND name = $2 RETURNING 1) SELECT count(*) FROM d", Schema(schema), name.ToLowerInvariant());
        if (Convert.ToInt64(n) == 0 && !ifExists) throw new SqlError(3701, 11, 16, $"Cannot drop the procedure '{name}', because it does not exist or you do not have permission.");
    }

    // Installed once per database. Functions live in public (on every search_path), the rest in tds_meta/sys/tds_is.
    const string Script = """
CREATE EXTENSION IF NOT EXISTS citext;
CREATE EXTENSION IF NOT EXISTS unaccent;
CREATE SCHEMA IF NOT EXISTS tds_meta;
CREATE SCHEMA IF NOT EXISTS tds_global;
CREATE SCHEMA IF NOT EXISTS sys;
CREATE SCHEMA IF NOT EXISTS tds_is;
CREATE TABLE IF NOT EXISTS tds_meta.names(n text PRIMARY KEY);
CREATE TABLE IF NOT EXISTS tds_meta.dbnames(n text PRIMARY KEY);
CREATE TABLE IF NOT EXISTS tds_meta.procs(schema_name text, name text, body text, PRIMARY KEY(schema_name, name));
CREATE TABLE IF NOT EXISTS tds_meta.types(schema_name text, name text, cols text, PRIMARY KEY(schema_name, name));
CREATE TABLE IF NOT EXISTS tds_meta.triggers(schema_name text, name text, table_name text, body text, disabled boolean DEFAULT false, PRIMARY KEY(schema_name, name));
CREATE SEQUENCE IF NOT EXISTS tds_meta.rowversion_seq;
CREATE INDEX IF NOT EXISTS names_lower ON tds_meta.names (lower(n));
CREATE OR REPLACE FUNCTION tds_meta.disp(text) RETURNS citext LANGUAGE sql STABLE AS
  'SELECT coalesce((SELECT n FROM tds_meta.names WHERE lower(n) = lower($1) ORDER BY n COLLATE "C" LIMIT 1), $1)::citext';
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype;
-- SQL Server converts strings to other types on assignment (INSERT/UPDATE of a string parameter into a bit/int/date column)
DO $d$ DECLARE t text; BEGIN
  FOREACH t IN ARRAY ARRAY['boolean','integer','smallint','bigint','numeric','double precision','real','timestamp without time zone','date','time without time zone','uuid'] LOOP
    BEGIN EXECUTE format('CREATE CAST (text AS %s) WITH INOUT AS ASSIGNMENT', t); EXCEPTION WHEN duplicate_object THEN NULL; END;
  END LOOP;
END $d$;

CREATE OR REPLACE FUNCTION tds_meta.rv_trg() RETURNS trigger LANGUAGE plpgsql AS $f$
BEGIN
  NEW := json_populate_record(NEW, json_build_object(TG_ARGV[0], '\x' || lpad(to_hex(nextval('tds_meta.rowversion_seq')), 16, '0')));
  RETURN NEW;
END $f$;
CREATE OR REPLACE FUNCTION tds_meta.add_rowversion(tbl text, col text) RETURNS void LANGUAGE plpgsql AS $f$
BEGIN
  EXECUTE format('CREATE TRIGGER %I BEFORE INSERT OR UPDATE ON %s FOR EACH ROW EXECUTE FUNCTION tds_meta.rv_trg(%L)', 'tds_rv_' || col, tbl, col);
END $f$;
CREATE OR REPLACE FUNCTION tds_meta.last_identity(tbl text) RETURNS bigint LANGUAGE plpgsql AS $f$
DECLARE col text;
BEGIN
  SELECT attname INTO col FROM pg_attribute WHERE attrelid = tbl::regclass AND attidentity <> '' AND NOT attisdropped LIMIT 1;
  IF col IS NULL THEN RETURN NULL; END IF;
  RETURN currval(pg_get_serial_sequence(tbl, col));
EXCEPTION WHEN others THEN RETURN NULL; END $f$;
CREATE OR REPLACE FUNCTION tds_meta.trunc0(numeric) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT trunc($1)';
CREATE OR REPLACE FUNCTION tds_meta.trunc0(double precision) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT trunc($1)';
CREATE OR REPLACE FUNCTION tds_meta.trunc0(text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE OR REPLACE FUNCTION tds_meta.trunc0(bigint) RETURNS bigint LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE OR REPLACE FUNCTION tds_meta.trunc0(boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1';
-- a column beside an integer in a UNION (Translator): a bit gives 0/1 as SQL Server's int, any other type stays
CREATE OR REPLACE FUNCTION tds_meta.b2i(boolean) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT $1::int';
CREATE OR REPLACE FUNCTION tds_meta.b2i(anyelement) RETURNS anyelement LANGUAGE sql IMMUTABLE AS 'SELECT $1';
-- a value converted to a string type: bit gives '1'/'0'
CREATE OR REPLACE FUNCTION tds_meta.tostr(boolean) RETURNS text LANGUAGE sql IMMUTABLE AS $f$SELECT CASE WHEN $1 THEN '1' WHEN NOT $1 THEN '0' END$f$;
CREATE OR REPLACE FUNCTION tds_meta.tostr(anyelement) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1::text';
CREATE OR REPLACE FUNCTION tds_meta.tostr(text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1';
-- SUM over int/smallint gives int in SQL Server (bigint in PostgreSQL)
CREATE OR REPLACE FUNCTION tds_meta.sumtype(bigint) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT $1::int';
CREATE OR REPLACE FUNCTION tds_meta.sumtype(numeric) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE OR REPLACE FUNCTION tds_meta.sumtype(double precision) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT $1';
CREATE OR REPLACE FUNCTION tds_meta.sumtype(real) RETURNS real LANGUAGE sql IMMUTABLE AS 'SELECT $1';

-- operators: + on strings, bit compared with integers
CREATE OR REPLACE FUNCTION public.tds_textplus(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
CREATE OR REPLACE FUNCTION public.tds_citextplus(citext, citext) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT ($1::text || $2::text)::citext';
DO $d$ BEGIN
  CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = public.tds_textplus);
  CREATE OPERATOR public.+ (LEFTARG = citext, RIGHTARG = citext, FUNCTION = public.tds_citextplus);
EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END $d$;
CREATE OR REPLACE FUNCTION public.tds_booleq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = ($2 <> 0)';
CREATE OR REPLACE FUNCTION public.tds_boolne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> ($2 <> 0)';
CREATE OR REPLACE FUNCTION public.tds_inteqb(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $2 = ($1 <> 0)';
CREATE OR REPLACE FUNCTION public.tds_intneb(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $2 <> ($1 <> 0)';
CREATE OR REPLACE FUNCTION public.tds_boolplus(boolean, integer) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT $1::int + $2';
CREATE OR REPLACE FUNCTION public.tds_intplusb(integer, boolean) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT $1 + $2::int';
CREATE OR REPLACE FUNCTION public.tds_booleqt(boolean, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::boolean';
CREATE OR REPLACE FUNCTION public.tds_boolnet(boolean, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> $2::boolean';
CREATE OR REPLACE FUNCTION public.tds_texteqb(text, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::boolean = $2';
CREATE OR REPLACE FUNCTION public.tds_textneb(text, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::boolean <> $2';
-- bit LIKE int (a hidden filter: EsAcreedor LIKE 0)
CREATE OR REPLACE FUNCTION public.tds_boollikei(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS $f$SELECT (CASE WHEN $1 THEN '1' ELSE '0' END) LIKE $2::text$f$;
CREATE OR REPLACE FUNCTION public.tds_citexteq(citext, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::citext';
CREATE OR REPLACE FUNCTION public.tds_citextne(citext, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> $2::citext';
CREATE OR REPLACE FUNCTION public.tds_textceq(text, citext) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::citext = $2';
CREATE OR REPLACE FUNCTION public.tds_textcne(text, citext) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::citext <> $2';
DO $d$ BEGIN
  CREATE OPERATOR public.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = public.tds_booleq);
  CREATE OPERATOR public.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = public.tds_boolne);
  CREATE OPERATOR public.~~ (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = public.tds_boollikei);
  CREATE OPERATOR public.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = public.tds_inteqb);
  CREATE OPERATOR public.<> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = public.tds_intneb);
  CREATE OPERATOR public.+ (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = public.tds_boolplus);
  CREATE OPERATOR public.+ (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = public.tds_intplusb);
  CREATE OPERATOR public.= (LEFTARG = citext, RIGHTARG = text, FUNCTION = public.tds_citexteq);
  CREATE OPERATOR public.<> (LEFTARG = citext, RIGHTARG = text, FUNCTION = public.tds_citextne);
  CREATE OPERATOR public.= (LEFTARG = text, RIGHTARG = citext, FUNCTION = public.tds_textceq);
  CREATE OPERATOR public.<> (LEFTARG = text, RIGHTARG = citext, FUNCTION = public.tds_textcne);
EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END $d$;

-- bit compared with a string parameter ('1'/'0')
DO $d$ BEGIN
  CREATE OPERATOR public.= (LEFTARG = boolean, RIGHTARG = text, FUNCTION = public.tds_booleqt);
  CREATE OPERATOR public.<> (LEFTARG = boolean, RIGHTARG = text, FUNCTION = public.tds_boolnet);
  CREATE OPERATOR public.= (LEFTARG = text, RIGHTARG = boolean, FUNCTION = public.tds_texteqb);
  CREATE OPERATOR public.<> (LEFTARG = text, RIGHTARG = boolean, FUNCTION = public.tds_textneb);
EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END $d$;
-- bit compared with a decimal parameter (a numeric filter's value)
CREATE OR REPLACE FUNCTION public.tds_booleqn(boolean, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = ($2 <> 0)';
CREATE OR REPLACE FUNCTION public.tds_boolnen(boolean, numeric) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> ($2 <> 0)';
DO $d$ BEGIN
  CREATE OPERATOR public.= (LEFTARG = boolean, RIGHTARG = numeric, FUNCTION = public.tds_booleqn);
  CREATE OPERATOR public.<> (LEFTARG = boolean, RIGHTARG = numeric, FUNCTION = public.tds_boolnen);
EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END $d$;
-- numbers compared with strings (parameters, LEFT(Cuenta, 1) <= 5): SQL Server converts the string to the number's type
DO $d$ DECLARE t text; o text[]; BEGIN
  FOREACH t IN ARRAY ARRAY['integer','smallint','bigint','numeric'] LOOP
    FOREACH o SLICE 1 IN ARRAY ARRAY[['=','eq'],['<>','ne'],['<','lt'],['<=','le'],['>','gt'],['>=','ge']] LOOP
      EXECUTE format('CREATE OR REPLACE FUNCTION public.tds_%2$s_%1$s_text(%1$s, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS ''SELECT $1 %3$s $2::%1$s''', t, o[2], o[1]);
      EXECUTE format('CREATE OR REPLACE FUNCTION public.tds_%2$s_text_%1$s(text, %1$s) RETURNS boolean LANGUAGE sql IMMUTABLE AS ''SELECT $1::%1$s %3$s $2''', t, o[2], o[1]);
      BEGIN EXECUTE format('CREATE OPERATOR public.%2$s (LEFTARG = %1$s, RIGHTARG = text, FUNCTION = public.tds_%3$s_%1$s_text)', t, o[1], o[2]);
      EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END;
      BEGIN EXECUTE format('CREATE OPERATOR public.%2$s (LEFTARG = text, RIGHTARG = %1$s, FUNCTION = public.tds_%3$s_text_%1$s)', t, o[1], o[2]);
      EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END;
    END LOOP;
  END LOOP;
END $d$;
-- functions
CREATE OR REPLACE FUNCTION public.isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE OR REPLACE FUNCTION public.isnull(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2 <> 0)';
CREATE OR REPLACE FUNCTION public.isnull(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE OR REPLACE FUNCTION public.isnull(citext, citext) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT coalesce($1, $2)';
CREATE OR REPLACE FUNCTION public.tds_citexteqi(citext, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::text::citext';
CREATE OR REPLACE FUNCTION public.tds_citextnei(citext, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> $2::text::citext';
DO $d$ BEGIN
  CREATE OPERATOR public.= (LEFTARG = citext, RIGHTARG = integer, FUNCTION = public.tds_citexteqi);
  CREATE OPERATOR public.<> (LEFTARG = citext, RIGHTARG = integer, FUNCTION = public.tds_citextnei);
EXCEPTION WHEN duplicate_function OR duplicate_object THEN NULL; END $d$;
CREATE OR REPLACE FUNCTION public.getdate() RETURNS timestamp(3) LANGUAGE sql STABLE AS 'SELECT localtimestamp(3)';
CREATE OR REPLACE FUNCTION public.tds_getutcdate() RETURNS timestamp(3) LANGUAGE sql STABLE AS $f$SELECT (now() AT TIME ZONE 'UTC')::timestamp(3)$f$;
CREATE OR REPLACE FUNCTION public.len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$SELECT length(rtrim($1, ' '))$f$;
CREATE OR REPLACE FUNCTION public.len(numeric) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT length($1::text)';
CREATE OR REPLACE FUNCTION public.datalength(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT 2 * length($1)';
CREATE OR REPLACE FUNCTION public.datalength(bytea) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT octet_length($1)';
CREATE OR REPLACE FUNCTION public.charindex(text, text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT strpos(lower($2), lower($1))';
CREATE OR REPLACE FUNCTION public.charindex(text, text, integer) RETURNS integer LANGUAGE sql IMMUTABLE AS
  'SELECT CASE WHEN strpos(lower(substr($2, greatest($3,1))), lower($1)) = 0 THEN 0 ELSE strpos(lower(substr($2, greatest($3,1))), lower($1)) + greatest($3,1) - 1 END';
CREATE OR REPLACE FUNCTION public.year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(year FROM $1)::int';
CREATE OR REPLACE FUNCTION public.month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(month FROM $1)::int';
CREATE OR REPLACE FUNCTION public.day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT extract(day FROM $1)::int';
CREATE OR REPLACE FUNCTION public.space(integer) RETURNS text LANGUAGE sql IMMUTABLE AS $f$SELECT repeat(' ', $1)$f$;
CREATE OR REPLACE FUNCTION public.round(double precision, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT round($1::numeric, $2)::double precision';
CREATE OR REPLACE FUNCTION public.round(numeric, integer, integer) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT CASE WHEN $3 = 0 THEN round($1, $2) ELSE trunc($1, $2) END';
CREATE OR REPLACE FUNCTION public.isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$SELECT CASE WHEN $1 ~ '^\s*[-+]?(\d+\.?\d*|\.\d+)([eE][-+]?\d+)?\s*$' THEN 1 ELSE 0 END$f$;
CREATE OR REPLACE FUNCTION public.eomonth(timestamp) RETURNS date LANGUAGE sql IMMUTABLE AS $f$SELECT (date_trunc('month', $1) + interval '1 month - 1 day')::date$f$;
CREATE OR REPLACE FUNCTION public.eomonth(timestamp, integer) RETURNS date LANGUAGE sql IMMUTABLE AS $f$SELECT (date_trunc('month', $1) + make_interval(months => $2 + 1) - interval '1 day')::date$f$;
CREATE OR REPLACE FUNCTION public.datefromparts(integer, integer, integer) RETURNS date LANGUAGE sql IMMUTABLE AS 'SELECT make_date($1, $2, $3)';
CREATE OR REPLACE FUNCTION public.square(double precision) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT $1 * $1';
CREATE OR REPLACE FUNCTION public.str(double precision, integer DEFAULT 10, integer DEFAULT 0) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT lpad(round($1::numeric, $3)::text, $2)';
CREATE OR REPLACE FUNCTION public.stuff(text, integer, integer, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT overlay($1 placing coalesce($4, $$$$) from $2 for $3)';
CREATE OR REPLACE FUNCTION public.datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$
SELECT CASE lower($1)
  WHEN 'year' THEN extract(year FROM $3)::int - extract(year FROM $2)::int
  WHEN 'yy' THEN extract(year FROM $3)::int - extract(year FROM $2)::int
  WHEN 'yyyy' THEN extract(year FROM $3)::int - extract(year FROM $2)::int
  WHEN 'quarter' THEN (extract(year FROM $3)::int * 4 + extract(quarter FROM $3)::int) - (extract(year FROM $2)::int * 4 + extract(quarter FROM $2)::int)
  WHEN 'month' THEN (extract(year FROM $3)::int * 12 + extract(month FROM $3)::int) - (extract(year FROM $2)::int * 12 + extract(month FROM $2)::int)
  WHEN 'mm' THEN (extract(year FROM $3)::int * 12 + extract(month FROM $3)::int) - (extract(year FROM $2)::int * 12 + extract(month FROM $2)::int)
  WHEN 'm' THEN (extract(year FROM $3)::int * 12 + extract(month FROM $3)::int) - (extract(year FROM $2)::int * 12 + extract(month FROM $2)::int)
  WHEN 'week' THEN ((date_trunc('week', $3 + interval '1 day')::date - date_trunc('week', $2 + interval '1 day')::date) / 7)
  WHEN 'wk' THEN ((date_trunc('week', $3 + interval '1 day')::date - date_trunc('week', $2 + interval '1 day')::date) / 7)
  WHEN 'hour' THEN (extract(epoch FROM date_trunc('hour', $3) - date_trunc('hour', $2)) / 3600)::int
  WHEN 'hh' THEN (extract(epoch FROM date_trunc('hour', $3) - date_trunc('hour', $2)) / 3600)::int
  WHEN 'minute' THEN (extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)::int
  WHEN 'mi' THEN (extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)::int
  WHEN 'n' THEN (extract(epoch FROM date_trunc('minute', $3) - date_trunc('minute', $2)) / 60)::int
  WHEN 'second' THEN extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2))::int
  WHEN 'ss' THEN extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2))::int
  WHEN 's' THEN extract(epoch FROM date_trunc('second', $3) - date_trunc('second', $2))::int
  WHEN 'millisecond' THEN (extract(epoch FROM $3 - $2) * 1000)::int
  WHEN 'ms' THEN (extract(epoch FROM $3 - $2) * 1000)::int
  ELSE ($3::date - $2::date) END $f$;
CREATE OR REPLACE FUNCTION public.dateadd(text, numeric, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $f$
SELECT CASE lower($1)
  WHEN 'year' THEN $3 + make_interval(years => $2::int) WHEN 'yy' THEN $3 + make_interval(years => $2::int) WHEN 'yyyy' THEN $3 + make_interval(years => $2::int)
  WHEN 'quarter' THEN $3 + make_interval(months => 3 * $2::int)
  WHEN 'month' THEN $3 + make_interval(months => $2::int) WHEN 'mm' THEN $3 + make_interval(months => $2::int) WHEN 'm' THEN $3 + make_interval(months => $2::int)
  WHEN 'week' THEN $3 + make_interval(weeks => $2::int) WHEN 'wk' THEN $3 + make_interval(weeks => $2::int)
  WHEN 'hour' THEN $3 + make_interval(hours => $2::int) WHEN 'hh' THEN $3 + make_interval(hours => $2::int)
  WHEN 'minute' THEN $3 + make_interval(mins => $2::int) WHEN 'mi' THEN $3 + make_interval(mins => $2::int) WHEN 'n' THEN $3 + make_interval(mins => $2::int)
  WHEN 'second' THEN $3 + make_interval(secs => $2) WHEN 'ss' THEN $3 + make_interval(secs => $2) WHEN 's' THEN $3 + make_interval(secs => $2)
  WHEN 'millisecond' THEN $3 + make_interval(secs => $2 / 1000.0) WHEN 'ms' THEN $3 + make_interval(secs => $2 / 1000.0)
  ELSE $3 + make_interval(days => $2::int) END $f$;
CREATE OR REPLACE FUNCTION public.datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $f$
SELECT CASE lower($1)
  WHEN 'year' THEN extract(year FROM $2) WHEN 'yy' THEN extract(year FROM $2) WHEN 'yyyy' THEN extract(year FROM $2)
  WHEN 'quarter' THEN extract(quarter FROM $2) WHEN 'qq' THEN extract(quarter FROM $2) WHEN 'q' THEN extract(quarter FROM $2)
  WHEN 'month' THEN extract(month FROM $2) WHEN 'mm' THEN extract(month FROM $2) WHEN 'm' THEN extract(month FROM $2)
  WHEN 'dayofyear' THEN extract(doy FROM $2) WHEN 'dy' THEN extract(doy FROM $2) WHEN 'y' THEN extract(doy FROM $2)
  WHEN 'week' THEN extract(week FROM $2) WHEN 'wk' THEN extract(week FROM $2) WHEN 'ww' THEN extract(week FROM $2)
  WHEN 'iso_week' THEN extract(week FROM $2) WHEN 'isowk' THEN extract(week FROM $2)
  WHEN 'weekday' THEN extract(dow FROM $2) + 1 WHEN 'dw' THEN extract(dow FROM $2) + 1
  WHEN 'hour' THEN extract(hour FROM $2) WHEN 'hh' THEN extract(hour FROM $2)
  WHEN 'minute' THEN extract(minute FROM $2) WHEN 'mi' THEN extract(minute FROM $2) WHEN 'n' THEN extract(minute FROM $2)
  WHEN 'second' THEN floor(extract(second FROM $2)) WHEN 'ss' THEN floor(extract(second FROM $2)) WHEN 's' THEN floor(extract(second FROM $2))
  WHEN 'millisecond' THEN floor(extract(milliseconds FROM $2))::int % 1000 WHEN 'ms' THEN floor(extract(milliseconds FROM $2))::int % 1000
  ELSE extract(day FROM $2) END::int $f$;
CREATE OR REPLACE FUNCTION public.datename(text, timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS $f$
SELECT CASE lower($1)
  WHEN 'month' THEN (ARRAY['enero','febrero','marzo','abril','mayo','junio','julio','agosto','septiembre','octubre','noviembre','diciembre'])[extract(month FROM $2)::int]
  WHEN 'mm' THEN (ARRAY['enero','febrero','marzo','abril','mayo','junio','julio','agosto','septiembre','octubre','noviembre','diciembre'])[extract(month FROM $2)::int]
  WHEN 'weekday' THEN (ARRAY['domingo','lunes','martes','miércoles','jueves','viernes','sábado'])[extract(dow FROM $2)::int + 1]
  WHEN 'dw' THEN (ARRAY['domingo','lunes','martes','miércoles','jueves','viernes','sábado'])[extract(dow FROM $2)::int + 1]
  ELSE public.datepart($1, $2)::text END $f$;
CREATE OR REPLACE FUNCTION public.db_name() RETURNS citext LANGUAGE sql STABLE AS
  $f$SELECT coalesce((SELECT n FROM tds_meta.dbnames WHERE lower(n) = current_database() LIMIT 1), CASE WHEN current_database() = 'postgres' THEN 'master' ELSE current_database() END)::citext$f$;
CREATE OR REPLACE FUNCTION public.serverproperty(text) RETURNS text LANGUAGE sql STABLE AS $f$
SELECT CASE lower($1) WHEN 'lcid' THEN '3082' WHEN 'productversion' THEN '15.0.2000.5' WHEN 'productlevel' THEN 'RTM'
  WHEN 'edition' THEN 'Express Edition (64-bit)' WHEN 'engineedition' THEN '4' WHEN 'servername' THEN 'FENLEREN' WHEN 'machinename' THEN 'FENLEREN'
  WHEN 'collation' THEN 'Modern_Spanish_CI_AS' WHEN 'isintegratedsecurityonly' THEN '0' ELSE NULL END $f$;
CREATE OR REPLACE FUNCTION public.schema_name() RETURNS text LANGUAGE sql STABLE AS $f$SELECT 'dbo'::text$f$;
CREATE OR REPLACE FUNCTION public.user_name() RETURNS text LANGUAGE sql STABLE AS $f$SELECT 'dbo'::text$f$;
CREATE OR REPLACE FUNCTION public.suser_sname() RETURNS text LANGUAGE sql STABLE AS $f$SELECT 'sa'::text$f$;
CREATE OR REPLACE FUNCTION public.host_name() RETURNS text LANGUAGE sql STABLE AS $f$SELECT 'localhost'::text$f$;
CREATE OR REPLACE FUNCTION public.app_name() RETURNS text LANGUAGE sql STABLE AS $f$SELECT ''::text$f$;
CREATE OR REPLACE FUNCTION public.ident_current(text) RETURNS numeric LANGUAGE sql VOLATILE AS 'SELECT NULL::numeric';
CREATE OR REPLACE FUNCTION public.object_id(name text, kind text DEFAULT NULL) RETURNS integer LANGUAGE plpgsql STABLE AS $f$
DECLARE n text := lower(replace(replace(name, '[', ''), ']', '')); parts text[]; s text; o text; r oid;
BEGIN
  IF n LIKE 'tempdb.%' THEN n := regexp_replace(n, '^tempdb\.[^.]*\.', ''); END IF;
  IF n LIKE '##%' THEN RETURN to_regclass('tds_global.' || quote_ident(n))::oid::int; END IF;
  IF n LIKE '#%' THEN RETURN to_regclass('pg_temp.' || quote_ident(n))::oid::int; END IF;
  parts := string_to_array(n, '.');
  o := parts[array_length(parts, 1)];
  s := CASE WHEN array_length(parts, 1) >= 2 THEN parts[array_length(parts, 1) - 1] ELSE 'public' END;
  IF s = 'dbo' OR s = '' THEN s := 'public'; END IF;
  r := to_regclass(quote_ident(s) || '.' || quote_ident(o));
  IF r IS NOT NULL THEN RETURN r::int; END IF;
  SELECT p.oid INTO r FROM pg_proc p JOIN pg_namespace ns ON ns.oid = p.pronamespace WHERE ns.nspname = s AND p.proname = o LIMIT 1;
  IF r IS NOT NULL THEN RETURN r::int; END IF;
  SELECT c.oid INTO r FROM pg_constraint c JOIN pg_namespace ns ON ns.oid = c.connamespace WHERE ns.nspname = s AND c.conname = o LIMIT 1;
  IF r IS NOT NULL THEN RETURN r::int; END IF;
  SELECT t.oid INTO r FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid JOIN pg_namespace ns ON ns.oid = c.relnamespace WHERE ns.nspname = s AND t.tgname = o LIMIT 1;
  IF r IS NOT NULL THEN RETURN r::int; END IF;
  IF EXISTS (SELECT 1 FROM tds_meta.procs WHERE schema_name = s AND tds_meta.procs.name = o) THEN RETURN abs(hashtext(s || '.' || o)) % 1000000000 + 1000000000; END IF;
  IF EXISTS (SELECT 1 FROM tds_meta.triggers WHERE schema_name = s AND tds_meta.triggers.name = o) THEN RETURN abs(hashtext('tr' || s || '.' || o)) % 1000000000 + 1000000000; END IF;
  RETURN NULL;
END $f$;
CREATE OR REPLACE FUNCTION public.object_name(integer, integer DEFAULT NULL) RETURNS citext LANGUAGE sql STABLE AS
  'SELECT tds_meta.disp(coalesce((SELECT relname::text FROM pg_class WHERE oid = $1::oid), (SELECT conname::text FROM pg_constraint WHERE oid = $1::oid), (SELECT proname::text FROM pg_proc WHERE oid = $1::oid)))';
CREATE OR REPLACE FUNCTION public.object_schema_name(integer, integer DEFAULT NULL) RETURNS citext LANGUAGE sql STABLE AS
  'SELECT tds_meta.disp(nspname) FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE c.oid = $1::oid';
CREATE OR REPLACE FUNCTION public.col_name(integer, integer) RETURNS citext LANGUAGE sql STABLE AS
  $f$SELECT coalesce((SELECT n FROM tds_meta.names WHERE lower(n) = attname::text LIMIT 1), attname::text)::citext FROM pg_attribute WHERE attrelid = $1::oid AND attnum = $2$f$;
CREATE OR REPLACE FUNCTION public.columnproperty(integer, text, text) RETURNS integer LANGUAGE sql STABLE AS $f$
SELECT CASE lower($3) WHEN 'columnid' THEN attnum::int WHEN 'allowsnull' THEN (NOT attnotnull)::int WHEN 'isidentity' THEN (attidentity <> '')::int WHEN 'iscomputed' THEN (attgenerated <> '')::int ELSE NULL END
FROM pg_attribute WHERE attrelid = $1::oid AND attname = lower($2) AND NOT attisdropped $f$;
-- COL_LENGTH: bytes of the declared T-SQL type (kept as the column comment), NULL when there is no such column
CREATE OR REPLACE FUNCTION public.col_length(text, text) RETURNS integer LANGUAGE sql STABLE AS $f$
SELECT CASE
  WHEN d ~* 'max' THEN -1
  WHEN d ~* '^n(var)?char\s*\(' THEN 2 * substring(d FROM '\((\d+)')::int
  WHEN d ~* '^(var)?(char|binary)\s*\(' THEN substring(d FROM '\((\d+)')::int
  WHEN d ~* '^tinyint' THEN 1
  WHEN d ~* '^(numeric|decimal)' THEN CASE WHEN coalesce(substring(d FROM '\((\d+)')::int, 18) <= 9 THEN 5 WHEN coalesce(substring(d FROM '\((\d+)')::int, 18) <= 19 THEN 9
    WHEN substring(d FROM '\((\d+)')::int <= 28 THEN 13 ELSE 17 END
  WHEN d ~* '^(rowversion|timestamp|datetime|money|bigint|float)$' THEN 8
  WHEN d ~* '^date$' THEN 3
  WHEN a.attlen > 0 THEN a.attlen::int
  ELSE -1 END
FROM (SELECT a.*, coalesce(col_description(a.attrelid, a.attnum), '') AS d FROM pg_attribute a
      WHERE a.attrelid = public.object_id($1)::oid AND a.attname = lower($2) AND a.attnum > 0 AND NOT a.attisdropped) a $f$;
CREATE OR REPLACE FUNCTION public.schema_id(text DEFAULT 'dbo') RETURNS integer LANGUAGE sql STABLE AS
  $f$SELECT oid::int FROM pg_namespace WHERE nspname = CASE WHEN lower($1) = 'dbo' THEN 'public' ELSE lower($1) END$f$;
CREATE OR REPLACE FUNCTION public.db_id(text DEFAULT NULL) RETURNS integer LANGUAGE sql STABLE AS
  $f$SELECT oid::int FROM pg_database WHERE datname = coalesce(CASE WHEN lower($1) IN ('master','tempdb') THEN 'postgres' ELSE lower($1) END, current_database())$f$;
CREATE OR REPLACE FUNCTION public.quotename(text, text DEFAULT '[') RETURNS text LANGUAGE sql IMMUTABLE AS
  $f$SELECT CASE WHEN $2 = '''' THEN '''' || replace($1, '''', '''''') || '''' WHEN $2 = '"' THEN '"' || replace($1, '"', '""') || '"' ELSE '[' || replace($1, ']', ']]') || ']' END$f$;
CREATE OR REPLACE FUNCTION public.fulltextserviceproperty(text) RETURNS integer LANGUAGE sql IMMUTABLE AS 'SELECT 0';
CREATE OR REPLACE FUNCTION public.error_message() RETURNS text LANGUAGE sql AS $f$SELECT NULL::text$f$;
CREATE OR REPLACE FUNCTION public.error_number() RETURNS integer LANGUAGE sql AS $f$SELECT NULL::int$f$;

-- sys.* catalog views
CREATE OR REPLACE VIEW sys.databases AS
  SELECT coalesce((SELECT n FROM tds_meta.dbnames WHERE lower(n) = d.datname LIMIT 1), CASE WHEN d.datname = 'postgres' THEN 'master' ELSE d.datname::text END)::citext AS name,
         d.oid::int AS database_id, 0 AS state, 'ONLINE'::citext AS state_desc, 0 AS user_access, 'MULTI_USER'::citext AS user_access_desc,
         'Modern_Spanish_CI_AS'::citext AS collation_name, 150 AS compatibility_level, false AS is_read_only, false AS is_trustworthy_on
  FROM pg_database d WHERE NOT d.datistemplate;
CREATE OR REPLACE VIEW sys.schemas AS SELECT CASE WHEN nspname = 'public' THEN 'dbo'::citext ELSE tds_meta.disp(nspname) END AS name, oid::int AS schema_id, 1 AS principal_id FROM pg_namespace;
CREATE OR REPLACE VIEW sys.objects AS
  SELECT tds_meta.disp(c.relname) AS name, c.oid::int AS object_id, c.relnamespace::int AS schema_id, 0 AS parent_object_id,
         (CASE c.relkind WHEN 'v' THEN 'V' ELSE 'U' END)::citext AS type, (CASE c.relkind WHEN 'v' THEN 'VIEW' ELSE 'USER_TABLE' END)::citext AS type_desc, false AS is_ms_shipped
  FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE c.relkind IN ('r','v','p') AND n.nspname NOT IN ('pg_catalog','information_schema','tds_meta','sys','tds_is')
  UNION ALL
  SELECT tds_meta.disp(c.conname), c.oid::int, c.connamespace::int, c.conrelid::int, (CASE c.contype WHEN 'f' THEN 'F' WHEN 'p' THEN 'PK' WHEN 'u' THEN 'UQ' ELSE 'C' END)::citext,
         (CASE c.contype WHEN 'f' THEN 'FOREIGN_KEY_CONSTRAINT' WHEN 'p' THEN 'PRIMARY_KEY_CONSTRAINT' WHEN 'u' THEN 'UNIQUE_CONSTRAINT' ELSE 'CHECK_CONSTRAINT' END)::citext, false
  FROM pg_constraint c JOIN pg_namespace n ON n.oid = c.connamespace WHERE n.nspname NOT IN ('pg_catalog','information_schema','tds_meta','sys','tds_is')
  UNION ALL
  SELECT p.name::citext, public.object_id(p.schema_name || '.' || p.name), (SELECT oid::int FROM pg_namespace WHERE nspname = p.schema_name), 0, 'P'::citext, 'SQL_STORED_PROCEDURE'::citext, false FROM tds_meta.procs p
  UNION ALL
  SELECT p.proname::citext, p.oid::int, p.pronamespace::int, 0, 'FN'::citext, 'SQL_SCALAR_FUNCTION'::citext, false
  FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace WHERE n.nspname NOT IN ('pg_catalog','information_schema','tds_meta','sys','tds_is','public')
    AND p.prorettype <> 'trigger'::regtype;
CREATE OR REPLACE VIEW sys.tables AS SELECT name, object_id, schema_id, parent_object_id, type, type_desc, is_ms_shipped FROM sys.objects WHERE type = 'U';
CREATE OR REPLACE VIEW sys.views AS SELECT name, object_id, schema_id, parent_object_id, type, type_desc, is_ms_shipped FROM sys.objects WHERE type = 'V';
CREATE OR REPLACE VIEW sys.procedures AS SELECT name, object_id, schema_id, parent_object_id, type, type_desc, is_ms_shipped FROM sys.objects WHERE type = 'P';
CREATE OR REPLACE VIEW sys.columns AS
  SELECT a.attrelid::int AS object_id, coalesce((SELECT n FROM tds_meta.names WHERE lower(n) = a.attname::text LIMIT 1), a.attname::text)::citext AS name, a.attnum::int AS column_id,
         NOT a.attnotnull AS is_nullable, (a.attidentity <> '') AS is_identity, (a.attgenerated <> '') AS is_computed
  FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid WHERE a.attnum > 0 AND NOT a.attisdropped AND c.relkind IN ('r','v','p');
CREATE OR REPLACE VIEW sys.foreign_keys AS
  SELECT c.conname::citext AS name, c.oid::int AS object_id, c.connamespace::int AS schema_id, c.conrelid::int AS parent_object_id, c.confrelid::int AS referenced_object_id,
         (CASE c.confdeltype WHEN 'c' THEN 1 WHEN 'n' THEN 2 WHEN 'd' THEN 3 ELSE 0 END) AS delete_referential_action, false AS is_disabled
  FROM pg_constraint c WHERE c.contype = 'f';
CREATE OR REPLACE VIEW sys.foreign_key_columns AS
  SELECT c.oid::int AS constraint_object_id, k.i::int AS constraint_column_id, c.conrelid::int AS parent_object_id, c.conkey[k.i]::int AS parent_column_id,
         c.confrelid::int AS referenced_object_id, c.confkey[k.i]::int AS referenced_column_id
  FROM pg_constraint c CROSS JOIN LATERAL generate_subscripts(c.conkey, 1) AS k(i) WHERE c.contype = 'f';
CREATE OR REPLACE VIEW sys.triggers AS
  SELECT tds_meta.disp(t.tgname) AS name, t.oid::int AS object_id, t.tgrelid::int AS parent_id, (t.tgenabled = 'D') AS is_disabled, false AS is_ms_shipped
  FROM pg_trigger t WHERE NOT t.tgisinternal AND t.tgname NOT LIKE 'tds_%'
  UNION ALL
  SELECT tr.name::citext, public.object_id(tr.schema_name || '.' || tr.name), public.object_id(tr.table_name), tr.disabled, false FROM tds_meta.triggers tr;
CREATE OR REPLACE VIEW sys.types AS
  SELECT name::citext AS name, 0 AS system_type_id, 0 AS user_type_id, (SELECT oid::int FROM pg_namespace WHERE nspname = schema_name) AS schema_id, true AS is_table_type, true AS is_user_defined FROM tds_meta.types;
CREATE OR REPLACE VIEW sys.table_types AS SELECT * FROM sys.types;
CREATE OR REPLACE VIEW sys.indexes AS
  SELECT i.indrelid::int AS object_id, c.relname::citext AS name, i.indisunique AS is_unique, i.indisprimary AS is_primary_key, 2 AS type
  FROM pg_index i JOIN pg_class c ON c.oid = i.indexrelid;
CREATE OR REPLACE VIEW sys.messages AS
  SELECT * FROM (VALUES
    (547, 1033, 16, false, 'The %ls statement conflicted with the %ls constraint "%.*ls". The conflict occurred in database "%.*ls", table "%.*ls"%ls%.*ls%ls.'::citext),
    (547, 3082, 16, false, 'Instrucción %1!s! en conflicto con la restricción %2!s! "%3!.*ls!". El conflicto ha aparecido en la base de datos "%4!.*ls!", tabla "%5!.*ls!"%6!s!%7!.*ls!%8!s!.'::citext),
    (2627, 1033, 14, false, 'Violation of %ls constraint ''%.*ls''. Cannot insert duplicate key in object ''%.*ls''. The duplicate key value is %ls.'::citext),
    (2601, 1033, 14, false, 'Cannot insert duplicate key row in object ''%.*ls'' with unique index ''%.*ls''. The duplicate key value is %ls.'::citext)
  ) AS m(message_id, language_id, severity, is_event_logged, text);
CREATE OR REPLACE VIEW sys.syslanguages AS
  SELECT * FROM (VALUES (0::smallint, 1033, 'us_english'::citext, 'English'::citext, 7::smallint, 'mdy'::citext), (5::smallint, 3082, 'Español'::citext, 'Spanish'::citext, 1::smallint, 'dmy'::citext))
  AS l(langid, lcid, name, alias, datefirst, dateformat);
CREATE OR REPLACE VIEW sys.configurations AS SELECT * FROM (VALUES (1562, 'clr enabled'::citext, 0, 0)) AS c(configuration_id, name, value, value_in_use);
CREATE OR REPLACE VIEW sys.master_files AS SELECT 1 AS database_id, 1 AS file_id, 'master'::citext AS name, (current_setting('data_directory') || '/master.mdf')::citext AS physical_name;

CREATE OR REPLACE FUNCTION public.objectproperty(integer, text) RETURNS integer LANGUAGE sql STABLE AS $f$
SELECT CASE lower($2)
  WHEN 'isusertable' THEN (SELECT (relkind IN ('r','p'))::int FROM pg_class WHERE oid = $1::oid)
  WHEN 'isview' THEN (SELECT (relkind = 'v')::int FROM pg_class WHERE oid = $1::oid)
  WHEN 'istable' THEN (SELECT (relkind IN ('r','p'))::int FROM pg_class WHERE oid = $1::oid)
  WHEN 'isprocedure' THEN (SELECT count(*)::int FROM sys.objects WHERE object_id = $1 AND type = 'P')
  WHEN 'isscalarfunction' THEN (SELECT count(*)::int FROM pg_proc WHERE oid = $1::oid)
  WHEN 'istrigger' THEN (SELECT count(*)::int FROM pg_trigger WHERE oid = $1::oid)
  ELSE NULL END $f$;
-- INFORMATION_SCHEMA with SQL Server type names (the T-SQL type is kept as the column comment)
CREATE OR REPLACE VIEW tds_is.columns AS
  SELECT public.db_name() AS table_catalog,
         (CASE WHEN c.table_schema = 'public' THEN 'dbo' ELSE tds_meta.disp(c.table_schema) END)::citext AS table_schema,
         tds_meta.disp(c.table_name) AS table_name,
         coalesce((SELECT n FROM tds_meta.names WHERE lower(n) = c.column_name LIMIT 1), c.column_name)::citext AS column_name,
         c.ordinal_position::int AS ordinal_position, c.column_default::citext AS column_default, c.is_nullable::citext AS is_nullable,
         lower(coalesce(split_part(col_description((quote_ident(c.table_schema) || '.' || quote_ident(c.table_name))::regclass, c.ordinal_position::int), '(', 1),
           CASE c.data_type WHEN 'boolean' THEN 'bit' WHEN 'integer' THEN 'int' WHEN 'timestamp without time zone' THEN 'datetime' WHEN 'bytea' THEN 'varbinary'
             WHEN 'uuid' THEN 'uniqueidentifier' WHEN 'double precision' THEN 'float' WHEN 'text' THEN 'nvarchar' WHEN 'USER-DEFINED' THEN 'nvarchar' WHEN 'time without time zone' THEN 'time'
             ELSE c.data_type END))::citext AS data_type,
         CASE WHEN col_description((quote_ident(c.table_schema) || '.' || quote_ident(c.table_name))::regclass, c.ordinal_position::int) ~* '^n?(var)?char\s*\((\d+)\)'
              THEN substring(col_description((quote_ident(c.table_schema) || '.' || quote_ident(c.table_name))::regclass, c.ordinal_position::int) FROM '\((\d+)\)')::int
              WHEN col_description((quote_ident(c.table_schema) || '.' || quote_ident(c.table_name))::regclass, c.ordinal_position::int) ~* 'max' THEN -1
              WHEN c.data_type IN ('text','USER-DEFINED') THEN -1 ELSE NULL END AS character_maximum_length,
         c.numeric_precision::smallint AS numeric_precision, c.numeric_scale::int AS numeric_scale
  FROM information_schema.columns c WHERE c.table_schema NOT IN ('pg_catalog','information_schema','tds_meta','sys','tds_is');
CREATE OR REPLACE VIEW tds_is.tables AS
  SELECT public.db_name() AS table_catalog, (CASE WHEN table_schema = 'public' THEN 'dbo' ELSE tds_meta.disp(table_schema) END)::citext AS table_schema, tds_meta.disp(table_name) AS table_name,
         (CASE table_type WHEN 'VIEW' THEN 'VIEW' ELSE 'BASE TABLE' END)::citext AS table_type
  FROM information_schema.tables WHERE table_schema NOT IN ('pg_catalog','information_schema','tds_meta','sys','tds_is') AND table_type <> 'LOCAL TEMPORARY';
CREATE OR REPLACE VIEW tds_is.views AS SELECT table_catalog, table_schema, table_name FROM tds_is.tables WHERE table_type = 'VIEW';
CREATE OR REPLACE VIEW tds_is.schemata AS SELECT public.db_name() AS catalog_name, (CASE WHEN nspname = 'public' THEN 'dbo' ELSE nspname::text END)::citext AS schema_name FROM pg_namespace;
CREATE OR REPLACE VIEW tds_is.routines AS
  SELECT public.db_name() AS routine_catalog, schema_name::citext AS routine_schema, name::citext AS routine_name, 'PROCEDURE'::citext AS routine_type FROM tds_meta.procs
  UNION ALL SELECT public.db_name(), n.nspname::citext, p.proname::citext, 'FUNCTION'::citext FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace
  WHERE n.nspname NOT IN ('pg_catalog','information_schema','tds_meta','sys','tds_is','public') AND p.prorettype <> 'trigger'::regtype;
CREATE OR REPLACE VIEW tds_is.table_constraints AS
  SELECT public.db_name() AS constraint_catalog, n.nspname::citext AS constraint_schema, c.conname::citext AS constraint_name, cl.relname::citext AS table_name,
         (CASE c.contype WHEN 'f' THEN 'FOREIGN KEY' WHEN 'p' THEN 'PRIMARY KEY' WHEN 'u' THEN 'UNIQUE' ELSE 'CHECK' END)::citext AS constraint_type
  FROM pg_constraint c JOIN pg_namespace n ON n.oid = c.connamespace JOIN pg_class cl ON cl.oid = c.conrelid;
COMMENT ON SCHEMA tds_meta IS '@VERSION@';
""";
}

static class Errors
{
    [ThreadStatic] public static string CurrentKind;
    /// <summary>PostgreSQL error → SQL Server error number and message text.</summary>
    public static SqlError Map(PostgresException e, string db, NpgsqlConnection pg)
    {
        string table = e.TableName, schema = e.SchemaName;
        string Obj() => (schema == "public" ? "dbo" : DisplayName(schema)) + "." + DisplayName(table);
        switch (e.SqlState)
        {
            case "23505":
                {
                    string kind = ConstraintKind(pg, e.ConstraintName);
                    string key = "";
                    var m = System.Text.RegularExpressions.Regex.Match(e.Detail ?? "", @"\)=\((.*)\) already exists");
                    if (m.Success) key = "(" + m.Groups[1].Value + ")";
                    if (kind == "p" || kind == "u")
                        return new SqlError(2627, 1, 14, $"Violation of {(kind == "p" ? "PRIMARY KEY" : "UNIQUE KEY")} constraint '{DisplayName(e.ConstraintName)}'. Cannot insert duplicate key in object '{Obj()}'. The duplicate key value is {key}.");
                    string idx = e.ConstraintName ?? "";
                    if (table != null && idx.StartsWith(table + "_", StringComparison.OrdinalIgnoreCase)) idx = idx.Substring(table.Length + 1);
                    return new SqlError(2601, 1, 14, $"Cannot insert duplicate key row in object '{Obj()}' with unique index '{DisplayName(idx)}'. The duplicate key value is {key}.");
                }
            case "23503":
                {
                    // detail: Key (col)=(v) is not present in table "t".  /  Key (id)=(v) is still referenced from table "t".
                    var m = System.Text.RegularExpressions.Regex.Match(e.Detail ?? "", @"Key \((.*?)\)=\(.*\) is (not present in|still referenced from) table ""(.*)""");
                    bool parentSide = m.Success && m.Groups[2].Value.StartsWith("still");
                    string otherTable = m.Success ? m.Groups[3].Value : "";
                    string col = m.Success ? m.Groups[1].Value : "";
                    string stmt = e.InternalQuery == null ? StatementKind(e) : "INSERT";
                    if (parentSide)
                    {
                        string refCol = FkColumn(pg, e.ConstraintName, true) ?? col;
                        return new SqlError(547, 0, 16, $"The {(stmt == "UPDATE" ? "UPDATE" : "DELETE")} statement conflicted with the REFERENCE constraint \"{DisplayName(e.ConstraintName)}\". The conflict occurred in database \"{db}\", table \"{DisplayName(SchemaOf(pg, e.ConstraintName))}.{DisplayName(otherTable)}\", column '{DisplayName(refCol)}'.");
                    }
                    string pcol = FkColumn(pg, e.ConstraintName, false) ?? col;
                    return new SqlError(547, 0, 16, $"The {(stmt == "UPDATE" ? "UPDATE" : "INSERT")} statement conflicted with the FOREIGN KEY constraint \"{DisplayName(e.ConstraintName)}\". The conflict occurred in database \"{db}\", table \"{DisplayName(RefSchema(pg, e.ConstraintName) ?? schema)}.{DisplayName(otherTable)}\", column '{DisplayName(pcol)}'.");
                }
            case "23514":
                return new SqlError(547, 0, 16, $"The {StatementKind(e)} statement conflicted with the CHECK constraint \"{DisplayName(e.ConstraintName)}\". The conflict occurred in database \"{db}\", table \"{Obj()}\".");
            case "23502":
                return new SqlError(515, 2, 16, $"Cannot insert the value NULL into column '{DisplayName(e.ColumnName)}', table '{db}.{Obj()}'; column does not allow nulls. {StatementKind(e)} fails.");
            case "3B001":
                return new SqlError(6401, 1, 16, "Cannot roll back the savepoint. No transaction or savepoint of that name was found.");
            case "3F000":
                // SQL Server's error 208 text is "Invalid object name" followed by the quoted
                // name, but here PostgreSQL's own message follows a colon.
                return new SqlError(208, 1, 16, "Invalid object name: " + e.MessageText);
            case "42P01":
                {
                    var m = System.Text.RegularExpressions.Regex.Match(e.MessageText, "relation \"(.*)\" does not exist");
                    return new SqlError(208, 1, 16, $"Invalid object name '{(m.Success ? string.Join(".", m.Groups[1].Value.Split('.').Select(DisplayName)) : e.MessageText)}'.");
                }
            case "42703":
                {
                    var m = System.Text.RegularExpressions.Regex.Match(e.MessageText, "column \"?([^\" ]*)\"?");
                    string c = m.Success ? m.Groups[1].Value : e.MessageText;
                    if (c.Contains('.')) c = c.Substring(c.LastIndexOf('.') + 1);
                    return new SqlError(207, 1, 16, $"Invalid column name '{DisplayName(c)}'.");
                }
            case "42883":
                // Error 195 carries PostgreSQL's message text here, whereas SQL Server describes
                // the unrecognized function in its own wording.
                return new SqlError(195, 10, 15, e.MessageText);
            case "42P07": case "42P06": case "42710":
                {
                    var m = System.Text.RegularExpressions.Regex.Match(e.MessageText, "\"(.*)\" already exists");
                    return new SqlError(2714, 6, 16, $"There is already an object named '{(m.Success ? m.Groups[1].Value : "")}' in the database.");
                }
            case "40001":
            // The process id in the text is fixed at 51, while SQL Server reports the session
            // chosen as the victim. PostgreSQL serialization failures (40001) are reported as this
            // deadlock as well.
            case "40P01": return new SqlError(1205, 51, 13, "Transaction (Process ID 51) was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.");
            case "22012": return new SqlError(8134, 1, 16, "Divide by zero error encountered.");
            case "22001": return new SqlError(8152, 14, 16, "String or binary data would be truncated.");
            // The target type in the text is always numeric, while SQL Server's 8115 names the
            // type the expression was actually being converted to.
            case "22003": return new SqlError(8115, 2, 16, "Arithmetic overflow error converting expression to data type numeric.");
            // SQL Server's 245 text names the failing value and the target type, but here
            // PostgreSQL's message is appended instead. Date and time format errors (22007, 22008)
            // also get 245 here, where SQL Server reports a failed date conversion under its own
            // number.
            case "22P02": case "22007": case "22008": return new SqlError(245, 1, 16, "Conversion failed: " + e.MessageText);
            case "57014": return new SqlError(0, 0, 11, "Operation cancelled by user.");
            case "P0001": return new SqlError(50000, 1, 16, e.MessageText);
            case "25P02": return new SqlError(3930, 1, 16, "The current transaction cannot be committed and cannot support operations that write to the log file. Roll back the transaction.");
            // SQL Server's 102 reads "Incorrect syntax near" followed by the quoted token, but
            // here PostgreSQL's message follows a colon.
            case "42601": return new SqlError(102, 1, 15, "Incorrect syntax: " + e.MessageText);
            // Any PostgreSQL error with no mapping above becomes number 50001, with PostgreSQL's
            // text and the SQLSTATE in brackets, rather than a SQL Server error of the matching
            // kind.
            default: return new SqlError(50001, 1, 16, e.MessageText + (e.SqlState != null ? " [" + e.SqlState + "]" : ""));
        }
    }

    static string DisplayName(string n) => n == null ? "" : Translator.Names.Get(n);

    static string StatementKind(PostgresException e)
    {
        return CurrentKind ?? "INSERT";
    }

    static string ConstraintKind(NpgsqlConnection pg, string name)
    {
        try
        {
            using var cmd = new NpgsqlCommand("SELECT contype::text FROM pg_constraint WHERE conname = $1 LIMIT 1", pg);
            cmd.Parameters.Add(new NpgsqlParameter { Value = name ?? "" });
            return cmd.ExecuteScalar() as string;
        }
        catch { return null; }
    }

    static string FkColumn(NpgsqlConnection pg, string name, bool referencing)
    {
        try
        {
            using var cmd = new NpgsqlCommand(referencing
                ? "SELECT a.attname::text FROM pg_constraint c JOIN pg_attribute a ON a.attrelid = c.conrelid AND a.attnum = c.conkey[1] WHERE c.conname = $1 LIMIT 1"
                : "SELECT a.attname::text FROM pg_constraint c JOIN pg_attribute a ON a.attrelid = c.confrelid AND a.attnum = c.confkey[1] WHERE c.conname = $1 LIMIT 1", pg);
            cmd.Parameters.Add(new NpgsqlParameter { Value = name ?? "" });
            return cmd.ExecuteScalar() as string;
        }
        catch { return null; }
    }

    static string SchemaOf(NpgsqlConnection pg, string name)
    {
        try
        {
            using var cmd = new NpgsqlCommand("SELECT n.nspname::text FROM pg_constraint c JOIN pg_class t ON t.oid = c.conrelid JOIN pg_namespace n ON n.oid = t.relnamespace WHERE c.conname = $1 LIMIT 1", pg);
            cmd.Parameters.Add(new NpgsqlParameter { Value = name ?? "" });
            var s = cmd.ExecuteScalar() as string; return s == "public" ? "dbo" : s;
        }
        catch { return "dbo"; }
    }

    static string RefSchema(NpgsqlConnection pg, string name)
    {
        try
        {
            using var cmd = new NpgsqlCommand("SELECT n.nspname::text FROM pg_constraint c JOIN pg_class t ON t.oid = c.confrelid JOIN pg_namespace n ON n.oid = t.relnamespace WHERE c.conname = $1 LIMIT 1", pg);
            cmd.Parameters.Add(new NpgsqlParameter { Value = name ?? "" });
            var s = cmd.ExecuteScalar() as string; return s == "public" ? "dbo" : s;
        }
        catch { return null; }
    }
}
