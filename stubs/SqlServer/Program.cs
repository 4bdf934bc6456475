// Stands in for Microsoft SQL Server, which cannot be had here: a small TDS 7.4 server on
// 127.0.0.1:1433 (no encryption) that serves what the code's System.Data.SqlClient and LINQ to SQL
// send - LOGIN7, SQL batches, sp_executesql, stored procedures by name (output parameters, return
// status, table-valued parameters), TransMgrReq transactions - and hands every request to MariaDB
// through MySqlConnector, one MariaDB session per client connection, rewriting the T-SQL forms
// MariaDB's MSSQL mode does not take (Sql.cs). Conventions of the schema it serves: db/README.md.
// Usage: dotnet SqlServerStandIn.dll [port] [MySqlConnector connection string]; STANDIN_TRACE=1
// prints every statement handed on.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Data.SqlTypes;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using MySqlConnector;

namespace SqlServerStandIn
{
    sealed class TdsError : Exception
    {
        public readonly int Number;
        public TdsError(int number, string message) : base(message) { Number = number; }
    }

    sealed class Param
    {
        public string Name;
        public bool Out;
        public TypeInfo Ti;
        public object Value;
        public bool Tvp => Ti.Type == 0xF3;
    }

    // an argument of a procedure call: Expr is SQL over the command's parameters
    sealed class Arg
    {
        public string Name, Expr;
        public bool Out;
        public Param Tvp;
        public Action<object> Set;
    }

    static class Program
    {
        static void Main(string[] args)
        {
            Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
            int port = args.Length > 0 ? int.Parse(args[0]) : 1433;
            string my = args.Length > 1 ? args[1] : "Server=127.0.0.1;Port=3307;User ID=sa;Password=sa";
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.Error.WriteLine($"SQL Server stand-in on 127.0.0.1:{port}");
            int spid = 50;
            while (true)
            {
                var client = listener.AcceptTcpClient();
                var s = new Session(client, my, Interlocked.Increment(ref spid));
                new Thread(s.Run) { IsBackground = true }.Start();
            }
        }
    }

    sealed class Session
    {
        static readonly bool Trace = Environment.GetEnvironmentVariable("STANDIN_TRACE") == "1";
        static readonly StringComparer Ci = StringComparer.OrdinalIgnoreCase;
        readonly TcpClient client;
        readonly Stream io;
        readonly string mysql;
        readonly int spid;
        MySqlConnection db;
        int packetSize = 4096;
        long tranId;
        bool inTran;

        public Session(TcpClient client, string mysql, int spid)
        {
            this.client = client;
            io = client.GetStream();
            this.mysql = mysql;
            this.spid = spid;
        }

        public void Run()
        {
            try
            {
                while (true)
                {
                    var (type, status, body) = Receive();
                    if (body == null) return;
                    var w = new Wr();
                    // An attention is answered only after the previous request has finished,
                    // because requests are read one at a time, so nothing is cancelled. SQL Server
                    // stops the running request when the attention arrives.
                    if (type == 0x06) { Send(w.Done(0xFD, 0x20, 0)); continue; }          // attention
                    // On the reset-connection flag of a pooled connection, only an open
                    // transaction is rolled back. SQL Server resets the whole session, but here
                    // the MariaDB session keeps its temporary tables, user variables and SET
                    // options for the next user of the connection.
                    if ((status & 0x08) != 0 && inTran) { Exec("ROLLBACK"); inTran = false; } // pooled connection reset
                    try
                    {
                        switch (type)
                        {
                            case 0x12: Send(PreLogin()); continue;
                            case 0x10: if (!Login(body, w)) { Send(w); return; } break;
                            case 0x01: Batch(body, w); break;
                            case 0x03: Rpc(body, w); break;
                            case 0x0E: TransMgr(body, w); break;
                            default: throw new TdsError(50000, $"TDS message 0x{type:X2} is not served by the SQL Server stand-in");
                        }
                    }
                    catch (Exception e) when (!(e is IOException))
                    {
                        w = new Wr();
                        Error(w, e);
                        w.Done(0xFD, 0x02, 0);
                    }
                    Send(w);
                }
            }
            catch (IOException) { }
            catch (Exception e) { Console.Error.WriteLine($"[{spid}] {e}"); }
            finally
            {
                db?.Dispose();
                client.Close();
            }
        }

        (byte, byte, byte[]) Receive()
        {
            var ms = new MemoryStream();
            var h = new byte[8];
            byte type = 0, status = 0;
            for (bool first = true; ; first = false)
            {
                if (!Fill(h)) return (0, 0, null);
                var body = new byte[((h[2] << 8) | h[3]) - 8];
                if (!Fill(body)) return (0, 0, null);
                if (first) { type = h[0]; status = h[1]; }
                ms.Write(body, 0, body.Length);
                if ((h[1] & 0x01) != 0) return (type, status, ms.ToArray());
            }
        }

        bool Fill(byte[] b)
        {
            for (int n = 0, k; n < b.Length; n += k)
                if ((k = io.Read(b, n, b.Length - n)) == 0) return false;
            return true;
        }

        void Send(Wr w) => Send(w.ToArray());
        void Send(byte[] data)
        {
            int chunk = packetSize - 8, id = 1;
            var buf = new MemoryStream();
            for (int off = 0; ; off += chunk)
            {
                int n = Math.Min(chunk, data.Length - off);
                bool last = off + n >= data.Length;
                buf.Write(new byte[] { 0x04, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), (byte)(spid >> 8), (byte)spid, (byte)id++, 0 }, 0, 8);
                buf.Write(data, off, n);
                if (last) break;
            }
            io.Write(buf.GetBuffer(), 0, (int)buf.Length);
        }

        /// <summary>
        /// SQL Server can offer TLS, but this reply says encryption is not supported, so a client
        /// whose connection string insists on encryption cannot connect here.
        /// </summary>
        static byte[] PreLogin()
        {
            // VERSION 15.0.2000, ENCRYPTION = NOT_SUP, INSTOPT, THREADID, MARS off
            var opts = new (byte, byte[])[] { (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (3, new byte[0]), (4, new byte[] { 0 }) };
            var w = new Wr();
            int off = opts.Length * 5 + 1;
            foreach (var (tok, data) in opts) { w.U8(tok).U8(off >> 8).U8(off).U8(data.Length >> 8).U8(data.Length); off += data.Length; }
            w.U8(0xFF);
            foreach (var (_, data) in opts) w.Bytes(data);
            return w.ToArray();
        }

        bool Login(byte[] b, Wr w)
        {
            string F(int at) => Encoding.Unicode.GetString(b, BitConverter.ToUInt16(b, at), BitConverter.ToUInt16(b, at + 2) * 2);
            int size = BitConverter.ToInt32(b, 8);
            packetSize = size >= 512 && size <= 32767 ? size : 4096;
            string database = F(68);
            // A login that names no database gets the MariaDB database dbo, not the login's
            // default database as on SQL Server.
            if (database == "") database = "dbo";
            try
            {
                var cs = new MySqlConnectionStringBuilder(mysql)
                {
                    Database = database, Pooling = false, AllowUserVariables = true, GuidFormat = MySqlGuidFormat.Char36,
                    ConvertZeroDateTime = true, UseAffectedRows = false, DefaultCommandTimeout = 0, CharacterSet = "utf8mb4"
                };
                db = new MySqlConnection(cs.ConnectionString);
                db.Open();
                Exec("SET SESSION sql_mode = CONCAT(@@sql_mode, ',MSSQL,NO_BACKSLASH_ESCAPES'); SET SESSION TRANSACTION ISOLATION LEVEL READ COMMITTED");
            }
            catch (Exception e)
            {
                // 18456, not 4060: SqlClient retries a login that fails with 4060 after 10 s
                w.Error(18456, $"Cannot open database \"{database}\" requested by the login. The login failed. ({e.Message})", 14);
                w.Done(0xFD, 0x02, 0);
                return false;
            }
            w.EnvChange(1, database, "master");
            w.EnvChange(7, TypeInfo.DefaultCollation, new byte[0]);
            w.Token(0xAD, new Wr().U8(1).U8(0x74).U8(0).U8(0).U8(4).BStr("Microsoft SQL Server").U8(15).U8(0).U8(0x07).U8(0xD0));
            w.EnvChange(4, packetSize.ToString(CultureInfo.InvariantCulture), "4096");
            w.Done(0xFD, 0, 0);
            return true;
        }

        static int SkipHeaders(byte[] b) => (int)BitConverter.ToUInt32(b, 0);

        void Batch(byte[] body, Wr w)
        {
            var r = new Rd(body, SkipHeaders(body));
            try { ExecText(r.Rest(), new Dictionary<string, Param>(Ci), w, false); }
            catch (Exception e) when (!(e is IOException)) { Error(w, e); w.Done(0xFD, 0x02, 0); return; }
            w.Final();
        }

        void Rpc(byte[] body, Wr w)
        {
            var r = new Rd(body, SkipHeaders(body));
            while (!r.End)
            {
                int nameLen = r.U16(), procId = 0;
                string name = null;
                if (nameLen == 0xFFFF) procId = r.U16(); else name = r.Str(nameLen);
                r.U16();
                var ps = new List<Param>();
                while (!r.End && r.Peek() != 0x80 && r.Peek() != 0xFF)
                {
                    var p = new Param { Name = r.BStr() };
                    p.Out = (r.U8() & 0x01) != 0;
                    p.Ti = TypeInfo.Read(r);
                    p.Value = p.Ti.ReadValue(r);
                    ps.Add(p);
                }
                bool more = !r.End;
                if (more) r.U8();
                try
                {
                    int status;
                    if (procId == 10 || Ci.Equals(Last(name ?? ""), "sp_executesql")) status = ExecuteSql(ps, w);
                    else if (name != null) status = CallRpc(name, ps, w);
                    else throw new TdsError(2812, $"Procedure id {procId} is not served by the SQL Server stand-in.");
                    w.U8(0x79).I32(status);
                    for (int i = 0; i < ps.Count; i++)
                    {
                        if (!ps[i].Out) continue;
                        var ti = ps[i].Ti.ForOutput();
                        w.U8(0xAC).U16(i).BStr(ps[i].Name).U8(0x01).I32(0).U16(0x0001);
                        ti.Write(w);
                        ti.WriteValue(w, ps[i].Value);
                    }
                    w.Done(0xFE, more ? 0x01 : 0, 0);
                }
                catch (Exception e) when (!(e is IOException))
                {
                    Error(w, e);
                    w.Done(0xFE, 0x02 | (more ? 0x01 : 0), 0);
                }
            }
        }

        void TransMgr(byte[] body, Wr w)
        {
            var r = new Rd(body, SkipHeaders(body));
            int req = r.U16();
            byte[] id() => BitConverter.GetBytes(tranId);
            void Begin()
            {
                int iso = r.U8(); r.BStr();
                // TDS isolation level 5 is SNAPSHOT, which MariaDB lacks, so it runs here as
                // REPEATABLE READ.
                string[] levels = { null, "READ UNCOMMITTED", "READ COMMITTED", "REPEATABLE READ", "SERIALIZABLE", "REPEATABLE READ" };
                if (iso > 0 && iso < levels.Length) Exec("SET TRANSACTION ISOLATION LEVEL " + levels[iso]);
                Exec("START TRANSACTION");
                inTran = true;
                tranId++;
                w.EnvChange(8, id(), new byte[0]);
            }
            switch (req)
            {
                case 5: Begin(); break;
                case 7: case 8:
                    string save = r.BStr();
                    if (req == 8 && save != "") { Exec($"ROLLBACK TO SAVEPOINT `{save}`"); break; }
                    Exec(req == 7 ? "COMMIT" : "ROLLBACK");
                    inTran = false;
                    w.EnvChange(req == 7 ? 9 : 10, new byte[0], id());
                    if (!r.End && (r.U8() & 1) != 0) Begin();
                    break;
                case 9: Exec($"SAVEPOINT `{r.BStr()}`"); break;
                default: throw new TdsError(50000, $"Transaction request {req} is not served by the SQL Server stand-in.");
            }
            w.Done(0xFD, 0, 0);
        }

        // sp_executesql: the statement, its declarations, then the named parameters
        int ExecuteSql(List<Param> ps, Wr w)
        {
            var vars = new Dictionary<string, Param>(Ci);
            foreach (var p in ps.Skip(2)) vars[p.Name] = p;
            var tvps = vars.Values.Where(p => p.Tvp).ToList();
            try
            {
                foreach (var p in tvps) CreateTvp(null, p.Name.TrimStart('@'), p);
                ExecText(ps[0].Value as string ?? "", vars, w, true);
            }
            finally { foreach (var p in tvps) Exec($"DROP TEMPORARY TABLE IF EXISTS `{p.Name.TrimStart('@')}`"); }
            return 0;
        }

        int CallRpc(string name, List<Param> ps, Wr w)
        {
            var vals = new Dictionary<string, object>();
            var args = new List<Arg>();
            for (int i = 0; i < ps.Count; i++)
            {
                var p = ps[i];
                if (!p.Tvp) vals["@a" + i] = p.Value;
                args.Add(new Arg { Name = p.Name == "" ? null : p.Name.TrimStart('@'), Expr = "@a" + i, Out = p.Out, Tvp = p.Tvp ? p : null, Set = v => p.Value = v });
            }
            return CallProc(name, args, vals, w);
        }

        void ExecText(string text, Dictionary<string, Param> vars, Wr w, bool inProc)
        {
            var tables = new HashSet<string>(vars.Values.Where(p => p.Tvp).Select(p => p.Name), Ci);
            var sts = Sql.Split(text);
            // T-SQL: a batch may start with a procedure's name, without EXEC
            if (!inProc && sts.Count > 0 && StartsWithProc(sts[0])) sts[0].Insert(0, new Tok(K.Word, "EXEC"));
            foreach (var st in sts)
            {
                string first = Sql.FirstWord(st);
                var vals = Values(vars);
                // SET NOCOUNT is dropped, so row counts are still sent after each statement. On
                // SQL Server, NOCOUNT ON leaves the count out of the DONE tokens.
                if (first == "SET" && Sql.FirstWord(st, 1) == "NOCOUNT") continue;
                if (first == "EXEC" || first == "EXECUTE") { ExecProcText(st, vars, w); continue; }
                if (first == "INSERT") Exec("SET @scope_identity = NULL");
                Run(Sql.Rewrite(st, tables, v => vals.TryGetValue(v, out var x) && x is string), vals, w, inProc, first == "INSERT" ? 0xC3 : first == "UPDATE" ? 0xC5 : first == "DELETE" ? 0xC4 : 0);
            }
        }

        static Dictionary<string, object> Values(Dictionary<string, Param> vars) => vars.Values.Where(p => !p.Tvp).ToDictionary(p => p.Name, p => p.Value);

        static readonly HashSet<string> Verbs = new HashSet<string>(new[] { "SELECT", "INSERT", "UPDATE", "DELETE", "SET", "DECLARE", "EXEC", "EXECUTE",
            "IF", "BEGIN", "WITH", "TRUNCATE", "CREATE", "DROP", "ALTER", "COMMIT", "ROLLBACK" }, StringComparer.OrdinalIgnoreCase);

        bool StartsWithProc(List<Tok> st)
        {
            int i = 0;
            string name = ProcName(st.Where(t => t.Sig).ToList(), ref i);
            return name != "" && !Verbs.Contains(name) && Exists("SELECT COUNT(*) FROM information_schema.routines WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE'", Last(name));
        }

        // [schema.]name, read from s[i] on
        static string ProcName(List<Tok> s, ref int i)
        {
            var name = new StringBuilder();
            for (bool dot = true; i < s.Count && (s[i].Is(".") || (dot && (s[i].K == K.Word || s[i].K == K.Id))); i++)
            {
                dot = s[i].Is(".");
                name.Append(s[i].T);
            }
            return name.ToString();
        }

        // EXEC [@rv =] proc [@name =] value [OUTPUT], ...
        void ExecProcText(List<Tok> st, Dictionary<string, Param> vars, Wr w)
        {
            var s = st.Where(t => t.Sig).ToList();
            int i = 1;
            string ret = null;
            if (i + 1 < s.Count && s[i].K == K.Var && s[i + 1].Is("=")) { ret = s[i].T; i += 2; }
            string name = ProcName(s, ref i);
            var args = new List<Arg>();
            if (i < s.Count)
                foreach (var a in Sql.Args(s, i - 1, s.Count))
                {
                    var v = a;
                    string pname = null;
                    if (v.Count > 1 && v[0].K == K.Var && v[1].Is("=")) { pname = v[0].T.TrimStart('@'); v = v.Skip(2).ToList(); }
                    bool output = v.Count > 1 && (v[v.Count - 1].IsWord("OUTPUT") || v[v.Count - 1].IsWord("OUT"));
                    if (output) v = v.Take(v.Count - 1).ToList();
                    var arg = new Arg { Name = pname, Out = output };
                    if (v.Count == 1 && v[0].IsWord("DEFAULT")) arg.Expr = "NULL";
                    else if (v.Count == 1 && v[0].K == K.Var && vars.TryGetValue(v[0].T, out var p))
                    {
                        if (p.Tvp) arg.Tvp = p; else { arg.Expr = p.Name; arg.Set = x => p.Value = x; }
                    }
                    else arg.Expr = Sql.Rewrite(Sql.Lex(string.Join(" ", v.Select(t => t.T))), new string[0]);
                    args.Add(arg);
                }
            int status = CallProc(name, args, Values(vars), w);
            if (ret != null && vars.TryGetValue(ret, out var rp)) rp.Value = status;
        }

        // CALL with every parameter of the procedure in order: what the caller did not send is
        // NULL; OUT parameters go through user variables read back after the call; an OUT
        // parameter RETURN_VALUE gives the return status (else 0). A string argument is cut to its
        // parameter's declared length, as SQL Server does.
        int CallProc(string name, List<Arg> args, Dictionary<string, object> vals, Wr w)
        {
            string routine = Last(name);
            var pars = new List<(string name, string mode, long? len)>();
            using (var cmd = Cmd("SELECT PARAMETER_NAME, PARAMETER_MODE, IF(DATA_TYPE IN ('varchar', 'char'), CHARACTER_MAXIMUM_LENGTH, NULL) FROM information_schema.parameters "
                + "WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION", new Dictionary<string, object> { ["@n"] = routine }))
            using (var r = cmd.ExecuteReader())
                while (r.Read()) pars.Add((r.GetString(0), r.GetString(1), r.IsDBNull(2) ? (long?)null : Convert.ToInt64(r.GetValue(2))));
            var positional = args.Where(a => a.Name == null).ToList();
            var tvps = args.Where(a => a.Tvp != null).ToList();
            try
            {
                foreach (var a in tvps) CreateTvp(routine, a.Name, a.Tvp);
                var callArgs = new List<string>();
                var sets = new List<string>();
                var outs = new List<(string v, Arg a, bool ret)>();
                for (int i = 0; i < pars.Count; i++)
                {
                    var (pn, mode, len) = pars[i];
                    var a = args.FirstOrDefault(x => x.Tvp == null && x.Name != null && Ci.Equals(x.Name, pn)) ?? (i < positional.Count ? positional[i] : null);
                    string expr = a?.Expr == null ? "NULL" : len == null ? a.Expr : $"LEFT({a.Expr}, {len})";
                    if (mode == "IN") { callArgs.Add(expr); continue; }
                    string v = "@__o" + i;
                    sets.Add($"{v} = {expr}");
                    callArgs.Add(v);
                    outs.Add((v, a, Ci.Equals(pn, "RETURN_VALUE")));
                }
                if (sets.Count > 0) Exec("SET " + string.Join(", ", sets), vals);
                Run($"CALL `{routine}`({string.Join(", ", callArgs)})", vals, w, true, 0xE0);
                int status = 0;
                if (outs.Count == 0) return status;
                using (var cmd = Cmd("SELECT " + string.Join(", ", outs.Select(o => o.v)), null))
                using (var r = cmd.ExecuteReader())
                {
                    r.Read();
                    for (int k = 0; k < outs.Count; k++)
                    {
                        object v = r.GetValue(k);
                        if (outs[k].ret) status = v is DBNull ? 0 : Convert.ToInt32(v is byte[] b ? Encoding.UTF8.GetString(b) : v, CultureInfo.InvariantCulture);
                        else if (outs[k].a != null && outs[k].a.Out) outs[k].a.Set?.Invoke(v);
                    }
                }
                return status;
            }
            finally { foreach (var a in tvps) Exec($"DROP TEMPORARY TABLE IF EXISTS `{a.Name}`"); }
        }

        // A table-valued parameter becomes the temporary table `name` (the parameter's name without
        // @), created LIKE the table that declares its type: the caller's TypeName, else <proc>_<name>.
        void CreateTvp(string routine, string name, Param p)
        {
            var candidates = new[] { Last(p.Ti.TvpType ?? ""), routine == null ? "" : routine + "_" + name }.Where(c => c != "").ToList();
            string like = null;
            foreach (var c in candidates)
                if (Exists("SELECT COUNT(*) FROM information_schema.tables WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @n AND TABLE_TYPE = 'BASE TABLE'", c)) { like = c; break; }
            if (like == null)
                throw new TdsError(2715, $"No table declares the type of table-valued parameter {p.Name}: add an empty table `{string.Join("` or `", candidates)}` to db/ (db/README.md).");
            var cols = new List<string>();
            using (var cmd = Cmd("SELECT COLUMN_NAME FROM information_schema.columns WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @n ORDER BY ORDINAL_POSITION", new Dictionary<string, object> { ["@n"] = like }))
            using (var r = cmd.ExecuteReader())
                while (r.Read()) cols.Add(r.GetString(0));
            Exec($"DROP TEMPORARY TABLE IF EXISTS `{name}`");
            Exec($"CREATE TEMPORARY TABLE `{name}` LIKE `{like}`");
            var sent = Enumerable.Range(0, Math.Min(cols.Count, p.Ti.TvpCols.Count)).Where(k => !p.Ti.TvpCols[k].Default).ToList();
            var rows = p.Value as List<object[]> ?? new List<object[]>();
            for (int start = 0; start < rows.Count && sent.Count > 0; start += 200)
            {
                var vals = new Dictionary<string, object>();
                var tuples = new List<string>();
                for (int r = start; r < Math.Min(rows.Count, start + 200); r++)
                {
                    tuples.Add("(" + string.Join(", ", sent.Select(k => "@r" + r + "_" + k)) + ")");
                    foreach (int k in sent) vals["@r" + r + "_" + k] = rows[r][k];
                }
                Exec($"INSERT INTO `{name}` ({string.Join(", ", sent.Select(k => "`" + cols[k] + "`"))}) VALUES {string.Join(", ", tuples)}", vals);
            }
        }

        // runs one statement; its result sets (or the rows it changed, for the command code
        // countCmd, non-zero) go to the client
        void Run(string sql, Dictionary<string, object> vals, Wr to, bool inProc, int countCmd)
        {
            var w = new Wr();
            int done = inProc ? 0xFF : 0xFD;
            using (var cmd = Cmd(sql, vals))
            using (var r = cmd.ExecuteReader())
            {
                bool any = false;
                do
                {
                    if (r.FieldCount == 0) continue;
                    any = true;
                    var cols = r.GetColumnSchema();
                    var rows = new List<object[]>();
                    while (r.Read()) { var row = new object[r.FieldCount]; r.GetValues(row); rows.Add(row); }
                    var types = cols.Select((c, i) => ColType(c, r.GetFieldType(i), rows, i)).ToList();
                    w.U8(0x81).U16(cols.Count);
                    for (int i = 0; i < cols.Count; i++)
                    {
                        // Every column is described as nullable (flag 0x0001) with user type 0,
                        // whatever its definition. SQL Server reports each column's own
                        // nullability.
                        w.I32(0).U16(0x0001);
                        types[i].Write(w);
                        w.BStr(cols[i].ColumnName ?? "");
                    }
                    foreach (var row in rows)
                    {
                        w.U8(0xD1);
                        for (int i = 0; i < row.Length; i++) types[i].WriteValue(w, row[i]);
                    }
                    w.Done(done, 0x11, rows.Count);
                } while (r.NextResult());
                r.Close();
                if (!any) w.Done(done, countCmd != 0 && r.RecordsAffected >= 0 ? 0x11 : 0x01, Math.Max(0, r.RecordsAffected), countCmd);
            }
            to.Append(w);
        }

        // MariaDB column -> TDS column type; a computed BIGINT that fits is INT, as SQL Server's
        // COUNT(*) and CONVERT(Int, ...) are
        static TypeInfo ColType(DbColumn c, Type t, List<object[]> rows, int i)
        {
            bool fitsInt() => rows.All(r => r[i] is DBNull || (Convert.ToDecimal(r[i]) >= int.MinValue && Convert.ToDecimal(r[i]) <= int.MaxValue));
            var pt = (c as MySqlDbColumn)?.ProviderType;
            if (t == typeof(bool) || (pt == MySqlDbType.Bit && c.ColumnSize == 1)) return TypeInfo.Of(0x68, 1);
            if (t == typeof(byte)) return TypeInfo.Of(0x26, 1);
            if (t == typeof(sbyte) || t == typeof(short)) return TypeInfo.Of(0x26, 2);
            if (t == typeof(ushort) || t == typeof(int)) return TypeInfo.Of(0x26, 4);
            if (t == typeof(uint) || t == typeof(long) || t == typeof(ulong)) return TypeInfo.Of(0x26, string.IsNullOrEmpty(c.BaseTableName) && fitsInt() ? 4 : 8);
            if (t == typeof(decimal))
            {
                int digits = rows.Select(r => r[i] is decimal d ? decimal.Truncate(Math.Abs(d)).ToString(CultureInfo.InvariantCulture).Length : 1).DefaultIfEmpty(1).Max();
                int scale = Math.Min(Math.Min(38, c.NumericScale ?? 0), 38 - digits);
                return TypeInfo.Of(0x6C, 17, (byte)Math.Min(38, Math.Max(c.NumericPrecision ?? 38, digits + scale)), (byte)scale);
            }
            if (t == typeof(float)) return TypeInfo.Of(0x6D, 4);
            if (t == typeof(double)) return TypeInfo.Of(0x6D, 8);
            if (t == typeof(DateTime))
            {
                if (pt == MySqlDbType.Date || pt == MySqlDbType.Newdate) return TypeInfo.Of(0x28);
                bool old = rows.Any(r => r[i] is DateTime d && d < SqlDateTime.MinValue.Value);
                // A single value earlier than SqlDateTime.MinValue switches the whole column to
                // datetime2, and a column without one goes as datetime. SQL Server reports the
                // declared type however the values fall.
                return old ? TypeInfo.Of(0x2A, 0, 0, 7) : TypeInfo.Of(0x6F, 8);
            }
            if (t == typeof(TimeSpan)) return TypeInfo.Of(0x29, 0, 0, 7);
            if (t == typeof(DateTimeOffset)) return TypeInfo.Of(0x2B, 0, 0, 7);
            if (t == typeof(Guid)) return TypeInfo.Of(0x24, 16);
            if (t == typeof(byte[])) return TypeInfo.Of(0xA5, rows.Any(r => r[i] is byte[] b && b.Length > 8000) ? 0xFFFF : 8000);
            // Any other value is sent as NVARCHAR(4000) or, if one value is longer, NVARCHAR(MAX).
            // So char, varchar and text columns arrive as Unicode types, not as the declared type
            // SQL Server would report.
            return TypeInfo.Of(0xE7, rows.Any(r => !(r[i] is DBNull) && Convert.ToString(r[i], CultureInfo.InvariantCulture).Length > 4000) ? 0xFFFF : 8000);
        }

        MySqlCommand Cmd(string sql, Dictionary<string, object> vals)
        {
            if (Trace) Console.Error.WriteLine($"[{spid}] {sql}" + (vals == null || vals.Count == 0 ? "" : "  -- " + string.Join(", ", vals.Select(kv => kv.Key + "=" + kv.Value))));
            var cmd = new MySqlCommand(sql, db) { CommandTimeout = 0 };
            if (vals != null) foreach (var kv in vals) cmd.Parameters.AddWithValue(kv.Key, kv.Value ?? DBNull.Value);
            return cmd;
        }

        void Exec(string sql, Dictionary<string, object> vals = null)
        {
            using (var cmd = Cmd(sql, vals)) cmd.ExecuteNonQuery();
        }

        bool Exists(string sql, string n)
        {
            using (var cmd = Cmd(sql, new Dictionary<string, object> { ["@n"] = n })) return Convert.ToInt64(cmd.ExecuteScalar()) > 0;
        }

        static string Last(string name)
        {
            var parts = Sql.Lex(name).Where(t => t.K == K.Word || t.K == K.Id).ToList();
            if (parts.Count == 0) return name;
            string s = parts[parts.Count - 1].T;
            return parts[parts.Count - 1].K == K.Id ? s.Substring(1, s.Length - 2) : s;
        }

        // MariaDB error numbers -> the SQL Server numbers the code may test
        static readonly Dictionary<int, int> Numbers = new Dictionary<int, int> { [1062] = 2627, [1146] = 208, [1305] = 2812, [1054] = 207, [1451] = 547, [1452] = 547,
                [1048] = 515, [1364] = 515, [1064] = 102, [1049] = 4060, [1406] = 8152, [1213] = 1205, [1205] = 1222 };

        static TdsError Map(MySqlException e)
        {
            // A MariaDB error number missing from the table becomes 50000 carrying MariaDB's
            // message, not the number SQL Server would raise for the same failure.
            return new TdsError(Numbers.TryGetValue(e.Number, out int n) ? n : 50000, e.Message);
        }

        void Error(Wr w, Exception e)
        {
            var te = e as TdsError ?? (e is MySqlException me ? Map(me) : new TdsError(50000, e.Message));
            Console.Error.WriteLine($"[{spid}] error {te.Number}: {te.Message}" + (te == e || e is MySqlException ? "" : "\n" + e));
            w.Error(te.Number, te.Message);
        }
    }
}
