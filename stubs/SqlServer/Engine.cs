// Stand-in for SQL Server: the database (catalog of the tables and procedures the schema script
// declares, kept in SQLite files) and the per-connection interpreter that runs T-SQL batches, stored
// procedures, sp_executesql, transactions and bulk inserts on SQLite.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;
using SQLitePCL;

namespace Garvilix.Stubs.SqlServer
{
    public sealed class ColumnDef
    {
        public string Name;
        public SqlType Type;
        public bool Nullable = true;
        public bool Identity;
        public bool Key;
    }

    public sealed class TableDef
    {
        public string Schema;
        public string Name;
        public List<ColumnDef> Columns = new List<ColumnDef>();
        public ColumnDef Find(string name) => Columns.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
        public string SqliteName => (Schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "main" : Translator.Quote(Schema)) + "." + Translator.Quote(Name);
    }

    /// <summary>One column of a result set as sent in COLMETADATA (and TABNAME/COLINFO in browse mode).</summary>
    public sealed class ResultColumn
    {
        public string Name;
        public SqlType Type;
        public bool Nullable = true, Identity, Updatable, Key;
        public string BaseSchema, BaseTable, BaseColumn;
    }

    /// <summary>Receives what a statement produces; the TDS layer turns it into tokens.</summary>
    public interface ISink
    {
        void Columns(IList<ResultColumn> cols, bool browse);
        void Row(object[] values);
        void Done(bool inProc, bool count, ushort curCmd, long rows);
        void End(bool proc, bool error);
        void Error(SqlError e, string proc, int line);
        void Tran(byte type, long id);
        void ReturnStatus(int value);
        void ReturnValue(int ordinal, string name, SqlType type, object value);
    }

    public sealed class Database
    {
        public readonly string FilePath;
        public readonly string Name;
        public readonly Dictionary<string, TableDef> Tables = new Dictionary<string, TableDef>(StringComparer.OrdinalIgnoreCase);
        public readonly Dictionary<string, ProcDef> Procs = new Dictionary<string, ProcDef>(StringComparer.OrdinalIgnoreCase);
        public readonly List<string> Schemas = new List<string>();
        public bool Trace;

        public Database(string filePath, string name)
        {
            FilePath = filePath;
            Name = name;
            foreach (var f in new[] { filePath, filePath + "-wal", filePath + "-shm" }) if (File.Exists(f)) File.Delete(f);
        }

        string SchemaFile(string schema) => FilePath + "." + schema + ".db";

        public TableDef FindTable(string schema, string name)
        {
            Tables.TryGetValue((string.IsNullOrEmpty(schema) || schema.Equals("main", StringComparison.OrdinalIgnoreCase) ? "dbo" : schema) + "." + name, out var t);
            return t;
        }

        public SqliteConnection Open()
        {
            var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = FilePath, Pooling = false, DefaultTimeout = 120 }.ToString());
            c.Open();
            // With synchronous=OFF SQLite does not wait for writes to reach the disk, so a crash
            // can lose committed work that SQL Server would keep.
            Exec(c, "PRAGMA busy_timeout=120000; PRAGMA journal_mode=WAL; PRAGMA synchronous=OFF; PRAGMA recursive_triggers=OFF");
            lock (Schemas) foreach (var s in Schemas) Attach(c, s);
            Register(c);
            return c;
        }

        public void AddSchema(SqliteConnection c, string schema)
        {
            lock (Schemas)
            {
                if (schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) || Schemas.Contains(schema, StringComparer.OrdinalIgnoreCase)) return;
                string f = SchemaFile(schema);
                foreach (var x in new[] { f, f + "-wal", f + "-shm" }) if (File.Exists(x)) File.Delete(x);
                Schemas.Add(schema);
                Attach(c, schema);
            }
        }

        void Attach(SqliteConnection c, string schema)
        {
            Exec(c, "ATTACH DATABASE '" + SchemaFile(schema).Replace("'", "''") + "' AS " + Translator.Quote(schema) + "; PRAGMA " + Translator.Quote(schema) + ".journal_mode=WAL; PRAGMA " + Translator.Quote(schema) + ".synchronous=OFF");
        }

        public static void Exec(SqliteConnection c, string sql)
        {
            int rc = raw.sqlite3_exec(c.Handle, sql, out string err);
            if (rc != raw.SQLITE_OK) throw Session.MapError(rc, err ?? raw.sqlite3_errmsg(c.Handle).utf8_to_string());
        }

        /// <summary>The T-SQL functions the translation maps to (GETDATE, NEWID, DATEADD ...) and the datetime normaliser.</summary>
        static void Register(SqliteConnection c)
        {
            c.CreateFunction("getdate", () => Values.FormatDate(DateTime.Now));
            c.CreateFunction("getutcdate", () => Values.FormatDate(DateTime.UtcNow));
            c.CreateFunction("newid", () => Guid.NewGuid().ToString());
            c.CreateFunction<object, object>("dtnorm", v => IsNull(v) ? null : Values.Coerce(v, SqlType.DateTime), true);
            c.CreateFunction<object, object>("dtnorm2", v => IsNull(v) ? null : Values.Coerce(v, new SqlType(SqlKind.DateTime2, 0, 0, 7)), true);
            c.CreateFunction<object, object>("dtdate", v => IsNull(v) ? null : Values.Coerce(v, new SqlType(SqlKind.Date)), true);
            c.CreateFunction<object, object>("toguid", v => IsNull(v) ? null : Values.Coerce(v, SqlType.Guid), true);
            c.CreateFunction<object, object>("tobit", v => IsNull(v) ? null : Values.Coerce(v, SqlType.Bit), true);
            c.CreateFunction<object, object>("len", v => IsNull(v) ? null : (object)(long)Convert.ToString(v, CultureInfo.InvariantCulture).TrimEnd(' ').Length, true);
            // CHARINDEX is always case-insensitive here, whatever the collation; SQL Server
            // follows the collation of its arguments.
            c.CreateFunction<object, object, object>("charindex", (a, b) => IsNull(a) || IsNull(b) ? null : (object)(long)(Str(b).IndexOf(Str(a), StringComparison.OrdinalIgnoreCase) + 1), true);
            c.CreateFunction<object, object>("year", v => IsNull(v) ? null : (object)(long)Date(v).Year, true);
            c.CreateFunction<object, object>("month", v => IsNull(v) ? null : (object)(long)Date(v).Month, true);
            c.CreateFunction<object, object>("day", v => IsNull(v) ? null : (object)(long)Date(v).Day, true);
            c.CreateFunction<string, object, object, object>("dateadd", (part, n, d) => IsNull(n) || IsNull(d) ? null : Values.FormatDate(DateAdd(part, Convert.ToDouble(n, CultureInfo.InvariantCulture), Date(d))), true);
            c.CreateFunction<string, object, object, object>("datediff", (part, a, b) => IsNull(a) || IsNull(b) ? null : (object)DateDiff(part, Date(a), Date(b)), true);
            c.CreateFunction<string, object, object>("datepart", (part, d) => IsNull(d) ? null : (object)DatePart(part, Date(d)), true);
        }

        static bool IsNull(object v) => v == null || v is DBNull;
        static string Str(object v) => Convert.ToString(v, CultureInfo.InvariantCulture);
        static DateTime Date(object v) => (DateTime)Values.FromStorage(v, new SqlType(SqlKind.DateTime2));

        /// <summary>
        /// SQL Server truncates a fractional number for every date part, but here only year and
        /// month truncate: DATEADD(day, 1.5, d) adds a day and a half. Parts not listed, such as
        /// quarter, dayofyear or weekday, fall to days, so DATEADD(quarter, 1, d) adds one day, not
        /// three months.
        /// </summary>
        static DateTime DateAdd(string part, double n, DateTime d)
        {
            switch (part)
            {
                case "year": case "yy": case "yyyy": return d.AddYears((int)n);
                case "month": case "mm": case "m": return d.AddMonths((int)n);
                case "week": case "wk": case "ww": return d.AddDays(7 * n);
                case "hour": case "hh": return d.AddHours(n);
                case "minute": case "mi": case "n": return d.AddMinutes(n);
                case "second": case "ss": case "s": return d.AddSeconds(n);
                case "millisecond": case "ms": return d.AddMilliseconds(n);
                default: return d.AddDays(n);
            }
        }

        /// <summary>
        /// hour and second count elapsed whole units, not boundaries crossed as in SQL Server: from
        /// 10:59 to 11:01 DATEDIFF(hour) gives 0 here and 1 there. week, quarter and other parts
        /// not listed count days.
        /// </summary>
        static long DateDiff(string part, DateTime a, DateTime b)
        {
            switch (part)
            {
                case "year": case "yy": case "yyyy": return b.Year - a.Year;
                case "month": case "mm": case "m": return (b.Year - a.Year) * 12 + b.Month - a.Month;
                case "hour": case "hh": return (long)Math.Floor((b - a).TotalHours);
                case "minute": case "mi": case "n": return (long)(new DateTime(b.Year, b.Month, b.Day, b.Hour, b.Minute, 0) - new DateTime(a.Year, a.Month, a.Day, a.Hour, a.Minute, 0)).TotalMinutes;
                case "second": case "ss": case "s": return (long)(b - a).TotalSeconds;
                case "millisecond": case "ms": return (long)(b - a).TotalMilliseconds;
                default: return (long)(b.Date - a.Date).TotalDays;
            }
        }

        static long DatePart(string part, DateTime d)
        {
            switch (part)
            {
                case "year": case "yy": case "yyyy": return d.Year;
                case "month": case "mm": case "m": return d.Month;
                case "hour": case "hh": return d.Hour;
                case "minute": case "mi": case "n": return d.Minute;
                case "second": case "ss": case "s": return d.Second;
                // weekday numbers Sunday as 1 and ignores SET DATEFIRST.
                case "weekday": case "dw": return (long)d.DayOfWeek + 1;
                // Parts not listed, such as dayofyear, quarter or week, return the day of the
                // month, unlike SQL Server.
                default: return d.Day;
            }
        }

        /// <summary>Loads a T-SQL script: batches separated by GO lines, each run like a client batch.</summary>
        public int LoadScript(string path)
        {
            var text = File.ReadAllText(path);
            // A count after GO is matched but ignored: the batch runs once, where sqlcmd would
            // repeat it.
            var batches = Regex.Split(text, @"^[ \t]*GO[ \t]*(?:\d+)?[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline | RegexOptions.IgnoreCase);
            int errors = 0, lineOffset = 0;
            var sink = new LogSink(path);
            using (var conn = Open())
            {
                var s = new Session(this, conn, sink);
                foreach (var b in batches)
                {
                    sink.LineOffset = lineOffset;
                    if (b.Trim().Length > 0) s.ExecuteBatch(b);
                    lineOffset += b.Count(ch => ch == '\n');
                }
                errors = sink.Errors;
            }
            return errors;
        }

        sealed class LogSink : ISink
        {
            readonly string file;
            public int Errors, LineOffset;
            public LogSink(string f) { file = f; }
            public void Columns(IList<ResultColumn> cols, bool browse) { }
            public void Row(object[] values) { }
            public void Done(bool inProc, bool count, ushort curCmd, long rows) { }
            public void End(bool proc, bool error) { }
            public void Error(SqlError e, string proc, int line) { Errors++; Console.Error.WriteLine("{0}({1}): error {2}: {3}", file, line + LineOffset, e.Number, e.Message); }
            public void Tran(byte type, long id) { }
            public void ReturnStatus(int value) { }
            public void ReturnValue(int ordinal, string name, SqlType type, object value) { }
        }

        #region DDL

        /// <summary>CREATE TABLE: records the T-SQL column types/keys/identity in the catalog and creates the SQLite table.</summary>
        public void CreateTable(Session s, List<Tok> toks)
        {
            int i = 2;
            var parts = new List<string>();
            while (!toks[i].IsOp("(")) { if (toks[i].IsName) parts.Add(toks[i].Text); i++; }
            string name = parts[^1];
            string schema = parts.Count > 1 ? parts[^2] : "dbo";
            bool temp = name.StartsWith("#");
            if (!temp) AddSchema(s.Conn, schema);
            var td = new TableDef { Schema = schema, Name = name };
            var pk = new List<string>();
            var uniques = new List<List<string>>();
            var defaults = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            var notNull = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            foreach (var def in SplitTop(toks, i + 1, toks.Count - 1))
            {
                int j = 0;
                if (def[j].Is("CONSTRAINT")) j += 2;
                if (def[j].Is("PRIMARY")) { pk.AddRange(NamesInParens(def, j)); continue; }
                if (def[j].Is("UNIQUE")) { uniques.Add(NamesInParens(def, j)); continue; }
                // FOREIGN KEY, CHECK and table-level INDEX clauses are dropped, so none of them is
                // enforced or created.
                if (def[j].Is("FOREIGN") || def[j].Is("CHECK") || def[j].Is("INDEX")) continue;
                var col = new ColumnDef { Name = def[0].Text };
                j = 1;
                var targs = new List<string>();
                string tname = def[j++].Text;
                if (j < def.Count && def[j].IsOp("(")) { j++; while (!def[j].IsOp(")")) { if (!def[j].IsOp(",")) targs.Add(def[j].Text); j++; } j++; }
                col.Type = SqlType.Parse(tname, targs.ToArray()) ?? throw new SqlError(2715, "Column, parameter, or variable #" + (td.Columns.Count + 1) + ": Cannot find data type " + tname + ".");
                while (j < def.Count)
                {
                    Tok k = def[j];
                    // IDENTITY seed and increment are skipped; the column becomes an SQLite
                    // autoincrement rowid, so generated values start at 1 and step by 1 whatever
                    // was declared.
                    if (k.Is("IDENTITY")) { col.Identity = true; col.Nullable = false; j++; if (j < def.Count && def[j].IsOp("(")) j = Skip(def, j); continue; }
                    if (k.Is("NOT") && j + 1 < def.Count && def[j + 1].Is("NULL")) { col.Nullable = false; notNull.Add(col.Name); j += 2; continue; }
                    if (k.Is("NULL")) { j++; continue; }
                    if (k.Is("PRIMARY")) { pk.Add(col.Name); j += 2; continue; }
                    if (k.Is("UNIQUE")) { uniques.Add(new List<string> { col.Name }); j++; continue; }
                    if (k.Is("CONSTRAINT") || k.Is("COLLATE")) { j += 2; continue; }
                    if (k.Is("DEFAULT"))
                    {
                        j++;
                        int st = j;
                        if (def[j].IsOp("(")) j = Skip(def, j);
                        else { if (def[j].IsOp("-")) j++; j++; }
                        defaults[col.Name] = s.Translate(def.GetRange(st, j - st));
                        continue;
                    }
                    // Column-level CHECK and REFERENCES clauses are skipped and not enforced.
                    if ((k.Is("CHECK") || k.Is("REFERENCES") || k.Is("FOREIGN")) )
                    {
                        j++;
                        while (j < def.Count && !def[j].IsOp("(")) j++;
                        if (j < def.Count) j = Skip(def, j);
                        continue;
                    }
                    j++;
                }
                td.Columns.Add(col);
            }
            foreach (var k in pk) { var c = td.Find(k); if (c != null) { c.Key = true; c.Nullable = false; } }
            var identity = td.Columns.FirstOrDefault(c => c.Identity);
            var sb = new StringBuilder("CREATE ");
            if (temp) sb.Append("TEMP ");
            sb.Append("TABLE ").Append(temp ? Translator.Quote(name) : td.SqliteName).Append(" (");
            bool first = true;
            foreach (var c in td.Columns)
            {
                if (!first) sb.Append(", ");
                first = false;
                sb.Append(Translator.Quote(c.Name)).Append(' ');
                if (c.Identity) { sb.Append("INTEGER PRIMARY KEY AUTOINCREMENT"); continue; }
                sb.Append(c.Type.SqliteDecl);
                // A declared COLLATE is skipped; every string and guid column gets SQLite NOCASE
                // instead, which folds only ASCII letters, so a case-sensitive collation is not
                // honoured and non-ASCII letters compare case-sensitively.
                if (c.Type.IsString || c.Type.Kind == SqlKind.Guid) sb.Append(" COLLATE NOCASE");
                if (!c.Nullable) sb.Append(" NOT NULL");
                if (defaults.TryGetValue(c.Name, out var dflt)) sb.Append(" DEFAULT (").Append(dflt).Append(')');
            }
            // The identity column is always SQLite's primary key, even when not declared as one; a
            // different declared primary key then becomes only a UNIQUE constraint.
            if (pk.Count > 0 && !(identity != null && pk.Count == 1 && pk[0].Equals(identity.Name, StringComparison.OrdinalIgnoreCase)))
                sb.Append(identity != null ? ", UNIQUE (" : ", PRIMARY KEY (").Append(string.Join(", ", pk.Select(Translator.Quote))).Append(')');
            foreach (var u in uniques) sb.Append(", UNIQUE (").Append(string.Join(", ", u.Select(Translator.Quote))).Append(')');
            sb.Append(')');
            Exec(s.Conn, sb.ToString());
            if (temp) return;
            var dates = td.Columns.Where(c => c.Type.IsDate && !c.Identity).ToList();
            if (dates.Count > 0)
            {
                string prefix = schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "main." : Translator.Quote(schema) + ".";
                string set = string.Join(", ", dates.Select(c => Translator.Quote(c.Name) + " = " + (c.Type.Kind == SqlKind.Date ? "dtdate(" : c.Type.Kind == SqlKind.DateTime2 ? "dtnorm2(" : "dtnorm(") + Translator.Quote(c.Name) + ")"));
                string upd = "UPDATE " + Translator.Quote(name) + " SET " + set + " WHERE rowid = NEW.rowid; END";
                Exec(s.Conn, "CREATE TRIGGER " + prefix + Translator.Quote("dtins_" + name) + " AFTER INSERT ON " + Translator.Quote(name) + " BEGIN " + upd);
                Exec(s.Conn, "CREATE TRIGGER " + prefix + Translator.Quote("dtupd_" + name) + " AFTER UPDATE OF " + string.Join(", ", dates.Select(c => Translator.Quote(c.Name))) + " ON " + Translator.Quote(name) + " BEGIN " + upd);
            }
            lock (Tables) Tables[schema + "." + name] = td;
        }

        static int Skip(List<Tok> t, int open)
        {
            int d = 0, j = open;
            do { if (t[j].IsOp("(")) d++; else if (t[j].IsOp(")")) d--; j++; } while (d > 0 && j < t.Count);
            return j;
        }

        static List<string> NamesInParens(List<Tok> def, int from)
        {
            int j = from;
            while (!def[j].IsOp("(")) j++;
            var r = new List<string>();
            for (j++; !def[j].IsOp(")"); j++)
                if (def[j].IsName && !def[j].Is("ASC") && !def[j].Is("DESC")) r.Add(def[j].Text);
            return r;
        }

        static List<List<Tok>> SplitTop(List<Tok> t, int a, int b)
        {
            var r = new List<List<Tok>>();
            var cur = new List<Tok>();
            int d = 0;
            for (int i = a; i < b; i++)
            {
                if (t[i].IsOp("(")) d++;
                else if (t[i].IsOp(")")) d--;
                if (d == 0 && t[i].IsOp(",")) { if (cur.Count > 0) r.Add(cur); cur = new List<Tok>(); continue; }
                cur.Add(t[i]);
            }
            if (cur.Count > 0) r.Add(cur);
            return r;
        }

        /// <summary>CREATE [UNIQUE] [NON]CLUSTERED INDEX name ON table (cols) [INCLUDE ...] [WITH ...]: a SQLite index on the columns.</summary>
        public void CreateIndex(Session s, List<Tok> toks)
        {
            bool unique = toks.Any(x => x.Is("UNIQUE"));
            int on = toks.FindIndex(x => x.Is("ON"));
            string ixName = toks[on - 1].Text;
            var parts = new List<string>();
            int i = on + 1;
            while (!toks[i].IsOp("(")) { if (toks[i].IsName) parts.Add(toks[i].Text); i++; }
            string table = parts[^1], schema = parts.Count > 1 ? parts[^2] : "dbo";
            var cols = NamesInParens(toks, i);
            string prefix = schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "main." : Translator.Quote(schema) + ".";
            // CLUSTERED, INCLUDE, WITH options and any filter are ignored, and the SQLite index is
            // named ix_<table>_<name>, not as declared.
            Exec(s.Conn, "CREATE " + (unique ? "UNIQUE " : "") + "INDEX " + prefix + Translator.Quote("ix_" + table + "_" + ixName) + " ON " + Translator.Quote(table) + " (" + string.Join(", ", cols.Select(Translator.Quote)) + ")");
        }

        /// <summary>ALTER TABLE t ADD [CONSTRAINT x] PRIMARY KEY (...) | ADD column type; other forms are ignored.</summary>
        public void AlterTable(Session s, List<Tok> toks)
        {
            int i = 2;
            var parts = new List<string>();
            while (i < toks.Count && (toks[i].IsName || toks[i].IsOp(".")) && !toks[i].Is("ADD") && !toks[i].Is("WITH")) { if (toks[i].IsName) parts.Add(toks[i].Text); i++; }
            var td = FindTable(parts.Count > 1 ? parts[^2] : "dbo", parts[^1]) ?? throw new SqlError(4902, "Cannot find the object \"" + parts[^1] + "\" because it does not exist or you do not have permissions.");
            while (i < toks.Count && !toks[i].Is("ADD")) i++;
            if (i >= toks.Count) return;
            i++;
            if (toks[i].Is("CONSTRAINT")) i += 2;
            if (toks[i].Is("PRIMARY") || toks[i].Is("UNIQUE"))
            {
                var cols = NamesInParens(toks, i);
                if (toks[i].Is("PRIMARY")) foreach (var c in cols) { var cd = td.Find(c); if (cd != null) { cd.Key = true; cd.Nullable = false; } }
                string prefix = td.Schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "main." : Translator.Quote(td.Schema) + ".";
                // The primary key becomes a unique index; the columns are made NOT NULL only in
                // the catalog, so existing or later NULLs are not rejected as SQL Server would
                // reject them.
                Exec(s.Conn, "CREATE UNIQUE INDEX " + prefix + Translator.Quote("pk_" + td.Name + "_" + string.Join("_", cols)) + " ON " + Translator.Quote(td.Name) + " (" + string.Join(", ", cols.Select(Translator.Quote)) + ")");
                return;
            }
            if (toks[i].IsName && i + 1 < toks.Count && toks[i + 1].IsName && !toks[i].Is("DEFAULT") && !toks[i].Is("FOREIGN") && !toks[i].Is("CHECK"))
            {
                var targs = new List<string>();
                int j = i + 2;
                if (j < toks.Count && toks[j].IsOp("(")) { j++; while (!toks[j].IsOp(")")) { if (!toks[j].IsOp(",")) targs.Add(toks[j].Text); j++; } }
                // Only the name and type of an added column are used; NOT NULL, DEFAULT and
                // IDENTITY after them are ignored.
                var col = new ColumnDef { Name = toks[i].Text, Type = SqlType.Parse(toks[i + 1].Text, targs.ToArray()) };
                Exec(s.Conn, "ALTER TABLE " + td.SqliteName + " ADD COLUMN " + Translator.Quote(col.Name) + " " + col.Type.SqliteDecl + (col.Type.IsString || col.Type.Kind == SqlKind.Guid ? " COLLATE NOCASE" : ""));
                td.Columns.Add(col);
                return;
            }
            // Every other ALTER TABLE form (DROP, ALTER COLUMN, ADD DEFAULT or FOREIGN KEY) does
            // nothing, without an error.
            if (Trace) Console.Error.WriteLine("ALTER TABLE ignored: " + string.Join(" ", toks));
        }

        #endregion
    }

    /// <summary>The state of one client connection and the interpreter that runs its statements.</summary>
    public sealed class Session
    {
        public readonly Database Db;
        public readonly SqliteConnection Conn;
        public ISink Sink;
        public bool FmtOnly, Browse, NoCount;
        public int TranCount;
        bool sqliteTx;
        long tranId;
        static long lastTranId;
        long rowCount;
        SqlError lastError;
        readonly Translator translator;

        public string PendingBulkTable;

        sealed class Variable { public SqlType Type; public object Value; }

        sealed class Frame
        {
            public Dictionary<string, Variable> Vars = new Dictionary<string, Variable>(StringComparer.OrdinalIgnoreCase);
            public bool InProc;
            public string Proc = "";
            public long? Return;
        }

        enum Flow { Next, Return, Break, Continue }

        public Session(Database db, SqliteConnection conn, ISink sink)
        {
            Db = db; Conn = conn; Sink = sink;
            translator = new Translator(Global);
        }

        public string Translate(List<Tok> expr) => translator.Expr(expr);

        string Global(string name)
        {
            switch (name)
            {
                case "ROWCOUNT": return rowCount.ToString(CultureInfo.InvariantCulture);
                case "TRANCOUNT": return TranCount.ToString(CultureInfo.InvariantCulture);
                // last_insert_rowid also changes on inserts into tables without an identity
                // column, unlike SQL Server's @@IDENTITY.
                case "IDENTITY": return "last_insert_rowid()";
                // @@ERROR is always 0 and @@SPID always 51 on every connection; unknown globals
                // give NULL.
                case "ERROR": return "0";
                case "SPID": return "51";
                case "VERSION": return "'Microsoft SQL Server 2012 (stand-in on SQLite)'";
                case "SERVERNAME": return "'127.0.0.1'";
                default: return "NULL";
            }
        }

        /// <summary>Resets the session as sp_reset_connection does for a pooled connection.</summary>
        public void Reset(bool keepTransaction)
        {
            // Only these flags and the open transaction are reset; temporary tables created on the
            // connection survive, which sp_reset_connection in SQL Server drops.
            FmtOnly = Browse = NoCount = false;
            PendingBulkTable = null;
            if (!keepTransaction && TranCount > 0) { TranCount = 0; if (sqliteTx) { Database.Exec(Conn, "ROLLBACK"); sqliteTx = false; } }
        }

        #region entry points

        public void ExecuteBatch(string text)
        {
            var f = new Frame();
            bool error = false;
            try
            {
                var b = Parser.ParseBatch(text);
                // Any error ends the whole batch here, while SQL Server continues after many
                // statement-level errors such as a duplicate key.
                Run(b, f);
            }
            catch (SqlError e) { error = true; Sink.Error(e, e.Data["proc"] as string ?? "", e.Data["line"] as int? ?? 1); }
            catch (Exception e) { error = true; Sink.Error(Internal(e), "", 1); }
            Sink.End(false, error);
        }

        /// <summary>One RPC call: sp_executesql (ProcID 10 or by name), the metadata procedures SqlClient calls, or a stored procedure.</summary>
        public void ExecuteRpc(string name, List<RpcParam> ps)
        {
            bool error = false;
            int status = 0;
            var outs = new List<(int Ordinal, RpcParam P, SqlType Type, object Value)>();
            try
            {
                var (schema, proc) = SplitName(name);
                // Besides stored procedures, only these names are handled over RPC; sp_prepare,
                // sp_execute and other system procedures give error 2812.
                switch (proc.ToLowerInvariant())
                {
                    case "sp_executesql":
                        ExecuteSql(ps, outs);
                        break;
                    case "sp_procedure_params_100_managed":
                    case "sp_procedure_params_managed":
                        ProcedureParams(ps);
                        break;
                    case "sp_tablecollations_100":
                    case "sp_tablecollations_90":
                        TableCollations(Convert.ToString(ps.FirstOrDefault()?.Value));
                        break;
                    default:
                        {
                            var pd = FindProc(schema, proc);
                            var args = ps.Select(p => (p.Name, Values.ToStorage(p.Value), p.ByRef, p.IsDefault)).ToList();
                            var (ret, vars) = CallProc(pd, args, null);
                            status = ret;
                            for (int i = 0; i < ps.Count; i++)
                            {
                                if (!ps[i].ByRef) continue;
                                var pdef = string.IsNullOrEmpty(ps[i].Name) ? (i < pd.Params.Count ? pd.Params[i] : null) : pd.Params.FirstOrDefault(x => string.Equals(x.Name, ps[i].Name, StringComparison.OrdinalIgnoreCase));
                                if (pdef != null && vars.TryGetValue(pdef.Name, out var v)) outs.Add((i, ps[i], v.Type, Values.FromStorage(v.Value, v.Type)));
                            }
                            break;
                        }
                }
            }
            catch (SqlError e) { error = true; Sink.Error(e, e.Data["proc"] as string ?? name, e.Data["line"] as int? ?? 1); }
            catch (Exception e) { error = true; Sink.Error(Internal(e), name, 1); }
            Sink.ReturnStatus(status);
            foreach (var o in outs) Sink.ReturnValue(o.Ordinal, o.P.Name, o.Type, o.Value);
            Sink.End(true, error);
        }

        /// <summary>A fault of this stand-in (an unsupported construct) reaches the client as an error, not a dropped connection.</summary>
        SqlError Internal(Exception e)
        {
            Console.Error.WriteLine("stand-in internal error: " + e);
            return new SqlError(50000, "SQL Server stand-in: " + e.GetType().Name + ": " + e.Message);
        }

        static (string Schema, string Name) SplitName(string name)
        {
            var toks = Lexer.Lex(name).Where(t => t.IsName).Select(t => t.Text).ToList();
            if (toks.Count == 0) throw new SqlError(2812, "Could not find stored procedure ''.");
            return (toks.Count > 1 ? toks[^2] : "dbo", toks[^1]);
        }

        ProcDef FindProc(string schema, string name)
        {
            if (Db.Procs.TryGetValue(Keys.Proc(schema, name), out var pd)) return pd;
            throw new SqlError(2812, "Could not find stored procedure '" + name + "'.");
        }

        void ExecuteSql(List<RpcParam> ps, List<(int, RpcParam, SqlType, object)> outs)
        {
            string text = Convert.ToString(ps.Count > 0 ? ps[0].Value : null) ?? "";
            var f = new Frame { InProc = true, Proc = "sp_executesql" };
            var decls = new List<ParamDef>();
            string d = ps.Count > 1 ? ps[1].Value as string : null;
            if (d != null && d.Trim().Length > 0) decls = ParseParamDecls(Lexer.Lex(d));
            for (int i = 0; i < decls.Count; i++)
            {
                var pd = decls[i];
                var arg = ps.Skip(2).FirstOrDefault(p => string.Equals(p.Name, pd.Name, StringComparison.OrdinalIgnoreCase)) ?? (i + 2 < ps.Count && string.IsNullOrEmpty(ps[i + 2].Name) ? ps[i + 2] : null);
                if (arg == null && !pd.Output) throw new SqlError(8178, "The parameterized query '(" + d + ")' expects the parameter '" + pd.Name + "', which was not supplied.");
                f.Vars[pd.Name] = new Variable { Type = pd.Type, Value = Values.Coerce(arg?.Value, pd.Type) };
            }
            Run(Parser.ParseBatch(text), f);
            for (int i = 2; i < ps.Count; i++)
                if (ps[i].ByRef && f.Vars.TryGetValue(ps[i].Name ?? "", out var v)) outs.Add((i, ps[i], v.Type, Values.FromStorage(v.Value, v.Type)));
        }

        static List<ParamDef> ParseParamDecls(List<Tok> toks)
        {
            var r = new List<ParamDef>();
            for (int i = 0; i < toks.Count; i++)
            {
                if (toks[i].Kind != TokKind.Var) continue;
                var pd = new ParamDef { Name = toks[i].Text };
                int j = i + 1;
                if (toks[j].Is("AS")) j++;
                var typeToks = new List<Tok> { toks[j++] };
                if (toks[j].IsOp("(")) { while (!toks[j].IsOp(")")) typeToks.Add(toks[j++]); typeToks.Add(toks[j++]); }
                pd.Type = Translator.TypeOf(typeToks);
                while (j < toks.Count && !toks[j].IsOp(",") && toks[j].Kind != TokKind.Eof) { if (toks[j].Is("OUTPUT") || toks[j].Is("OUT")) pd.Output = true; j++; }
                r.Add(pd);
                i = j;
            }
            return r;
        }

        /// <summary>The result of [sys].[sp_procedure_params_100_managed] that SqlCommandBuilder.DeriveParameters reads.</summary>
        void ProcedureParams(List<RpcParam> ps)
        {
            string procName = Convert.ToString(ps.FirstOrDefault(p => string.Equals(p.Name, "@procedure_name", StringComparison.OrdinalIgnoreCase))?.Value ?? ps.FirstOrDefault()?.Value);
            string schema = Convert.ToString(ps.FirstOrDefault(p => string.Equals(p.Name, "@procedure_schema", StringComparison.OrdinalIgnoreCase))?.Value) ?? "dbo";
            if (string.IsNullOrEmpty(schema)) schema = "dbo";
            var nv = new SqlType(SqlKind.NVarChar, 128);
            var sm = new SqlType(SqlKind.SmallInt);
            var cols = new List<ResultColumn>();
            void Col(string n, SqlType t) => cols.Add(new ResultColumn { Name = n, Type = t });
            Col("PROCEDURE_CATALOG", nv); Col("PROCEDURE_SCHEMA", nv); Col("PROCEDURE_NAME", nv); Col("PARAMETER_NAME", nv);
            Col("ORDINAL_POSITION", SqlType.Int); Col("PARAMETER_TYPE", sm); Col("MANAGED_DATA_TYPE", sm); Col("CHARACTER_MAXIMUM_LENGTH", SqlType.Int);
            Col("NUMERIC_PRECISION", sm); Col("NUMERIC_SCALE", sm); Col("TYPE_CATALOG_NAME", nv); Col("TYPE_SCHEMA_NAME", nv); Col("TYPE_NAME", nv);
            Col("XML_CATALOGNAME", nv); Col("XML_SCHEMANAME", nv); Col("XML_SCHEMACOLLECTIONNAME", nv); Col("SS_DATETIME_PRECISION", SqlType.Int);
            Sink.Columns(cols, false);
            Db.Procs.TryGetValue(Keys.Proc(schema, procName ?? ""), out var pd);
            long n = 0;
            if (pd != null)
            {
                Sink.Row(new object[] { Db.Name, pd.Schema, pd.Name, "@RETURN_VALUE", 0, (short)4, (short)8, null, (short)10, (short)0, null, null, "int", null, null, null, null });
                n++;
                int ord = 1;
                foreach (var p in pd.Params)
                {
                    var t = p.Type;
                    object len = t.IsString || t.Kind == SqlKind.VarBinary || t.Kind == SqlKind.Binary ? (object)t.Length : null;
                    object prec = t.Kind == SqlKind.Decimal ? (object)(short)t.Precision : null;
                    object scale = t.Kind == SqlKind.Decimal ? (object)(short)t.Scale : null;
                    object dtp = t.Kind == SqlKind.DateTime2 ? (object)(int)t.Scale : null;
                    Sink.Row(new object[] { Db.Name, pd.Schema, pd.Name, p.Name, ord++, (short)(p.Output ? 2 : 1), t.SqlDbType, len, prec, scale, null, null, t.TypeName, null, null, null, dtp });
                    n++;
                }
            }
            Sink.Done(true, true, 0xC1, n);
        }

        /// <summary>The collation rows SqlBulkCopy asks for (one per column; no collation names, so none is forced).</summary>
        void TableCollations(string table)
        {
            var (schema, name) = SplitName(table ?? "");
            var td = Db.FindTable(schema, name) ?? throw new SqlError(208, "Invalid object name '" + table + "'.");
            var cols = new List<ResultColumn>
            {
                new ResultColumn { Name = "colid", Type = SqlType.Int },
                new ResultColumn { Name = "name", Type = new SqlType(SqlKind.NVarChar, 128) },
                new ResultColumn { Name = "tds_collation", Type = new SqlType(SqlKind.VarBinary, 5) },
                new ResultColumn { Name = "collation", Type = new SqlType(SqlKind.NVarChar, 128) },
            };
            Sink.Columns(cols, false);
            int id = 1;
            foreach (var c in td.Columns) Sink.Row(new object[] { id++, c.Name, null, null });
            Sink.Done(true, true, 0xC1, td.Columns.Count);
        }

        #endregion

        #region transactions

        public void BeginTran()
        {
            if (TranCount++ == 0)
            {
                tranId = System.Threading.Interlocked.Increment(ref lastTranId);
                Sink.Tran(8, tranId);
            }
        }

        public void Commit()
        {
            if (TranCount == 0) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            if (--TranCount == 0)
            {
                if (sqliteTx) { sqliteTx = false; Database.Exec(Conn, "COMMIT"); }
                Sink.Tran(9, tranId);
            }
        }

        public void Rollback()
        {
            if (TranCount == 0) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            TranCount = 0;
            if (sqliteTx) { sqliteTx = false; Database.Exec(Conn, "ROLLBACK"); }
            Sink.Tran(10, tranId);
        }

        /// <summary>
        /// A client transaction starts the SQLite transaction at its first write, so reads before it see committed data
        /// (read committed). The begin is deferred: the write locks only the database file (dbo or PrC) it touches, so an
        /// open PrC transaction does not block the dbo writes of other connections.
        /// </summary>
        void BeforeWrite()
        {
            if (TranCount > 0 && !sqliteTx)
            {
                Database.Exec(Conn, "BEGIN");
                sqliteTx = true;
            }
        }

        #endregion

        #region interpreter

        Flow Run(Stmt s, Frame f)
        {
            try
            {
                return RunCore(s, f);
            }
            catch (SqlError e)
            {
                if (e.Data["line"] == null) e.Data["line"] = s.Line;
                throw;
            }
        }

        Flow RunCore(Stmt s, Frame f)
        {
            switch (s)
            {
                case BlockStmt b:
                    foreach (var x in b.Body)
                    {
                        var fl = Run(x, f);
                        if (fl != Flow.Next) return fl;
                    }
                    return Flow.Next;
                case IfStmt i:
                    if (IsTrue(i.Cond, f)) return Run(i.Then, f);
                    return i.Else != null ? Run(i.Else, f) : Flow.Next;
                case WhileStmt w:
                    for (int guard = 0; IsTrue(w.Cond, f); guard++)
                    {
                        // SQL Server has no such limit; here a WHILE loop that runs more than a
                        // million times ends the batch with error 50000.
                        if (guard > 1000000) throw new SqlError(50000, "loop limit reached");
                        var fl = Run(w.Body, f);
                        if (fl == Flow.Break) break;
                        if (fl == Flow.Return) return fl;
                    }
                    return Flow.Next;
                case LoopCtlStmt lc:
                    return lc.Break ? Flow.Break : Flow.Continue;
                case DeclareStmt d:
                    foreach (var v in d.Vars)
                        f.Vars[v.Name] = new Variable { Type = v.Type, Value = v.Init == null ? null : Values.Coerce(Eval(v.Init, f), v.Type) };
                    return Flow.Next;
                case SetVarStmt sv:
                    {
                        var v = Var(f, sv.Name);
                        object val = Eval(sv.Expr, f);
                        if (sv.Op != "=")
                        {
                            var op = sv.Op.Substring(0, 1);
                            var tmp = new Frame { Vars = { ["@a"] = v, ["@b"] = new Variable { Type = v.Type, Value = val } } };
                            val = EvalSql("SELECT " + (op == "+" && v.Type.IsString ? "@a || @b" : "@a " + op + " @b"), tmp);
                        }
                        v.Value = Values.Coerce(val, v.Type);
                        return Flow.Next;
                    }
                case SetOptionStmt so:
                    SetOption(so);
                    return Flow.Next;
                case ReturnStmt r:
                    f.Return = r.Expr == null ? 0 : Convert.ToInt64(Values.Coerce(Eval(r.Expr, f), SqlType.Int) ?? 0L);
                    return Flow.Return;
                case ExecStmt e:
                    Exec(e, f);
                    return Flow.Next;
                case TranStmt t:
                    // Every statement kind other than BEGIN and COMMIT rolls back the whole
                    // transaction at every nesting level; there are no savepoints.
                    if (t.Kind == "BEGIN") BeginTran();
                    else if (t.Kind == "COMMIT") Commit();
                    else Rollback();
                    return Flow.Next;
                case RaiseStmt rs:
                    throw Raise(rs, f);
                case TryStmt ts:
                    try { return Run(ts.Try, f); }
                    catch (SqlError e) { lastError = e; return Run(ts.Catch, f); }
                case NoopStmt _:
                    return Flow.Next;
                case CreateTableStmt ct:
                    // CREATE TABLE does not start the deferred SQLite transaction, so if no write
                    // came first in an open transaction, the table stays after a ROLLBACK.
                    Db.CreateTable(this, ct.Toks);
                    return Flow.Next;
                case CreateIndexStmt ci:
                    Db.CreateIndex(this, ci.Toks);
                    return Flow.Next;
                case AlterTableStmt at:
                    Db.AlterTable(this, at.Toks);
                    return Flow.Next;
                case CreateSchemaStmt cs:
                    Db.AddSchema(Conn, cs.Name);
                    return Flow.Next;
                case CreateProcStmt cp:
                    // Procedures live in memory only, outside SQLite, so a ROLLBACK does not undo
                    // CREATE PROCEDURE as it would in SQL Server.
                    lock (Db.Procs) Db.Procs[cp.Proc.Key] = cp.Proc;
                    return Flow.Next;
                case InsertBulkStmt ib:
                    {
                        var names = ib.Toks.Skip(2).TakeWhile(x => x.IsName || x.IsOp(".")).Where(x => x.IsName).Select(x => x.Text).ToList();
                        var td = Db.FindTable(names.Count > 1 ? names[^2] : "dbo", names[^1]) ?? throw new SqlError(208, "Invalid object name '" + names[^1] + "'.");
                        PendingBulkTable = td.Schema + "." + td.Name;
                        return Flow.Next;
                    }
                case SqlStmt q:
                    RunSql(q, f);
                    return Flow.Next;
                default:
                    throw new SqlError(102, "Unsupported statement.");
            }
        }

        void SetOption(SetOptionStmt so)
        {
            if (so.Words.Count < 2) return;
            bool on = so.Words[^1].Is("ON");
            // Only FMTONLY, NO_BROWSETABLE and NOCOUNT are kept; every other SET option, such as
            // XACT_ABORT, DATEFIRST or ANSI_NULLS, is accepted and ignored.
            switch (so.Words[0].Text.ToUpperInvariant())
            {
                case "FMTONLY": FmtOnly = on; break;
                case "NO_BROWSETABLE": Browse = on; break;
                case "NOCOUNT": NoCount = on; break;
            }
        }

        SqlError Raise(RaiseStmt rs, Frame f)
        {
            // lastError is never cleared, so a THROW without arguments outside CATCH rethrows the
            // last error caught earlier on the connection, where SQL Server gives error 10704.
            if (rs.Args == null) return lastError ?? new SqlError(10704, "To rethrow an error, a THROW statement must be used inside a CATCH block.");
            var args = SplitArgs(rs.Args);
            if (args.Count > 0 && args[0].Count > 0 && args[0][0].IsOp("(")) args = SplitArgs(rs.Args.Skip(1).Take(rs.Args.Count - 2).ToList());
            var vals = args.Select(a => Eval(a, f)).ToList();
            if (rs.Args.Count > 0 && vals.Count >= 2 && vals[0] is long n && !(vals[1] is long))
                return new SqlError((int)n, Convert.ToString(vals[1]), 16);
            string msg = Convert.ToString(vals.Count > 0 ? vals[0] : "", CultureInfo.InvariantCulture);
            int k = 3;
            // Only %s, %d, %i and %u are filled, in order from the fourth argument, and width and
            // flags are dropped; a RAISERROR with a numeric message id is not looked up, and its
            // number becomes the message text.
            msg = Regex.Replace(msg, "%[-+ 0#]*\\d*[sdiu]", m => k < vals.Count ? Convert.ToString(vals[k++], CultureInfo.InvariantCulture) : "(null)");
            // Severity 10 or less still raises an error and ends the batch here, whereas SQL
            // Server treats it as an informational message.
            byte sev = (byte)(vals.Count > 1 ? Convert.ToInt32(vals[1]) : 16);
            return new SqlError(50000, msg, sev);
        }

        static List<List<Tok>> SplitArgs(List<Tok> toks)
        {
            var r = new List<List<Tok>>();
            var cur = new List<Tok>();
            int d = 0;
            foreach (var t in toks)
            {
                if (t.IsOp("(")) d++;
                else if (t.IsOp(")")) d--;
                if (d == 0 && t.IsOp(",")) { r.Add(cur); cur = new List<Tok>(); continue; }
                if (d == 0 && t.Is("WITH")) break;
                cur.Add(t);
            }
            if (cur.Count > 0) r.Add(cur);
            return r;
        }

        Variable Var(Frame f, string name)
        {
            if (f.Vars.TryGetValue(name, out var v)) return v;
            throw new SqlError(137, "Must declare the scalar variable \"" + name + "\".", 15);
        }

        void Exec(ExecStmt e, Frame f)
        {
            if (e.Dynamic != null)
            {
                var text = Convert.ToString(Eval(e.Dynamic, f), CultureInfo.InvariantCulture);
                var df = new Frame { InProc = f.InProc, Proc = f.Proc };
                Run(Parser.ParseBatch(text), df);
                return;
            }
            var (schema, name) = SplitName(e.Name);
            var lname = name.ToLowerInvariant();
            if (lname == "sp_tablecollations_100" || lname == "sp_tablecollations_90")
            {
                TableCollations(Convert.ToString(Eval(e.Args[0].Value, f)));
                return;
            }
            if (lname == "sp_executesql")
            {
                var rps = e.Args.Select(a => new RpcParam { Name = a.Name, Value = Eval(a.Value, f), ByRef = a.Output }).ToList();
                var outs = new List<(int, RpcParam, SqlType, object)>();
                ExecuteSql(rps, outs);
                foreach (var o in outs) { var a = e.Args[o.Item1]; if (a.Value.Count == 1 && a.Value[0].Kind == TokKind.Var) Var(f, a.Value[0].Text).Value = Values.ToStorage(o.Item4); }
                return;
            }
            var pd = FindProc(schema, name);
            var args = e.Args.Select(a => (a.Name, a.Value.Count == 1 && a.Value[0].Is("DEFAULT") ? null : Eval(a.Value, f), a.Output, a.Value.Count == 1 && a.Value[0].Is("DEFAULT"))).ToList();
            var (ret, vars) = CallProc(pd, args, f);
            for (int i = 0; i < e.Args.Count; i++)
            {
                var a = e.Args[i];
                if (!a.Output || a.Value.Count != 1 || a.Value[0].Kind != TokKind.Var) continue;
                var pdef = a.Name == null ? (i < pd.Params.Count ? pd.Params[i] : null) : pd.Params.FirstOrDefault(x => string.Equals(x.Name, a.Name, StringComparison.OrdinalIgnoreCase));
                if (pdef != null) { var target = Var(f, a.Value[0].Text); target.Value = Values.Coerce(vars[pdef.Name].Value, target.Type); }
            }
            if (e.RetVar != null) Var(f, e.RetVar).Value = (long)ret;
        }

        /// <summary>Runs a stored procedure: binds arguments (positional, named, defaults), runs the body, returns RETURN value and final variables.</summary>
        (int, Dictionary<string, Variable>) CallProc(ProcDef pd, List<(string Name, object Value, bool Output, bool IsDefault)> args, Frame caller)
        {
            var f = new Frame { InProc = true, Proc = pd.Name };
            var positional = args.Where(a => string.IsNullOrEmpty(a.Name)).ToList();
            for (int i = 0; i < pd.Params.Count; i++)
            {
                var p = pd.Params[i];
                (string Name, object Value, bool Output, bool IsDefault)? a = null;
                if (i < positional.Count) a = positional[i];
                else
                {
                    int idx = args.FindIndex(x => string.Equals(x.Name, p.Name, StringComparison.OrdinalIgnoreCase));
                    if (idx >= 0) a = args[idx];
                }
                object value;
                if (a == null || a.Value.IsDefault)
                {
                    if (p.Default == null && !p.Output) throw new SqlError(201, "Procedure or function '" + pd.Name + "' expects parameter '" + p.Name + "', which was not supplied.");
                    value = p.Default == null ? null : Eval(p.Default, new Frame());
                }
                else value = a.Value.Value;
                f.Vars[p.Name] = new Variable { Type = p.Type, Value = Values.Coerce(value, p.Type) };
            }
            foreach (var a in args)
                if (!string.IsNullOrEmpty(a.Name) && !pd.Params.Any(p => string.Equals(p.Name, a.Name, StringComparison.OrdinalIgnoreCase)))
                    throw new SqlError(8145, a.Name + " is not a parameter for procedure " + pd.Name + ".");
            try
            {
                Run(pd.Body, f);
            }
            catch (SqlError e)
            {
                if (e.Data["proc"] == null) e.Data["proc"] = pd.Name;
                throw;
            }
            return ((int)(f.Return ?? 0), f.Vars);
        }

        bool IsTrue(List<Tok> cond, Frame f) => Convert.ToInt64(EvalSql("SELECT CASE WHEN " + translator.Expr(cond) + " THEN 1 ELSE 0 END", f) ?? 0L) == 1;

        object Eval(List<Tok> expr, Frame f)
        {
            if (expr.Count == 1 && expr[0].Kind == TokKind.Var && !expr[0].Text.StartsWith("@@")) return Var(f, expr[0].Text).Value;
            if (expr.Count >= 1 && expr[0].Is("SELECT")) return EvalSql(translator.Statement(new SqlStmt { Verb = "SELECT", Toks = expr }), f);
            return EvalSql("SELECT " + translator.Expr(expr), f);
        }

        object EvalSql(string sql, Frame f)
        {
            var st = Prepare(sql);
            try
            {
                Bind(st, f);
                int rc = raw.sqlite3_step(st);
                if (rc == raw.SQLITE_ROW) return Read(st, 0);
                if (rc != raw.SQLITE_DONE) throw Error(rc);
                return null;
            }
            finally { st.Dispose(); }
        }

        sqlite3_stmt Prepare(string sql)
        {
            if (Db.Trace) Console.Error.WriteLine("  sqlite> " + sql);
            int rc = raw.sqlite3_prepare_v2(Conn.Handle, sql, out sqlite3_stmt st);
            if (rc != raw.SQLITE_OK) { st?.Dispose(); throw Error(rc); }
            return st;
        }

        SqlError Error(int rc) => MapError(raw.sqlite3_extended_errcode(Conn.Handle), raw.sqlite3_errmsg(Conn.Handle).utf8_to_string());

        public static SqlError MapError(int rc, string msg)
        {
            Match m;
            // Every unique violation is reported as 2627, the primary key error, even for a unique
            // index, where SQL Server gives 2601.
            if ((m = Regex.Match(msg, "^(?:UNIQUE|PRIMARY KEY) constraint failed: (\\w+)")).Success)
                return new SqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object '" + m.Groups[1].Value + "'. (" + msg + ")", 14);
            if ((m = Regex.Match(msg, "^NOT NULL constraint failed: (\\w+)\\.(\\w+)")).Success)
                return new SqlError(515, "Cannot insert the value NULL into column '" + m.Groups[2].Value + "', table '" + m.Groups[1].Value + "'; column does not allow nulls. INSERT fails.");
            if ((m = Regex.Match(msg, "^no such table: (.+)")).Success) return new SqlError(208, "Invalid object name '" + m.Groups[1].Value + "'.");
            if ((m = Regex.Match(msg, "^no such column: (.+)")).Success) return new SqlError(207, "Invalid column name '" + m.Groups[1].Value + "'.");
            if ((m = Regex.Match(msg, "^table (\\S+) already exists")).Success) return new SqlError(2714, "There is already an object named '" + m.Groups[1].Value + "' in the database.");
            if (msg.Contains("syntax error")) return new SqlError(102, "Incorrect syntax (" + msg + ").", 15);
            // A busy or locked SQLite file becomes 1222; SQL Server's deadlock error 1205 is never
            // produced.
            if ((rc & 0xff) == raw.SQLITE_BUSY || (rc & 0xff) == raw.SQLITE_LOCKED) return new SqlError(1222, "Lock request time out period exceeded. (" + msg + ")");
            if (msg.StartsWith("Exception") || msg.Contains("Conversion failed")) return new SqlError(8114, msg);
            if (msg.Contains("resulted in an out-of-range value")) return new SqlError(242, msg);
            return new SqlError(50000, msg);
        }

        void Bind(sqlite3_stmt st, Frame f)
        {
            int n = raw.sqlite3_bind_parameter_count(st);
            for (int i = 1; i <= n; i++)
            {
                string name = raw.sqlite3_bind_parameter_name(st, i).utf8_to_string();
                var v = Var(f, name).Value;
                switch (v)
                {
                    case null: raw.sqlite3_bind_null(st, i); break;
                    case long l: raw.sqlite3_bind_int64(st, i, l); break;
                    case double d: raw.sqlite3_bind_double(st, i, d); break;
                    case byte[] b: raw.sqlite3_bind_blob(st, i, b); break;
                    default: raw.sqlite3_bind_text(st, i, Convert.ToString(v, CultureInfo.InvariantCulture)); break;
                }
            }
        }

        static object Read(sqlite3_stmt st, int i)
        {
            switch (raw.sqlite3_column_type(st, i))
            {
                case raw.SQLITE_INTEGER: return raw.sqlite3_column_int64(st, i);
                case raw.SQLITE_FLOAT: return raw.sqlite3_column_double(st, i);
                case raw.SQLITE_TEXT: return raw.sqlite3_column_text(st, i).utf8_to_string();
                case raw.SQLITE_BLOB: return raw.sqlite3_column_blob(st, i).ToArray();
                default: return null;
            }
        }

        static ushort CurCmd(string verb) => verb switch { "INSERT" => (ushort)0xC3, "DELETE" => (ushort)0xC4, "UPDATE" => (ushort)0xC5, "SELECT" => (ushort)0xC1, _ => (ushort)0 };

        void RunSql(SqlStmt s, Frame f)
        {
            if (FmtOnly && s.Verb != "SELECT") return;
            if (s.Verb == "DROP" && s.Toks.Count > 2 && (s.Toks[1].Is("PROC") || s.Toks[1].Is("PROCEDURE")))
            {
                var (sc, n) = SplitName(string.Join(".", s.Toks.Skip(2).Where(x => x.IsName).Select(x => x.Text)));
                lock (Db.Procs) Db.Procs.Remove(Keys.Proc(sc, n));
                return;
            }
            string sql = translator.Statement(s);
            var st = Prepare(sql);
            try
            {
                Bind(st, f);
                int ncol = raw.sqlite3_column_count(st);
                if (ncol == 0)
                {
                    if (raw.sqlite3_stmt_readonly(st) == 0) BeforeWrite();
                    int rc;
                    while ((rc = raw.sqlite3_step(st)) == raw.SQLITE_ROW) { }
                    if (rc != raw.SQLITE_DONE) throw Error(rc);
                    bool dml = s.Verb == "INSERT" || s.Verb == "UPDATE" || s.Verb == "DELETE";
                    rowCount = dml ? raw.sqlite3_changes(Conn.Handle) : 0;
                    if (dml) Sink.Done(f.InProc, !NoCount, CurCmd(s.Verb), rowCount);
                    return;
                }
                if (raw.sqlite3_stmt_readonly(st) == 0) BeforeWrite();
                if (s.AssignVars != null)
                {
                    int rc;
                    long rows = 0;
                    while ((rc = raw.sqlite3_step(st)) == raw.SQLITE_ROW)
                    {
                        rows++;
                        for (int i = 0; i < s.AssignVars.Count && i < ncol; i++) { var v = Var(f, s.AssignVars[i]); v.Value = Values.Coerce(Read(st, i), v.Type); }
                    }
                    if (rc != raw.SQLITE_DONE) throw Error(rc);
                    rowCount = rows;
                    return;
                }
                int r = FmtOnly ? raw.SQLITE_DONE : raw.sqlite3_step(st);
                if (r != raw.SQLITE_ROW && r != raw.SQLITE_DONE) throw Error(r);
                var cols = Columns(st, s, f, r == raw.SQLITE_ROW);
                Sink.Columns(cols, Browse);
                long count = 0;
                var vals = new object[ncol];
                while (r == raw.SQLITE_ROW)
                {
                    for (int i = 0; i < ncol; i++)
                    {
                        try { vals[i] = Values.FromStorage(Read(st, i), cols[i].Type); }
                        catch (Exception ex) when (!(ex is SqlError)) { throw new SqlError(8114, "Conversion failed for column '" + cols[i].Name + "': " + ex.Message); }
                    }
                    Sink.Row(vals);
                    count++;
                    r = raw.sqlite3_step(st);
                }
                if (r != raw.SQLITE_DONE) throw Error(r);
                rowCount = count;
                Sink.Done(f.InProc, !NoCount, 0xC1, count);
            }
            finally { st.Dispose(); }
        }

        /// <summary>Column metadata: the catalog's T-SQL type/keys for table columns, the declared type of CAST/variables, else the value's type.</summary>
        List<ResultColumn> Columns(sqlite3_stmt st, SqlStmt s, Frame f, bool hasRow)
        {
            int n = raw.sqlite3_column_count(st);
            var items = Translator.SelectItems(s.Toks, name => f.Vars.TryGetValue(name, out var v) ? v.Type : null);
            bool positional = items.Count == n && !items.Any(x => x.Star);
            var cols = new List<ResultColumn>();
            for (int i = 0; i < n; i++)
            {
                string name = raw.sqlite3_column_name(st, i).utf8_to_string();
                string table = raw.sqlite3_column_table_name(st, i).utf8_to_string();
                string origin = raw.sqlite3_column_origin_name(st, i).utf8_to_string();
                string dbn = raw.sqlite3_column_database_name(st, i).utf8_to_string();
                TableDef td = table != null && dbn != "temp" ? Db.FindTable(dbn, table) : null;
                ColumnDef cd = td?.Find(origin);
                var item = positional ? items[i] : items.FirstOrDefault(x => x.Alias != null && string.Equals(x.Alias, name, StringComparison.OrdinalIgnoreCase));
                SqlType type = (item.Expression ? item.Type : null) ?? cd?.Type ?? item.Type ?? SqlType.FromDecl(raw.sqlite3_column_decltype(st, i).utf8_to_string())
                    ?? (hasRow ? SqlType.OfValue(Read(st, i)) : SqlType.NVarCharMax);
                if (positional && item.Expression && item.Alias == null) name = "";
                cols.Add(new ResultColumn
                {
                    Name = name, Type = type, Nullable = cd?.Nullable ?? true, Identity = cd?.Identity ?? false, Key = cd?.Key ?? false,
                    Updatable = cd != null && !cd.Identity, BaseSchema = td?.Schema, BaseTable = td?.Name, BaseColumn = cd?.Name,
                });
            }
            return cols;
        }

        /// <summary>The rows of a BULKLOAD message for the table named by the preceding INSERT BULK.</summary>
        public long BulkInsert(List<string> columns, List<object[]> rows)
        {
            if (PendingBulkTable == null) throw new SqlError(4804, "While reading current row from host, a premature end-of-message was encountered.");
            int dot = PendingBulkTable.IndexOf('.');
            var td = Db.FindTable(PendingBulkTable.Substring(0, dot), PendingBulkTable.Substring(dot + 1));
            PendingBulkTable = null;
            // Options after the table name in INSERT BULK are ignored, so a value sent for an
            // identity column is stored as given, where SQL Server without KEEP_IDENTITY assigns a
            // new one.
            var defs = columns.Select(c => td.Find(c) ?? throw new SqlError(207, "Invalid column name '" + c + "'.")).ToList();
            string sql = "INSERT INTO " + td.SqliteName + " (" + string.Join(", ", defs.Select(c => Translator.Quote(c.Name))) + ") VALUES (" + string.Join(", ", defs.Select((c, i) => "@b" + i)) + ")";
            var st = Prepare(sql);
            try
            {
                BeforeWrite();
                var f = new Frame();
                foreach (var row in rows)
                {
                    raw.sqlite3_reset(st);
                    for (int i = 0; i < defs.Count; i++) f.Vars["@b" + i] = new Variable { Type = defs[i].Type, Value = Values.Coerce(row[i], defs[i].Type) };
                    Bind(st, f);
                    int rc = raw.sqlite3_step(st);
                    if (rc != raw.SQLITE_DONE) throw Error(rc);
                }
                return rows.Count;
            }
            finally { st.Dispose(); }
        }

        #endregion
    }

    /// <summary>One RPC parameter as the client sent it.</summary>
    public sealed class RpcParam
    {
        public string Name;
        public bool ByRef;
        public bool IsDefault;
        public object Value;
    }
}
