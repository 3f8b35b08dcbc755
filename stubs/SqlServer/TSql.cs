// Stand-in for SQL Server: lexer and statement parser for the T-SQL the project sends (batches, the
// schema script, stored procedure bodies), and the translation of single statements to SQLite SQL.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace Garvilix.Stubs.SqlServer
{
    public enum TokKind { Word, Quoted, Str, Num, Var, Op, Eof }

    /// <summary>One T-SQL token. Words are keywords or plain identifiers (also #temp names); Quoted are [x] or "x".</summary>
    public sealed class Tok
    {
        public TokKind Kind;
        public string Text;
        public int Line;
        public Tok(TokKind kind, string text, int line) { Kind = kind; Text = text; Line = line; }
        public bool Is(string word) => Kind == TokKind.Word && string.Equals(Text, word, StringComparison.OrdinalIgnoreCase);
        public bool IsOp(string op) => Kind == TokKind.Op && Text == op;
        public bool IsName => Kind == TokKind.Word || Kind == TokKind.Quoted;
        public override string ToString() => Text;
    }

    public static class Lexer
    {
        public static List<Tok> Lex(string s)
        {
            var list = new List<Tok>();
            int i = 0, line = 1, n = s.Length;
            while (i < n)
            {
                char c = s[i];
                if (c == '\n') { line++; i++; continue; }
                if (char.IsWhiteSpace(c)) { i++; continue; }
                if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; continue; }
                if (c == '/' && i + 1 < n && s[i + 1] == '*')
                {
                    int depth = 0;
                    do
                    {
                        if (s[i] == '/' && i + 1 < n && s[i + 1] == '*') { depth++; i += 2; }
                        else if (s[i] == '*' && i + 1 < n && s[i + 1] == '/') { depth--; i += 2; }
                        else { if (s[i] == '\n') line++; i++; }
                    } while (i < n && depth > 0);
                    continue;
                }
                // The N prefix is dropped, so N'x' and 'x' give the same string token, while SQL
                // Server types the first as nvarchar and the second as varchar.
                if ((c == 'N' || c == 'n') && i + 1 < n && s[i + 1] == '\'') { i++; c = '\''; }
                if (c == '\'')
                {
                    var sb = new StringBuilder();
                    i++;
                    while (i < n)
                    {
                        if (s[i] == '\'') { if (i + 1 < n && s[i + 1] == '\'') { sb.Append('\''); i += 2; continue; } i++; break; }
                        if (s[i] == '\n') line++;
                        sb.Append(s[i++]);
                    }
                    list.Add(new Tok(TokKind.Str, sb.ToString(), line));
                    continue;
                }
                // Double quotes always delimit an identifier here, as in SQL Server with
                // QUOTED_IDENTIFIER ON; with that option OFF, SQL Server reads "x" as a string
                // literal.
                if (c == '[' || c == '"')
                {
                    char close = c == '[' ? ']' : '"';
                    var sb = new StringBuilder();
                    i++;
                    while (i < n)
                    {
                        if (s[i] == close) { if (i + 1 < n && s[i + 1] == close) { sb.Append(close); i += 2; continue; } i++; break; }
                        sb.Append(s[i++]);
                    }
                    list.Add(new Tok(TokKind.Quoted, sb.ToString(), line));
                    continue;
                }
                if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
                {
                    int st = i;
                    if (c == '0' && i + 1 < n && (s[i + 1] == 'x' || s[i + 1] == 'X'))
                    {
                        i += 2;
                        while (i < n && Uri.IsHexDigit(s[i])) i++;
                    }
                    else
                    {
                        while (i < n && (char.IsDigit(s[i]) || s[i] == '.')) i++;
                        if (i < n && (s[i] == 'e' || s[i] == 'E') && i + 1 < n && (char.IsDigit(s[i + 1]) || s[i + 1] == '-' || s[i + 1] == '+')) { i += 2; while (i < n && char.IsDigit(s[i])) i++; }
                    }
                    list.Add(new Tok(TokKind.Num, s.Substring(st, i - st), line));
                    continue;
                }
                if (char.IsLetter(c) || c == '_' || c == '#' || c == '@')
                {
                    int st = i;
                    i++;
                    while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] == '_' || s[i] == '#' || s[i] == '@' || s[i] == '$')) i++;
                    string w = s.Substring(st, i - st);
                    list.Add(new Tok(c == '@' ? TokKind.Var : TokKind.Word, w, line));
                    continue;
                }
                string two = i + 1 < n ? s.Substring(i, 2) : null;
                if (two != null && (two == "<>" || two == "!=" || two == "<=" || two == ">=" || two == "+=" || two == "-=" || two == "*=" || two == "/=" || two == "!<" || two == "!>" || two == "||"))
                {
                    list.Add(new Tok(TokKind.Op, two, line));
                    i += 2;
                    continue;
                }
                list.Add(new Tok(TokKind.Op, c.ToString(), line));
                i++;
            }
            list.Add(new Tok(TokKind.Eof, "", line));
            return list;
        }
    }

    #region statements

    public abstract class Stmt { public int Line; }
    public sealed class BlockStmt : Stmt { public List<Stmt> Body = new List<Stmt>(); }
    public sealed class IfStmt : Stmt { public List<Tok> Cond; public Stmt Then, Else; }
    public sealed class WhileStmt : Stmt { public List<Tok> Cond; public Stmt Body; }
    public sealed class DeclareStmt : Stmt { public List<(string Name, SqlType Type, List<Tok> Init)> Vars = new List<(string, SqlType, List<Tok>)>(); }
    public sealed class SetVarStmt : Stmt { public string Name; public string Op; public List<Tok> Expr; }
    public sealed class SetOptionStmt : Stmt { public List<Tok> Words; }
    public sealed class ReturnStmt : Stmt { public List<Tok> Expr; }
    public sealed class ExecArg { public string Name; public List<Tok> Value; public bool Output; }
    public sealed class ExecStmt : Stmt { public string RetVar; public string Name; public List<ExecArg> Args = new List<ExecArg>(); public List<Tok> Dynamic; }
    public sealed class TranStmt : Stmt { public string Kind; }
    public sealed class RaiseStmt : Stmt { public List<Tok> Args; }
    public sealed class LoopCtlStmt : Stmt { public bool Break; }
    public sealed class NoopStmt : Stmt { }
    public sealed class TryStmt : Stmt { public BlockStmt Try, Catch; }
    public sealed class CreateTableStmt : Stmt { public List<Tok> Toks; }
    public sealed class CreateIndexStmt : Stmt { public List<Tok> Toks; }
    public sealed class AlterTableStmt : Stmt { public List<Tok> Toks; }
    public sealed class CreateSchemaStmt : Stmt { public string Name; }
    public sealed class CreateProcStmt : Stmt { public ProcDef Proc; }
    public sealed class InsertBulkStmt : Stmt { public List<Tok> Toks; }

    /// <summary>A plain SQL statement (SELECT/INSERT/UPDATE/DELETE/DROP/...) run through SQLite.</summary>
    public sealed class SqlStmt : Stmt
    {
        public string Verb;
        public List<Tok> Toks;
        /// <summary>For SELECT @a = x, @b = y ...: the variables assigned, in select-list order.</summary>
        public List<string> AssignVars;
    }

    public sealed class ParamDef
    {
        public string Name;
        public SqlType Type;
        public bool Output;
        public List<Tok> Default;
    }

    public sealed class ProcDef
    {
        public string Schema = "dbo";
        public string Name;
        public List<ParamDef> Params = new List<ParamDef>();
        public BlockStmt Body;
        public string Key => Keys.Proc(Schema, Name);
    }

    public static class Keys
    {
        public static string Proc(string schema, string name) =>
            (string.IsNullOrEmpty(schema) || schema.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? "" : schema.ToLowerInvariant() + ".") + name.ToLowerInvariant();
    }

    #endregion

    /// <summary>Splits a token list into statements (T-SQL needs no semicolons) with IF/ELSE, BEGIN/END, WHILE.</summary>
    public sealed class Parser
    {
        readonly List<Tok> t;
        int p;

        static readonly HashSet<string> Starters = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        {
            "SELECT", "INSERT", "UPDATE", "DELETE", "SET", "DECLARE", "IF", "ELSE", "WHILE", "BEGIN", "END", "RETURN", "EXEC", "EXECUTE",
            "PRINT", "RAISERROR", "THROW", "DROP", "CREATE", "ALTER", "TRUNCATE", "COMMIT", "ROLLBACK", "GO", "BREAK", "CONTINUE", "USE", "SAVE", "MERGE"
        };

        public Parser(List<Tok> toks) { t = toks; }

        public static BlockStmt ParseBatch(string text) => new Parser(Lexer.Lex(text)).ParseAll();

        public BlockStmt ParseAll()
        {
            var b = new BlockStmt();
            while (true)
            {
                SkipSemis();
                if (Peek.Kind == TokKind.Eof) break;
                b.Body.Add(ParseStatement());
            }
            return b;
        }

        Tok Peek => t[p];
        Tok At(int i) => t[Math.Min(i, t.Count - 1)];
        void SkipSemis() { while (Peek.IsOp(";")) p++; }
        SqlError Syntax(Tok k) => new SqlError(102, "Incorrect syntax near '" + k.Text + "'.", 15);

        Stmt ParseStatement()
        {
            SkipSemis();
            Tok k = Peek;
            int line = k.Line;
            Stmt s = ParseStatementCore();
            s.Line = line;
            return s;
        }

        Stmt ParseStatementCore()
        {
            Tok k = Peek;
            if (k.Kind != TokKind.Word) return Generic(null);
            string w = k.Text.ToUpperInvariant();
            switch (w)
            {
                case "BEGIN":
                    if (At(p + 1).Is("TRAN") || At(p + 1).Is("TRANSACTION"))
                    {
                        p += 2;
                        // A transaction name or @variable after BEGIN TRAN is skipped and not
                        // stored, so a named transaction is kept the same as an unnamed one.
                        if (Peek.Kind == TokKind.Var || (Peek.Kind == TokKind.Word && !Starters.Contains(Peek.Text))) p++;
                        return new TranStmt { Kind = "BEGIN" };
                    }
                    if (At(p + 1).Is("TRY"))
                    {
                        p += 2;
                        var ts = new TryStmt { Try = new BlockStmt(), Catch = new BlockStmt() };
                        while (!(Peek.Is("END") && At(p + 1).Is("TRY"))) { if (Peek.Kind == TokKind.Eof) throw Syntax(Peek); ts.Try.Body.Add(ParseStatement()); SkipSemis(); }
                        p += 2;
                        SkipSemis();
                        if (!(Peek.Is("BEGIN") && At(p + 1).Is("CATCH"))) throw Syntax(Peek);
                        p += 2;
                        while (!(Peek.Is("END") && At(p + 1).Is("CATCH"))) { if (Peek.Kind == TokKind.Eof) throw Syntax(Peek); ts.Catch.Body.Add(ParseStatement()); SkipSemis(); }
                        p += 2;
                        return ts;
                    }
                    {
                        p++;
                        var b = new BlockStmt();
                        while (true)
                        {
                            SkipSemis();
                            if (Peek.Is("END")) { p++; break; }
                            if (Peek.Kind == TokKind.Eof) throw Syntax(Peek);
                            b.Body.Add(ParseStatement());
                        }
                        return b;
                    }
                case "IF":
                    {
                        p++;
                        var s = new IfStmt { Cond = ReadUntilStarter() };
                        s.Then = ParseStatement();
                        SkipSemis();
                        if (Peek.Is("ELSE")) { p++; s.Else = ParseStatement(); }
                        return s;
                    }
                case "WHILE":
                    {
                        p++;
                        var s = new WhileStmt { Cond = ReadUntilStarter() };
                        s.Body = ParseStatement();
                        return s;
                    }
                case "DECLARE":
                    {
                        p++;
                        var d = new DeclareStmt();
                        while (true)
                        {
                            if (Peek.Kind != TokKind.Var) throw Syntax(Peek);
                            string name = Peek.Text; p++;
                            if (Peek.Is("AS")) p++;
                            SqlType type = ParseType();
                            List<Tok> init = null;
                            if (Peek.IsOp("=")) { p++; init = ReadExpr(stopAtComma: true); }
                            d.Vars.Add((name, type, init));
                            if (Peek.IsOp(",")) { p++; continue; }
                            break;
                        }
                        return d;
                    }
                case "SET":
                    if (At(p + 1).Kind == TokKind.Var && At(p + 2).Kind == TokKind.Op && At(p + 2).Text.EndsWith("="))
                    {
                        var s = new SetVarStmt { Name = At(p + 1).Text, Op = At(p + 2).Text };
                        p += 3;
                        s.Expr = ReadExpr(stopAtComma: false);
                        return s;
                    }
                    {
                        p++;
                        var words = new List<Tok>();
                        while (Peek.Kind != TokKind.Eof && !Peek.IsOp(";"))
                        {
                            Tok x = Peek;
                            if (x.Kind == TokKind.Word && Starters.Contains(x.Text) && words.Count > 0) break;
                            words.Add(x); p++;
                            if (x.Is("ON") || x.Is("OFF")) break;
                        }
                        return new SetOptionStmt { Words = words };
                    }
                case "RETURN":
                    p++;
                    return new ReturnStmt { Expr = AtStatementEnd() ? null : ReadExpr(stopAtComma: false) };
                case "EXEC": case "EXECUTE":
                    return ParseExec();
                case "COMMIT": case "ROLLBACK":
                    {
                        p++;
                        if (Peek.Is("TRAN") || Peek.Is("TRANSACTION") || Peek.Is("WORK")) p++;
                        if (Peek.Kind == TokKind.Var || (Peek.Kind == TokKind.Word && !Starters.Contains(Peek.Text))) p++;
                        return new TranStmt { Kind = w };
                    }
                // SAVE TRAN name is skipped as three tokens and does nothing. SQL Server would set
                // a savepoint for a later ROLLBACK TRAN name, but here the name after ROLLBACK is
                // skipped too, so that statement parses as a plain ROLLBACK.
                case "SAVE":
                    p += 3;
                    return new NoopStmt();
                // SQL Server itself does not accept GO, which only client tools treat as a batch
                // separator; here it is skipped and does not end the batch.
                case "GO":
                    p++;
                    return new NoopStmt();
                // USE and its database name are skipped, so the database context never changes,
                // unlike on SQL Server.
                case "USE":
                    p += 2;
                    return new NoopStmt();
                // PRINT's expression is read and thrown away, so no message reaches the client,
                // whereas SQL Server sends the text to the client as an informational message.
                case "PRINT":
                    p++;
                    ReadExpr(stopAtComma: false);
                    return new NoopStmt();
                case "BREAK": case "CONTINUE":
                    p++;
                    return new LoopCtlStmt { Break = w == "BREAK" };
                case "RAISERROR":
                    {
                        p++;
                        var args = ReadExpr(stopAtComma: false);
                        return new RaiseStmt { Args = args };
                    }
                case "THROW":
                    {
                        p++;
                        var args = AtStatementEnd() ? new List<Tok>() : ReadExpr(stopAtComma: false);
                        return new RaiseStmt { Args = args.Count == 0 ? null : args };
                    }
                case "CREATE": case "ALTER":
                    return ParseCreate();
                case "INSERT":
                    if (At(p + 1).Is("BULK")) { var g = Generic("INSERT"); return new InsertBulkStmt { Toks = ((SqlStmt)g).Toks }; }
                    return Generic(w);
                default:
                    return Generic(w);
            }
        }

        bool AtStatementEnd() => Peek.Kind == TokKind.Eof || Peek.IsOp(";") || (Peek.Kind == TokKind.Word && Starters.Contains(Peek.Text));

        SqlType ParseType()
        {
            if (!Peek.IsName) throw Syntax(Peek);
            string name = Peek.Text; p++;
            while (Peek.IsOp(".")) { p++; name = Peek.Text; p++; }
            var args = new List<string>();
            if (Peek.IsOp("("))
            {
                p++;
                while (!Peek.IsOp(")")) { if (Peek.Kind == TokKind.Eof) throw Syntax(Peek); if (!Peek.IsOp(",")) args.Add(Peek.Text); p++; }
                p++;
            }
            if (Peek.Is("VARYING")) p++;
            var ty = SqlType.Parse(name, args.ToArray());
            if (ty == null) throw new SqlError(2715, "Column, parameter, or variable: Cannot find data type " + name + ".");
            return ty;
        }

        /// <summary>Reads an expression up to the end of the statement (or a comma at depth 0).</summary>
        List<Tok> ReadExpr(bool stopAtComma)
        {
            var r = new List<Tok>();
            int depth = 0, caseDepth = 0;
            while (true)
            {
                Tok x = Peek;
                if (x.Kind == TokKind.Eof) break;
                if (depth == 0)
                {
                    if (x.IsOp(";") || (stopAtComma && x.IsOp(","))) break;
                    if (x.Kind == TokKind.Word && caseDepth == 0 && Starters.Contains(x.Text) && !(r.Count == 0 && x.Is("SELECT")))
                    {
                        // a SELECT may follow UNION/ALL inside the expression
                        if (!(x.Is("SELECT") && r.Count > 0 && (r[^1].Is("UNION") || r[^1].Is("ALL")))) break;
                    }
                }
                if (x.IsOp("(")) depth++;
                else if (x.IsOp(")")) { if (depth == 0) break; depth--; }
                else if (x.Is("CASE")) caseDepth++;
                else if (x.Is("END") && caseDepth > 0) caseDepth--;
                r.Add(x); p++;
            }
            return r;
        }

        List<Tok> ReadUntilStarter()
        {
            var r = new List<Tok>();
            int depth = 0, caseDepth = 0;
            while (true)
            {
                Tok x = Peek;
                if (x.Kind == TokKind.Eof) throw Syntax(x);
                if (depth == 0 && caseDepth == 0 && x.Kind == TokKind.Word && Starters.Contains(x.Text) && r.Count > 0) break;
                if (x.IsOp("(")) depth++;
                else if (x.IsOp(")")) depth--;
                else if (x.Is("CASE")) caseDepth++;
                else if (x.Is("END") && caseDepth > 0) caseDepth--;
                r.Add(x); p++;
            }
            return r;
        }

        /// <summary>Reads one plain SQL statement: stops at ';' or at a keyword starting a new statement at depth 0.</summary>
        Stmt Generic(string verb)
        {
            var r = new List<Tok>();
            int depth = 0, caseDepth = 0;
            bool seenSelectOrValues = false, seenSet = false;
            while (true)
            {
                Tok x = Peek;
                if (x.Kind == TokKind.Eof) break;
                if (depth == 0)
                {
                    if (x.IsOp(";")) break;
                    if (r.Count > 0 && x.Kind == TokKind.Word && caseDepth == 0 && Starters.Contains(x.Text))
                    {
                        bool cont = false;
                        if (x.Is("SELECT"))
                        {
                            Tok prev = r[^1];
                            if (prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT")) cont = true;
                            else if (verb == "INSERT" && !seenSelectOrValues) { cont = true; seenSelectOrValues = true; }
                        }
                        else if ((x.Is("EXEC") || x.Is("EXECUTE")) && verb == "INSERT" && !seenSelectOrValues) { cont = true; seenSelectOrValues = true; }
                        else if (x.Is("SET") && verb == "UPDATE" && !seenSet) { cont = true; seenSet = true; }
                        if (!cont) break;
                    }
                    if (x.Is("VALUES")) seenSelectOrValues = true;
                }
                if (x.IsOp("(")) depth++;
                else if (x.IsOp(")")) { if (depth == 0) break; depth--; }
                else if (x.Is("CASE")) caseDepth++;
                else if (x.Is("END") && caseDepth > 0) caseDepth--;
                r.Add(x); p++;
            }
            if (r.Count == 0) { Tok bad = Peek; p++; throw Syntax(bad); }
            var s = new SqlStmt { Verb = verb ?? "", Toks = r };
            if (verb == "SELECT") DetectAssignSelect(s);
            return s;
        }

        static void DetectAssignSelect(SqlStmt s)
        {
            var toks = s.Toks;
            int i = 1;
            if (i < toks.Count && (toks[i].Is("DISTINCT") || toks[i].Is("ALL"))) i++;
            if (i < toks.Count && toks[i].Is("TOP"))
            {
                i++;
                if (toks[i].IsOp("(")) { int d = 0; do { if (toks[i].IsOp("(")) d++; else if (toks[i].IsOp(")")) d--; i++; } while (d > 0); }
                else i++;
            }
            if (!(i + 1 < toks.Count && toks[i].Kind == TokKind.Var && toks[i + 1].IsOp("="))) return;
            var outToks = toks.Take(i).ToList();
            var vars = new List<string>();
            int depth = 0;
            bool atItemStart = true;
            for (; i < toks.Count; i++)
            {
                Tok x = toks[i];
                if (depth == 0 && atItemStart && x.Kind == TokKind.Var && i + 1 < toks.Count && toks[i + 1].IsOp("="))
                {
                    vars.Add(x.Text); i++; atItemStart = false; continue;
                }
                if (x.IsOp("(")) depth++;
                else if (x.IsOp(")")) depth--;
                atItemStart = depth == 0 && x.IsOp(",");
                outToks.Add(x);
            }
            s.Toks = outToks;
            s.AssignVars = vars;
        }

        Stmt ParseExec()
        {
            p++;
            var e = new ExecStmt();
            if (Peek.IsOp("("))
            {
                p++;
                e.Dynamic = ReadExpr(stopAtComma: false);
                if (Peek.IsOp(")")) p++;
                return e;
            }
            if (Peek.Kind == TokKind.Var && At(p + 1).IsOp("=")) { e.RetVar = Peek.Text; p += 2; }
            if (Peek.Kind == TokKind.Var) { e.Dynamic = new List<Tok> { Peek }; p++; return e; }
            var parts = new List<string>();
            while (Peek.IsName || Peek.IsOp("."))
            {
                if (Peek.IsOp(".")) { if (At(p - 1).IsOp(".")) parts.Add(""); p++; continue; }
                parts.Add(Peek.Text); p++;
                if (!Peek.IsOp(".")) break;
            }
            e.Name = string.Join(".", parts);
            while (!AtStatementEnd() || Peek.Is("DEFAULT"))
            {
                var a = new ExecArg();
                if (Peek.Kind == TokKind.Var && At(p + 1).IsOp("=")) { a.Name = Peek.Text; p += 2; }
                a.Value = new List<Tok>();
                int depth = 0;
                while (Peek.Kind != TokKind.Eof && !Peek.IsOp(";"))
                {
                    if (depth == 0 && (Peek.IsOp(",") || Peek.Is("OUTPUT") || Peek.Is("OUT"))) break;
                    if (depth == 0 && a.Value.Count > 0 && Peek.Kind == TokKind.Word && Starters.Contains(Peek.Text)) break;
                    if (Peek.IsOp("(")) depth++;
                    if (Peek.IsOp(")")) depth--;
                    a.Value.Add(Peek); p++;
                }
                if (Peek.Is("OUTPUT") || Peek.Is("OUT")) { a.Output = true; p++; }
                e.Args.Add(a);
                if (Peek.IsOp(",")) { p++; continue; }
                break;
            }
            return e;
        }

        Stmt ParseCreate()
        {
            int start = p;
            p++;
            if (Peek.Is("OR") && At(p + 1).Is("ALTER")) p += 2;
            Tok k = Peek;
            // Nothing checks that CREATE or ALTER PROCEDURE is the first statement of its batch,
            // as SQL Server requires; the body takes every statement up to the end of the token
            // list.
            if (k.Is("PROC") || k.Is("PROCEDURE"))
            {
                p++;
                var proc = new ProcDef();
                var parts = new List<string>();
                while (Peek.IsName) { parts.Add(Peek.Text); p++; if (Peek.IsOp(".")) p++; else break; }
                proc.Name = parts[^1];
                if (parts.Count > 1) proc.Schema = parts[^2];
                // A procedure number, as in name;1, is skipped, so numbered procedures are not
                // kept apart.
                if (Peek.IsOp(";")) p += 2;
                bool paren = Peek.IsOp("(");
                if (paren) p++;
                while (Peek.Kind == TokKind.Var)
                {
                    var pd = new ParamDef { Name = Peek.Text };
                    p++;
                    if (Peek.Is("AS")) p++;
                    pd.Type = ParseType();
                    if (Peek.IsOp("="))
                    {
                        p++;
                        pd.Default = new List<Tok>();
                        if (Peek.IsOp("-")) { pd.Default.Add(Peek); p++; }
                        pd.Default.Add(Peek); p++;
                    }
                    while (Peek.Is("OUT") || Peek.Is("OUTPUT") || Peek.Is("READONLY")) { if (!Peek.Is("READONLY")) pd.Output = true; p++; }
                    proc.Params.Add(pd);
                    if (Peek.IsOp(",")) p++;
                }
                if (paren && Peek.IsOp(")")) p++;
                // Procedure options before AS, such as WITH RECOMPILE or EXECUTE AS, are skipped
                // and have no effect.
                while (!Peek.Is("AS")) { if (Peek.Kind == TokKind.Eof) throw Syntax(Peek); p++; }
                p++;
                proc.Body = ParseAll();
                return new CreateProcStmt { Proc = proc };
            }
            if (k.Is("TABLE"))
            {
                int depth = 0;
                while (true)
                {
                    Tok x = Peek;
                    if (x.Kind == TokKind.Eof) throw Syntax(x);
                    p++;
                    if (x.IsOp("(")) depth++;
                    else if (x.IsOp(")")) { depth--; if (depth == 0) break; }
                }
                var toks = t.GetRange(start, p - start);
                while (true)
                {
                    // Filegroup placement (ON, TEXTIMAGE_ON) and WITH (...) table options are
                    // skipped and have no effect.
                    if (Peek.Is("ON") || Peek.Is("TEXTIMAGE_ON")) { p += 2; continue; }
                    if (Peek.Is("WITH") && At(p + 1).IsOp("(")) { p++; SkipParens(); continue; }
                    break;
                }
                return new CreateTableStmt { Toks = toks };
            }
            if (k.Is("SCHEMA"))
            {
                p++;
                string name = Peek.Text; p++;
                // The AUTHORIZATION owner is skipped; only the schema name is kept.
                if (Peek.Is("AUTHORIZATION")) p += 2;
                return new CreateSchemaStmt { Name = name };
            }
            if (k.Is("UNIQUE") || k.Is("INDEX") || k.Is("CLUSTERED") || k.Is("NONCLUSTERED"))
            {
                var g = (SqlStmt)Generic("CREATE");
                var toks = t.GetRange(start, 1).Concat(g.Toks).ToList();
                return new CreateIndexStmt { Toks = toks };
            }
            if (t[start].Is("ALTER") && k.Is("TABLE"))
            {
                p = start;
                return new AlterTableStmt { Toks = ((SqlStmt)Generic("ALTER")).Toks };
            }
            // views, triggers, functions: not used by the project
            p = start;
            var rest = Generic("CREATE");
            return rest;
        }

        void SkipParens()
        {
            int depth = 0;
            do
            {
                if (Peek.IsOp("(")) depth++;
                else if (Peek.IsOp(")")) depth--;
                p++;
            } while (depth > 0 && Peek.Kind != TokKind.Eof);
        }
    }

    /// <summary>
    /// Translates one T-SQL statement or expression to SQLite: [x] and dbo. names, N'..', TOP/OFFSET-FETCH to LIMIT,
    /// CAST/CONVERT to T-SQL types, the T-SQL functions the project uses, sys.columns and OBJECT_ID, SELECT INTO #t, UPDATE ... FROM, INSERT/DELETE without INTO/FROM.
    /// </summary>
    public sealed class Translator
    {
        readonly Func<string, string> global;

        public Translator(Func<string, string> globalVariable) { global = globalVariable; }

        public string Statement(SqlStmt s)
        {
            var toks = s.Toks;
            string verb = s.Verb;
            if (verb == "SELECT")
            {
                int into = FindTop(toks, 0, "INTO", "FROM");
                if (into > 0)
                {
                    int end = into + 2;
                    while (end + 1 < toks.Count && toks[end].IsOp(".")) end += 2;
                    var target = Expr(toks.GetRange(into + 1, end - into - 1));
                    var rest = toks.Take(into).Concat(toks.Skip(end)).ToList();
                    bool temp = toks[end - 1].Text.StartsWith("#");
                    // SQL Server's SELECT INTO carries an identity property of a source column
                    // over to the new table; SQLite's CREATE TABLE AS gives a table without
                    // constraints or a primary key.
                    return "CREATE " + (temp ? "TEMP " : "") + "TABLE " + target + " AS " + Expr(rest);
                }
            }
            if (verb == "INSERT" && toks.Count > 1 && !toks[1].Is("INTO"))
                return "INSERT INTO " + Expr(toks.Skip(1).ToList());
            if (verb == "DELETE")
            {
                int i = toks[1].Is("FROM") ? 2 : 1;
                int secondFrom = FindTop(toks, i, "FROM", null);
                if (secondFrom > 0) return DeleteFrom(toks, i, secondFrom);
                return "DELETE FROM " + Expr(toks.Skip(i).ToList());
            }
            if (verb == "UPDATE") return Update(toks);
            if (verb == "TRUNCATE") return "DELETE FROM " + Expr(toks.Skip(2).ToList());
            return Expr(toks);
        }

        /// <summary>Index of the first top-level word <paramref name="word"/> before <paramref name="stopWord"/>, or -1.</summary>
        static int FindTop(List<Tok> toks, int from, string word, string stopWord)
        {
            int depth = 0;
            for (int i = from; i < toks.Count; i++)
            {
                if (toks[i].IsOp("(")) depth++;
                else if (toks[i].IsOp(")")) depth--;
                else if (depth == 0 && toks[i].Is(word)) return i;
                else if (depth == 0 && stopWord != null && toks[i].Is(stopWord)) return -1;
            }
            return -1;
        }

        /// <summary>Reads a table reference [schema.]name [[AS] alias] at <paramref name="i"/>.</summary>
        static (List<Tok> Name, string Alias, int End) TableRef(List<Tok> toks, int i)
        {
            int st = i;
            i++;
            while (i + 1 < toks.Count && toks[i].IsOp(".")) i += 2;
            var name = toks.GetRange(st, i - st);
            string alias = null;
            if (i < toks.Count && toks[i].Is("AS")) i++;
            if (i < toks.Count && toks[i].IsName && !IsClauseWord(toks[i])) { alias = toks[i].Text; i++; }
            if (i + 1 < toks.Count && toks[i].Is("WITH") && toks[i + 1].IsOp("(")) { int d = 0; do { if (toks[i].IsOp("(")) d++; else if (toks[i].IsOp(")")) d--; i++; } while (d > 0); }
            return (name, alias, i);
        }

        static readonly HashSet<string> ClauseWords = new HashSet<string>(StringComparer.OrdinalIgnoreCase)
        { "WHERE", "JOIN", "INNER", "LEFT", "RIGHT", "FULL", "CROSS", "OUTER", "ON", "SET", "FROM", "GROUP", "ORDER", "HAVING", "UNION", "WITH", "OPTION" };
        static bool IsClauseWord(Tok k) => k.Kind == TokKind.Word && ClauseWords.Contains(k.Text);

        string Update(List<Tok> toks)
        {
            var (name, alias0, afterTarget) = TableRef(toks, 1);
            int set = afterTarget;
            int from = FindTop(toks, set, "FROM", null);
            if (from < 0) return "UPDATE " + Expr(toks.Skip(1).ToList());
            int where = FindTop(toks, from, "WHERE", null);
            var fromEnd = where < 0 ? toks.Count : where;
            string target = name[^1].Text;
            var first = TableRef(toks, from + 1);
            bool targetIsFirst = string.Equals(first.Name[^1].Text, target, StringComparison.OrdinalIgnoreCase) || string.Equals(first.Alias, target, StringComparison.OrdinalIgnoreCase);
            var sb = new StringBuilder("UPDATE ");
            string setPart = Expr(toks.GetRange(set, from - set));
            string wherePart = where < 0 ? null : Expr(toks.GetRange(where + 1, toks.Count - where - 1));
            if (!targetIsFirst)
            {
                sb.Append(Expr(name)).Append(' ').Append(setPart).Append(" FROM ").Append(Expr(toks.GetRange(from + 1, fromEnd - from - 1)));
                if (wherePart != null) sb.Append(" WHERE ").Append(wherePart);
                return sb.ToString();
            }
            // UPDATE t SET ... FROM t [alias] JOIN x ON cond ...  ->  UPDATE t AS alias SET ... FROM x ... WHERE cond AND (where)
            sb.Append(Expr(first.Name));
            if (first.Alias != null) sb.Append(" AS ").Append(Quote(first.Alias));
            sb.Append(' ').Append(setPart);
            int i = first.End;
            var conds = new List<string>();
            if (i < fromEnd)
            {
                while (i < fromEnd && (toks[i].Is("INNER") || toks[i].Is("LEFT") || toks[i].Is("OUTER") || toks[i].Is("JOIN") || toks[i].IsOp(","))) i++;
                var second = TableRef(toks, i);
                int on = second.End;
                int condEnd = fromEnd;
                if (on < fromEnd && toks[on].Is("ON"))
                {
                    int depth = 0;
                    for (int j = on + 1; j < fromEnd; j++)
                    {
                        if (toks[j].IsOp("(")) depth++;
                        else if (toks[j].IsOp(")")) depth--;
                        else if (depth == 0 && (toks[j].Is("JOIN") || toks[j].Is("INNER") || toks[j].Is("LEFT") || toks[j].Is("CROSS"))) { condEnd = j; break; }
                    }
                    conds.Add("(" + Expr(toks.GetRange(on + 1, condEnd - on - 1)) + ")");
                }
                else condEnd = on;
                sb.Append(" FROM ").Append(Expr(toks.GetRange(i, second.End - i)));
                if (condEnd < fromEnd) sb.Append(' ').Append(Expr(toks.GetRange(condEnd, fromEnd - condEnd)));
            }
            if (wherePart != null) conds.Add("(" + wherePart + ")");
            if (conds.Count > 0) sb.Append(" WHERE ").Append(string.Join(" AND ", conds));
            return sb.ToString();
        }

        /// <summary>DELETE [FROM] t FROM t [alias] JOIN ... WHERE ...  ->  DELETE FROM t WHERE rowid IN (SELECT alias.rowid FROM ...).</summary>
        string DeleteFrom(List<Tok> toks, int targetAt, int secondFrom)
        {
            string target = toks[secondFrom - 1].Text;
            var first = TableRef(toks, secondFrom + 1);
            List<Tok> table = toks.GetRange(targetAt, secondFrom - targetAt);
            string rowidOf = Quote(target);
            // the target may be an alias declared in the FROM list
            for (int i = secondFrom + 1; i < toks.Count; i++)
            {
                if (toks[i].IsName && !IsClauseWord(toks[i]))
                {
                    var r = TableRef(toks, i);
                    if (string.Equals(r.Alias, target, StringComparison.OrdinalIgnoreCase)) { table = r.Name; break; }
                    i = r.End - 1;
                }
            }
            return "DELETE FROM " + Expr(table) + " WHERE rowid IN (SELECT " + rowidOf + ".rowid FROM " + Expr(toks.Skip(secondFrom + 1).ToList()) + ")";
        }

        public static string Quote(string id) => "\"" + id.Replace("\"", "\"\"") + "\"";

        public string Expr(List<Tok> toks)
        {
            var sb = new StringBuilder();
            Emit(toks, 0, toks.Count, sb);
            return sb.ToString();
        }

        /// <summary>
        /// NEWSEQUENTIALID maps to NEWID's function, though SQL Server makes each NEWSEQUENTIALID
        /// value greater than earlier ones. SYSDATETIME and SYSUTCDATETIME map to the same
        /// functions as GETDATE and GETUTCDATE. DATALENGTH becomes SQLite length(), which counts
        /// characters of text rather than bytes. SCOPE_IDENTITY becomes last_insert_rowid(), the
        /// rowid of the connection's latest insert into any table, not an identity value of the
        /// current scope.
        /// </summary>
        static readonly Dictionary<string, string> Functions = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase)
        {
            ["GETDATE"] = "getdate", ["SYSDATETIME"] = "getdate", ["GETUTCDATE"] = "getutcdate", ["SYSUTCDATETIME"] = "getutcdate",
            ["NEWID"] = "newid", ["NEWSEQUENTIALID"] = "newid", ["ISNULL"] = "ifnull", ["LEN"] = "len", ["SUBSTRING"] = "substr",
            ["CHARINDEX"] = "charindex", ["SCOPE_IDENTITY"] = "last_insert_rowid", ["COUNT_BIG"] = "count", ["DATALENGTH"] = "length",
            ["YEAR"] = "year", ["MONTH"] = "month", ["DAY"] = "day", ["DATEADD"] = "dateadd", ["DATEDIFF"] = "datediff", ["DATEPART"] = "datepart",
        };

        void Emit(List<Tok> toks, int a, int b, StringBuilder sb)
        {
            int depth = 0;
            var limits = new Dictionary<int, string>();
            for (int i = a; i < b; i++)
            {
                Tok k = toks[i];
                Tok prev = i > a ? toks[i - 1] : null;
                Tok next = i + 1 < b ? toks[i + 1] : null;
                switch (k.Kind)
                {
                    case TokKind.Str:
                        Space(sb).Append('\'').Append(k.Text.Replace("'", "''")).Append('\'');
                        continue;
                    case TokKind.Num:
                        if (k.Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase)) Space(sb).Append("X'").Append(k.Text.Substring(2)).Append('\'');
                        else Space(sb).Append(k.Text);
                        continue;
                    case TokKind.Var:
                        if (k.Text.StartsWith("@@")) Space(sb).Append(global(k.Text.Substring(2).ToUpperInvariant()));
                        else Space(sb).Append(k.Text.ToLowerInvariant());
                        continue;
                    case TokKind.Op:
                        if (k.Text == "(") { depth++; sb.Append('('); continue; }
                        if (k.Text == ")")
                        {
                            if (limits.TryGetValue(depth, out var lim)) { sb.Append(lim); limits.Remove(depth); }
                            depth--; sb.Append(')'); continue;
                        }
                        // Only a + next to a string literal becomes ||. A + between two string
                        // columns or variables stays +, which SQLite treats as numeric addition
                        // where SQL Server concatenates.
                        if (k.Text == "+" && ((prev != null && prev.Kind == TokKind.Str) || (next != null && next.Kind == TokKind.Str))) { Space(sb).Append("||"); continue; }
                        if (k.Text == ".") { sb.Append('.'); continue; }
                        if (k.Text == ",") { sb.Append(','); continue; }
                        Space(sb).Append(k.Text);
                        continue;
                }
                // names and keywords
                if (k.IsName && next != null && next.IsOp(".") || (k.IsOp(".")))
                {
                    // dotted name chain: [db.][dbo.]table[.column]
                    var parts = new List<Tok>();
                    int j = i;
                    while (j < b && (toks[j].IsName || toks[j].IsOp("*") || toks[j].IsOp(".")))
                    {
                        if (toks[j].IsOp(".")) { if (j + 1 < b && toks[j + 1].IsOp(".")) parts.Add(new Tok(TokKind.Quoted, "", k.Line)); j++; continue; }
                        parts.Add(toks[j]); j++;
                        if (!(j < b && toks[j].IsOp("."))) break;
                    }
                    // The sys.columns built below has only the columns name and object_id, for
                    // tables of the main SQLite database, unlike SQL Server's catalog view with
                    // many more columns.
                    if (parts.Count >= 3 && (parts[1].Text.Length == 0 || parts[1].Text.Equals("dbo", StringComparison.OrdinalIgnoreCase))) parts.RemoveRange(0, 2);
                    else if (parts.Count >= 2 && parts[0].Text.Equals("dbo", StringComparison.OrdinalIgnoreCase)) parts.RemoveAt(0);
                    // sys.columns of the dbo tables from SQLite's own table info; object_id is the table's rowid in sqlite_master
                    if (parts.Count == 2 && parts[0].Text.Equals("sys", StringComparison.OrdinalIgnoreCase) && parts[1].Text.Equals("columns", StringComparison.OrdinalIgnoreCase))
                        Space(sb).Append("(SELECT c.name COLLATE NOCASE AS name, t.rowid AS object_id FROM sqlite_master t, pragma_table_info(t.name, 'main') c WHERE t.type = 'table')");
                    else Space(sb).Append(string.Join(".", parts.Select(x => x.Text == "*" ? "*" : Quote(x.Text))));
                    i = j - 1;
                    continue;
                }
                if (k.Kind == TokKind.Quoted) { Space(sb).Append(Quote(k.Text)); continue; }
                if (k.Text.StartsWith("#")) { Space(sb).Append(Quote(k.Text)); continue; }
                string up = k.Text.ToUpperInvariant();
                if (up == "TOP" && prev != null && (prev.Is("SELECT") || prev.Is("DISTINCT") || prev.Is("ALL")))
                {
                    string n;
                    if (next.IsOp("("))
                    {
                        int close = Match(toks, i + 1, b);
                        n = " LIMIT (" + Sub(toks, i + 2, close) + ")";
                        i = close;
                    }
                    else { n = " LIMIT " + (next.Kind == TokKind.Var ? next.Text.ToLowerInvariant() : next.Text); i++; }
                    // PERCENT is skipped, so TOP 10 PERCENT returns at most 10 rows rather than
                    // ten percent of the rows.
                    if (i + 1 < b && toks[i + 1].Is("PERCENT")) i++;
                    limits[depth] = n;
                    continue;
                }
                if (up == "OFFSET" && next != null && (next.Kind == TokKind.Num || next.Kind == TokKind.Var || next.IsOp("(")))
                {
                    int j = i + 1;
                    var off = new List<Tok>();
                    while (j < b && !toks[j].Is("ROWS") && !toks[j].Is("ROW")) off.Add(toks[j++]);
                    j++;
                    string fetch = "-1";
                    if (j < b && toks[j].Is("FETCH"))
                    {
                        j += 2;
                        var f = new List<Tok>();
                        while (j < b && !toks[j].Is("ROWS") && !toks[j].Is("ROW")) f.Add(toks[j++]);
                        j += 2;
                        fetch = Expr(f);
                    }
                    Space(sb).Append("LIMIT ").Append(fetch).Append(" OFFSET ").Append(Expr(off));
                    i = j - 1;
                    continue;
                }
                // Locking and index hints are dropped together with their parentheses and have no
                // effect.
                if (up == "WITH" && next != null && next.IsOp("(") && i + 2 < b && toks[i + 2].Kind == TokKind.Word &&
                    new[] { "NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "PAGLOCK", "XLOCK", "READCOMMITTED", "SERIALIZABLE", "INDEX", "READUNCOMMITTED" }.Contains(toks[i + 2].Text.ToUpperInvariant()))
                {
                    i = Match(toks, i + 1, b);
                    continue;
                }
                if (up == "CURRENT_TIMESTAMP") { Space(sb).Append("getdate()"); continue; }
                if (next != null && next.IsOp("("))
                {
                    if (up == "CAST" || up == "TRY_CAST" || up == "CONVERT" || up == "TRY_CONVERT")
                    {
                        int close = Match(toks, i + 1, b);
                        List<Tok> typeToks, inner;
                        if (up.EndsWith("CAST"))
                        {
                            int asAt = -1, d = 0;
                            for (int j = i + 2; j < close; j++)
                            {
                                if (toks[j].IsOp("(")) d++; else if (toks[j].IsOp(")")) d--;
                                else if (d == 0 && toks[j].Is("AS")) asAt = j;
                            }
                            inner = toks.GetRange(i + 2, asAt - i - 2);
                            typeToks = toks.GetRange(asAt + 1, close - asAt - 1);
                        }
                        else
                        {
                            int comma = i + 2, d = 0;
                            for (; comma < close; comma++) { if (toks[comma].IsOp("(")) d++; else if (toks[comma].IsOp(")")) d--; else if (d == 0 && toks[comma].IsOp(",")) break; }
                            typeToks = toks.GetRange(i + 2, comma - i - 2);
                            // A third CONVERT argument, the style, is never read, so date and
                            // number formatting styles have no effect.
                            int end = comma + 1; d = 0;
                            for (; end < close; end++) { if (toks[end].IsOp("(")) d++; else if (toks[end].IsOp(")")) d--; else if (d == 0 && toks[end].IsOp(",")) break; }
                            inner = toks.GetRange(comma + 1, end - comma - 1);
                        }
                        Space(sb).Append(Cast(Expr(inner), TypeOf(typeToks)));
                        i = close;
                        continue;
                    }
                    // Only a string literal argument is handled, and only tables are found,
                    // whereas SQL Server's OBJECT_ID also finds procedures, views and other
                    // schema-scoped objects; a second object-type argument is skipped.
                    if (up == "OBJECT_ID" && i + 2 < b && toks[i + 2].Kind == TokKind.Str)
                    {
                        // the rowid of a dbo table in sqlite_master, as sys.columns gives it; NULL for other schemas, which sys.columns leaves out
                        var name = Lexer.Lex(toks[i + 2].Text).Where(x => x.IsName).Select(x => x.Text).ToList();
                        bool dbo = name.Count < 2 || name[^2].Equals("dbo", StringComparison.OrdinalIgnoreCase);
                        Space(sb).Append(dbo ? "(SELECT rowid FROM sqlite_master WHERE type = 'table' AND name = '" + name[^1].Replace("'", "''") + "' COLLATE NOCASE)" : "NULL");
                        i = Match(toks, i + 1, b);
                        continue;
                    }
                    if (Functions.TryGetValue(up, out var fn))
                    {
                        Space(sb).Append(fn);
                        if ((up == "DATEADD" || up == "DATEDIFF" || up == "DATEPART") && i + 2 < b && toks[i + 2].Kind == TokKind.Word)
                        {
                            sb.Append("('").Append(toks[i + 2].Text.ToLowerInvariant()).Append('\'');
                            depth++;
                            i += 2;
                        }
                        continue;
                    }
                }
                Space(sb).Append(k.Text);
            }
            foreach (var kv in limits.OrderByDescending(x => x.Key)) sb.Append(kv.Value);
        }

        string Sub(List<Tok> toks, int a, int b) { var sb = new StringBuilder(); Emit(toks, a, b, sb); return sb.ToString(); }

        static int Match(List<Tok> toks, int open, int b)
        {
            int d = 0;
            for (int j = open; j < b; j++)
            {
                if (toks[j].IsOp("(")) d++;
                else if (toks[j].IsOp(")")) { d--; if (d == 0) return j; }
            }
            throw new SqlError(102, "Incorrect syntax near '('.", 15);
        }

        public static SqlType TypeOf(List<Tok> typeToks)
        {
            string name = typeToks.Count > 0 ? typeToks[0].Text : "";
            var args = typeToks.Skip(1).Where(x => x.Kind == TokKind.Num || x.Is("MAX")).Select(x => x.Text).ToArray();
            return SqlType.Parse(name, args) ?? throw new SqlError(243, "Type " + name + " is not a defined system type.");
        }

        public static string Cast(string expr, SqlType t)
        {
            switch (t.Kind)
            {
                case SqlKind.Int: case SqlKind.BigInt: case SqlKind.SmallInt: case SqlKind.TinyInt: return "CAST(" + expr + " AS INTEGER)";
                case SqlKind.Bit: return "tobit(" + expr + ")";
                // DECIMAL becomes REAL, a binary floating-point value, so SQL Server's exact
                // decimal arithmetic is not kept.
                case SqlKind.Decimal: case SqlKind.Float: case SqlKind.Real: return "CAST(" + expr + " AS REAL)";
                case SqlKind.DateTime: return "dtnorm(" + expr + ")";
                case SqlKind.DateTime2: return "dtnorm2(" + expr + ")";
                case SqlKind.Date: return "dtdate(" + expr + ")";
                case SqlKind.Guid: return "toguid(" + expr + ")";
                case SqlKind.VarBinary: case SqlKind.Binary: return "CAST(" + expr + " AS BLOB)";
                // Lengths such as varchar(3) are ignored, so no truncation happens, where SQL
                // Server would cut CAST('abcdef' AS varchar(3)) to 'abc'.
                default: return "CAST(" + expr + " AS TEXT)";
            }
        }

        static StringBuilder Space(StringBuilder sb)
        {
            if (sb.Length > 0 && sb[^1] != '(' && sb[^1] != '.' && sb[^1] != ' ') sb.Append(' ');
            return sb;
        }

        /// <summary>
        /// Types and names of the top-level select items that SQLite cannot type (CAST/CONVERT, @variables, literals).
        /// Positional list; null where the item is a column (typed from the table) or '*'.
        /// </summary>
        public static List<(SqlType Type, string Alias, bool Star, bool Expression)> SelectItems(List<Tok> toks, Func<string, SqlType> varType)
        {
            var items = new List<(SqlType, string, bool, bool)>();
            if (toks.Count == 0 || !toks[0].Is("SELECT")) return items;
            int i = 1;
            if (i < toks.Count && (toks[i].Is("DISTINCT") || toks[i].Is("ALL"))) i++;
            if (i < toks.Count && toks[i].Is("TOP")) { i++; if (toks[i].IsOp("(")) i = Match(toks, i, toks.Count) + 1; else i++; }
            int depth = 0, st = i;
            for (; i <= toks.Count; i++)
            {
                bool end = i == toks.Count;
                if (!end)
                {
                    if (toks[i].IsOp("(")) depth++;
                    else if (toks[i].IsOp(")")) depth--;
                }
                if (end || (depth == 0 && (toks[i].IsOp(",") || toks[i].Is("FROM") || toks[i].Is("INTO") || toks[i].Is("WHERE") || toks[i].Is("UNION") || toks[i].Is("ORDER") || toks[i].Is("GROUP"))))
                {
                    var item = toks.GetRange(st, i - st);
                    items.Add(Classify(item, varType));
                    if (end || !toks[i].IsOp(",")) break;
                    st = i + 1;
                }
            }
            return items;
        }

        static (SqlType, string, bool, bool) Classify(List<Tok> item, Func<string, SqlType> varType)
        {
            if (item.Count == 0) return (null, null, false, false);
            if (item[^1].IsOp("*")) return (null, null, true, false);
            string alias = null;
            var expr = item;
            if (item.Count >= 2 && item[^1].IsName && (item[^2].Is("AS") || (!item[^2].IsOp(".") && !IsClauseWord(item[^1]))))
            {
                alias = item[^1].Text;
                expr = item.Take(item.Count - (item[^2].Is("AS") ? 2 : 1)).ToList();
            }
            else if (item.Count >= 3 && item[1].IsOp("=") && item[0].IsName)
            {
                alias = item[0].Text;
                expr = item.Skip(2).ToList();
            }
            bool plainColumn = expr.All(x => x.IsName || x.IsOp("."));
            SqlType type = null;
            // Whole-number literals are typed int whatever their size, while SQL Server types
            // integer literals beyond the int range as numeric.
            if (expr.Count == 1 && expr[0].Kind == TokKind.Var && !expr[0].Text.StartsWith("@@")) type = varType(expr[0].Text);
            else if (expr.Count == 1 && expr[0].Kind == TokKind.Num && !expr[0].Text.Contains('.')) type = SqlType.Int;
            else if (expr.Count >= 4 && expr[1].IsOp("(") && (expr[0].Is("CAST") || expr[0].Is("TRY_CAST")) && expr[^1].IsOp(")"))
            {
                int asAt = expr.FindLastIndex(x => x.Is("AS"));
                if (asAt > 0) type = TypeOf(expr.GetRange(asAt + 1, expr.Count - asAt - 2));
            }
            else if (expr.Count >= 4 && expr[1].IsOp("(") && (expr[0].Is("CONVERT") || expr[0].Is("TRY_CONVERT")))
            {
                int comma = expr.FindIndex(x => x.IsOp(","));
                if (comma > 0) type = TypeOf(expr.GetRange(2, comma - 2));
            }
            else if (expr.Count >= 4 && expr[0].Is("CASE") && expr[^1].Is("END"))
            {
                // A CASE takes the type of its first THEN value, e.g. cast(1 as bit) of EF's Any().
                int then = -1, stop = 1;
                // Only the first THEN branch sets the type, whereas SQL Server gives CASE the type
                // of highest precedence among all its result branches.
                for (; stop < expr.Count - 1; stop++)
                {
                    if (expr[stop].IsOp("(")) stop = Match(expr, stop, expr.Count);
                    else if (expr[stop].Is("THEN")) then = stop;
                    else if (then >= 0 && (expr[stop].Is("WHEN") || expr[stop].Is("ELSE"))) break;
                }
                if (then > 0) type = Classify(expr.GetRange(then + 1, stop - then - 1), varType).Item1;
            }
            else if (expr.Count >= 3 && expr[1].IsOp("(") && Match(expr, 1, expr.Count) == expr.Count - 1)
            {
                switch (expr[0].Text.ToUpperInvariant())
                {
                    case "COUNT": case "LEN": case "DATEDIFF": case "DATEPART": case "YEAR": case "MONTH": case "DAY": case "CHARINDEX": type = SqlType.Int; break;
                    // SYSDATETIME is typed DateTime here, while SQL Server returns datetime2(7)
                    // for it.
                    case "GETDATE": case "GETUTCDATE": case "SYSDATETIME": case "DATEADD": type = SqlType.DateTime; break;
                    case "NEWID": type = SqlType.Guid; break;
                }
            }
            return (type, alias, false, !plainColumn);
        }
    }
}
