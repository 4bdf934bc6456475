// T-SQL text for the SQL Server stand-in (see Program.cs): splits a batch into statements (T-SQL
// needs no ';' between them) and rewrites the forms LINQ to SQL and the code send that MariaDB's
// MSSQL mode does not take: TOP (n), SCOPE_IDENTITY(), @@IDENTITY, @@ROWCOUNT, CONVERT(type, x),
// CAST(x AS T-SQL type) (bit: the function dbo.mssql_bit of db/00_init.sql), 2-argument ISNULL,
// + between strings, GETDATE(), table-valued @parameters.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace SqlServerStandIn
{
    enum K { Ws, Com, Str, Id, Word, Num, Var, P }

    sealed class Tok
    {
        public readonly K K;
        public readonly string T;
        public Tok(K k, string t) { K = k; T = t; }
        public string U => T.ToUpperInvariant();
        public bool Sig => K != K.Ws && K != K.Com;
        public bool Is(string p) => K == K.P && T == p;
        public bool IsWord(string w) => K == K.Word && U == w;
        public override string ToString() => T;
    }

    static class Sql
    {
        public static List<Tok> Lex(string s)
        {
            var l = new List<Tok>();
            for (int i = 0; i < s.Length;)
            {
                char c = s[i];
                int j = i + 1;
                K k;
                if (char.IsWhiteSpace(c)) { while (j < s.Length && char.IsWhiteSpace(s[j])) j++; k = K.Ws; }
                else if (c == '-' && j < s.Length && s[j] == '-') { j = s.IndexOf('\n', j); if (j < 0) j = s.Length; k = K.Com; }
                else if (c == '/' && j < s.Length && s[j] == '*') { j = s.IndexOf("*/", j + 1, StringComparison.Ordinal); j = j < 0 ? s.Length : j + 2; k = K.Com; }
                else if (c == '\'' || ((c == 'N' || c == 'n') && j < s.Length && s[j] == '\'')) { j = Close(s, c == '\'' ? j : j + 1, '\''); k = K.Str; }
                else if (c == '[') { j = Close(s, j, ']'); k = K.Id; }
                else if (c == '"' || c == '`') { j = Close(s, j, c); k = K.Id; }
                else if (c == '@') { while (j < s.Length && (char.IsLetterOrDigit(s[j]) || "_@#$".IndexOf(s[j]) >= 0)) j++; k = K.Var; }
                else if (char.IsLetter(c) || c == '_' || c == '#') { while (j < s.Length && (char.IsLetterOrDigit(s[j]) || "_#$".IndexOf(s[j]) >= 0)) j++; k = K.Word; }
                else if (char.IsDigit(c) || (c == '.' && j < s.Length && char.IsDigit(s[j]))) { while (j < s.Length && (char.IsLetterOrDigit(s[j]) || s[j] == '.')) j++; k = K.Num; }
                else k = K.P;
                l.Add(new Tok(k, s.Substring(i, j - i)));
                i = j;
            }
            return l;
        }

        // j: just past the opening quote; returns just past the closing one (a doubled quote is a quote)
        static int Close(string s, int j, char open)
        {
            char q = open == '[' ? ']' : open;
            for (; j < s.Length; j++)
                if (s[j] == q) { if (j + 1 < s.Length && s[j + 1] == q) j++; else return j + 1; }
            return s.Length;
        }

        // Statements of a batch: at top level, ';' ends one, and so does a keyword that can only
        // start the next (LINQ to SQL sends "INSERT ... VALUES (...)\r\n\r\nSELECT CONVERT(...)").
        public static List<List<Tok>> Split(string text)
        {
            var res = new List<List<Tok>>();
            var cur = new List<Tok>();
            int depth = 0;
            string first = null, prev = null;
            bool values = false;
            void Flush() { if (first != null) res.Add(cur); cur = new List<Tok>(); first = prev = null; values = false; }
            foreach (var t in Lex(text))
            {
                if (t.Is("(")) depth++;
                else if (t.Is(")")) depth--;
                if (depth == 0 && t.Is(";")) { Flush(); continue; }
                if (depth == 0 && t.K == K.Word && first != null && Starts(t.U, first, prev, values)) Flush();
                cur.Add(t);
                if (!t.Sig) continue;
                string u = t.K == K.Word ? t.U : t.T;
                first ??= u;
                if (depth == 0 && u == "VALUES") values = true;
                prev = u;
            }
            Flush();
            return res;
        }

        static bool Starts(string u, string first, string prev, bool values)
        {
            switch (u)
            {
                case "INSERT": case "EXEC": case "EXECUTE": case "DECLARE": case "TRUNCATE":
                    return prev != "THEN";
                case "UPDATE": case "DELETE":
                    return prev != "THEN" && prev != "ON" && prev != "FOR" && prev != "KEY";
                case "SELECT":
                    return prev != "UNION" && prev != "ALL" && prev != "EXCEPT" && prev != "INTERSECT" && prev != "AS"
                        && !(first == "INSERT" && !values) && first != "WITH" && first != "CREATE" && first != "ALTER";
                case "SET":
                    return first != "UPDATE" && first != "CREATE" && first != "ALTER" && prev != "CHARACTER";
                default:
                    return false;
            }
        }

        public static string FirstWord(List<Tok> st, int n = 0) => st.Where(t => t.Sig).Skip(n).FirstOrDefault()?.U ?? "";

        public static string Rewrite(List<Tok> st, ICollection<string> tables, Func<string, bool> textVar = null)
        {
            var l = new List<Tok>(st);
            Concat(l, textVar ?? (v => false));
            for (int i = 0; i < l.Count; i++)
            {
                var t = l[i];
                if (t.K == K.Var)
                {
                    // @@IDENTITY gets the same expression as SCOPE_IDENTITY() does at 130, so the
                    // two are not told apart here, whereas in SQL Server @@IDENTITY is the
                    // session's last identity value from any scope, triggers included, and
                    // SCOPE_IDENTITY() only that of the current scope.
                    if (t.U == "@@IDENTITY") l[i] = W("CAST(COALESCE(@scope_identity, LAST_INSERT_ID()) AS DECIMAL(38,0))");
                    else if (t.U == "@@ROWCOUNT") l[i] = W("ROW_COUNT()");
                    else if (tables.Contains(t.T)) l[i] = new Tok(K.Id, "`" + t.T.Substring(1) + "`");
                    continue;
                }
                if (t.K != K.Word) continue;
                int o = Next(l, i);
                if (o >= l.Count || !l[o].Is("(")) { if (t.U == "SELECT") Top(l, i); continue; }
                int c = Match(l, o);
                switch (t.U)
                {
                    case "SCOPE_IDENTITY":
                        l.RemoveRange(i, c - i + 1);
                        l.Insert(i, W("CAST(COALESCE(@scope_identity, LAST_INSERT_ID()) AS DECIMAL(38,0))"));
                        break;
                    case "GETDATE":
                        l.RemoveRange(i, c - i + 1);
                        l.Insert(i, W("NOW(3)"));
                        break;
                    case "ISNULL":
                        // IFNULL keeps the type of whichever argument is returned, whereas SQL
                        // Server's ISNULL converts the result to the type of its first argument,
                        // which can truncate a longer second value.
                        if (Args(l, o, c).Count == 2) l[i] = W("IFNULL");
                        break;
                    case "CONVERT":
                        // Only the first two arguments are used: a third style argument, which in
                        // SQL Server selects the text format for dates and numbers, is dropped.
                        var a = Args(l, o, c);
                        string ty = a.Count >= 2 ? MapType(a[0]) : null;
                        if (ty == null) break;
                        var repl = new List<Tok> { W(ty == "BIT" ? "dbo.mssql_bit(" : "CAST(") };
                        repl.AddRange(a[1]);
                        repl.Add(W(ty == "BIT" ? ")" : " AS " + ty + ")"));
                        l.RemoveRange(i, c - i + 1);
                        l.InsertRange(i, repl);
                        break;
                    case "CAST":
                        int d = 0, asAt = -1;
                        for (int k = o + 1; k < c; k++)
                        {
                            if (l[k].Is("(")) d++; else if (l[k].Is(")")) d--;
                            else if (d == 0 && l[k].IsWord("AS")) asAt = k;
                        }
                        string ct = asAt < 0 ? null : MapType(l.GetRange(asAt + 1, c - asAt - 1));
                        if (ct == null) break;
                        l.RemoveRange(asAt, c - asAt);
                        l.Insert(asAt, W(ct == "BIT" ? "" : " AS " + ct));
                        if (ct == "BIT") l[i] = W("dbo.mssql_bit");
                        break;
                }
            }
            return string.Concat(l.Select(x => x.T));
        }

        // a + b + ... where an operand is text (a string literal, a text parameter, a CONVERT or
        // CAST to a character type) -> CONCAT(a, b, ...)
        static void Concat(List<Tok> l, Func<string, bool> textVar)
        {
            for (int i = 0; i < l.Count; i++)
            {
                if (!l[i].Is("+")) continue;
                int start = OperandLeft(l, i), end = i;
                while (start > 0 && Prev(l, start) >= 0 && l[Prev(l, start)].Is("+")) start = OperandLeft(l, Prev(l, start));
                var ops = new List<List<Tok>> { l.GetRange(start, i - start) };
                for (int k = i; k < l.Count && l[k].Is("+"); k = Next(l, end))
                {
                    int a = Next(l, k), e = OperandRight(l, a);
                    if (e < a) break;
                    ops.Add(l.GetRange(a, e - a + 1));
                    end = e;
                }
                if (ops.Count < 2 || !ops.Any(o => IsText(o, textVar))) continue;
                var repl = new List<Tok> { W("CONCAT(") };
                for (int k = 0; k < ops.Count; k++) { if (k > 0) repl.Add(W(", ")); repl.AddRange(ops[k]); }
                repl.Add(W(")"));
                l.RemoveRange(start, end - start + 1);
                l.InsertRange(start, repl);
                i = start;
            }
        }

        static bool IsText(List<Tok> o, Func<string, bool> textVar)
        {
            var s = o.Where(x => x.Sig).ToList();
            if (s.Count == 1) return s[0].K == K.Str || (s[0].K == K.Var && textVar(s[0].T));
            if (s.SkipWhile(x => x.Is("(")).First().T == "CONCAT(") return true;       // a chain rewritten before
            for (int k = 0; k + 2 < s.Count; k++)
                if ((s[k].IsWord("CONVERT") && s[k + 1].Is("(") && MapType(s.GetRange(k + 2, 1))?.StartsWith("CHAR") == true)
                    || (s[k].IsWord("AS") && MapType(s.GetRange(k + 1, 1))?.StartsWith("CHAR") == true))
                    return true;
            return false;
        }

        static readonly HashSet<string> Keywords = new HashSet<string> { "SELECT", "IN", "EXISTS", "VALUES", "AND", "OR", "NOT", "WHERE", "ON", "THEN", "ELSE", "WHEN", "AS", "BY", "FROM", "JOIN", "CASE" };
        static int Prev(List<Tok> l, int i) { do i--; while (i >= 0 && !l[i].Sig); return i; }

        // first token of the operand that ends just before the operator at op
        static int OperandLeft(List<Tok> l, int op)
        {
            int k = Prev(l, op);
            if (k < 0) return op;
            if (l[k].Is(")"))
            {
                for (int d = 0; k >= 0; k--) { if (l[k].Is(")")) d++; else if (l[k].Is("(") && --d == 0) break; }
                if (k > 0 && l[k - 1].K == K.Word && !Keywords.Contains(l[k - 1].U)) k--;     // a function call
            }
            else if (l[k].IsWord("END"))
                for (int d = 0; k >= 0; k--) { if (l[k].IsWord("END")) d++; else if (l[k].IsWord("CASE") && --d == 0) break; }
            while (Prev(l, k) >= 1 && l[Prev(l, k)].Is(".")) k = Prev(l, Prev(l, k));
            return Math.Max(k, 0);
        }

        // last token of the operand that starts at a
        static int OperandRight(List<Tok> l, int a)
        {
            if (a >= l.Count) return -1;
            int k = a;
            if (l[k].IsWord("CASE"))
            {
                for (int d = 0; k < l.Count; k++) { if (l[k].IsWord("CASE")) d++; else if (l[k].IsWord("END") && --d == 0) break; }
                return Math.Min(k, l.Count - 1);
            }
            if (l[k].Is("(")) return Match(l, k);
            if (!(l[k].K == K.Word || l[k].K == K.Id || l[k].K == K.Var || l[k].K == K.Str || l[k].K == K.Num)) return -1;
            while (Next(l, k) + 1 < l.Count && l[Next(l, k)].Is(".")) k = Next(l, Next(l, k));
            int n = Next(l, k);
            if (l[k].K == K.Word && n < l.Count && l[n].Is("(")) k = Match(l, n);
            return k;
        }

        // SELECT [DISTINCT] TOP (n) ... -> SELECT [DISTINCT] ... LIMIT n, at the end of that query
        static void Top(List<Tok> l, int sel)
        {
            int i = Next(l, sel);
            if (i < l.Count && (l[i].IsWord("DISTINCT") || l[i].IsWord("ALL"))) i = Next(l, i);
            if (i >= l.Count || !l[i].IsWord("TOP")) return;
            int a = Next(l, i), end;
            List<Tok> n;
            if (a < l.Count && l[a].Is("(")) { end = Match(l, a); n = l.GetRange(a + 1, end - a - 1); }
            else { end = a; n = l.GetRange(a, 1); }
            l.RemoveRange(i, end - i + 1);
            int depth = 0, k = i;
            for (; k < l.Count; k++)
            {
                if (l[k].Is("(")) depth++;
                else if (l[k].Is(")") && --depth < 0) break;
            }
            l.Insert(k, W(" LIMIT " + string.Concat(n.Where(x => x.Sig).Select(x => x.T)) + " "));
        }

        static string MapType(List<Tok> a)
        {
            var s = a.Where(x => x.Sig).ToList();
            if (s.Count == 0 || s[0].K != K.Word) return null;
            var args = s.Skip(1).Where(x => x.K == K.Num).Select(x => x.T).ToList();
            switch (s[0].U)
            {
                case "INT": case "INTEGER": case "BIGINT": case "SMALLINT": case "TINYINT": return "SIGNED";
                case "BIT": return "BIT";             // dbo.mssql_bit(x) (db/00_init.sql) gives a BOOLEAN
                case "DECIMAL": case "NUMERIC":
                    return $"DECIMAL({(args.Count > 0 ? args[0] : "18")},{(args.Count > 1 ? args[1] : "0")})";
                case "MONEY": case "SMALLMONEY": return "DECIMAL(19,4)";
                case "FLOAT": case "REAL": return "DOUBLE";
                // With no length this gives a CAST to CHAR that keeps the whole value, whereas SQL
                // Server's CAST and CONVERT give a varchar or nvarchar target with no length a
                // default length of 30.
                case "VARCHAR": case "NVARCHAR": case "CHAR": case "NCHAR": case "TEXT": case "NTEXT": case "SYSNAME":
                    return args.Count > 0 ? $"CHAR({args[0]})" : "CHAR";
                // DATETIME2 defaults to 7 fractional digits in SQL Server but is cut to 3 here,
                // like DATETIME.
                case "DATETIME": case "DATETIME2": case "SMALLDATETIME": return "DATETIME(3)";
                case "DATE": return "DATE";
                // SQL Server's TIME defaults to 7 fractional digits; here it gets 6.
                case "TIME": return "TIME(6)";
                case "UNIQUEIDENTIFIER": return "CHAR(36)";
                case "BINARY": case "VARBINARY": case "IMAGE": return "BINARY";
                default: return null;
            }
        }

        static Tok W(string s) => new Tok(K.Word, s);
        static int Next(List<Tok> l, int i) { do i++; while (i < l.Count && !l[i].Sig); return i; }
        static int Match(List<Tok> l, int open)
        {
            int d = 0;
            for (int k = open; k < l.Count; k++)
                if (l[k].Is("(")) d++;
                else if (l[k].Is(")") && --d == 0) return k;
            return l.Count - 1;
        }

        // the comma-separated arguments between the parentheses at o and c
        public static List<List<Tok>> Args(List<Tok> l, int o, int c)
        {
            var res = new List<List<Tok>> { new List<Tok>() };
            int d = 0;
            for (int k = o + 1; k < c; k++)
            {
                if (l[k].Is("(")) d++; else if (l[k].Is(")")) d--;
                if (d == 0 && l[k].Is(",")) res.Add(new List<Tok>()); else res[res.Count - 1].Add(l[k]);
            }
            return res;
        }
    }
}
