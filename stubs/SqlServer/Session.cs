// Stand-in for SQL Server: one client session; runs T-SQL batches, RPCs and procedures on SQLite.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public sealed class Var { public string Type; public object Value; }

    sealed class Ctx
    {
        public Renderer R; public Dictionary<string, Var> Vars; public TokenStream T;
        public bool Returned, Break, Continue; public int ReturnValue; public object RetValue; public int TryDepth; public int Depth; public string Proc = "";
    }

    sealed class FlowSignal : Exception { }

    public sealed partial class Session : IDisposable
    {
        public const string Now = "tsql_getdate()";
        public readonly int Spid;
        public string Database = "master", LoginDatabase = "master", Login = "", App = "", Host = "";
        SqliteConnection conn;
        int tranCount; bool txActiveField;
        public bool InTransaction => tranCount > 0;
        public bool LastEndWasRollback;
        bool noCount, fmtOnly, noBrowse;
        long rowCount; int lastError; int fetchStatus = -1;
        (int number, string message, int severity, int line, string proc)? caught;
        readonly HashSet<string> attached = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        static readonly HashSet<string> ensured = new HashSet<string>();
        static readonly Dictionary<string, TSqlFragment> moduleCache = new Dictionary<string, TSqlFragment>();

        public Session(int spid) { Spid = spid; }

        /// <summary>Whether the SQLite write transaction is open; mirrored as a database lock in sys.dm_tran_locks.</summary>
        bool txActive
        {
            get => txActiveField;
            set
            {
                if (value == txActiveField) return;
                txActiveField = value;
                try
                {
                    using var m = Server.OpenFile(Server.MasterFile);
                    // A session holds a single exclusive DATABASE row here, and only while its
                    // SQLite write transaction is open. SQL Server lists a shared DATABASE lock
                    // for every session connected to a database, plus finer-grained object, page
                    // and row locks.
                    if (value) Server.Exec(m, "INSERT INTO tran_locks(request_session_id, resource_type, resource_database_id, resource_associated_entity_id, request_mode, request_status) VALUES (@s, 'DATABASE', (SELECT dbid FROM sysdatabases WHERE name = @d), 0, 'X', 'GRANT')", ("@s", Spid), ("@d", Database));
                    else Server.Exec(m, "DELETE FROM tran_locks WHERE request_session_id = @s", ("@s", Spid));
                }
                catch { }
            }
        }

        public string MasterAlias => Database.Equals("master", StringComparison.OrdinalIgnoreCase) ? "main" : "master";

        // ---------------------------------------------------------------- connection and catalog

        public void Open(string db, string login, string app, string host)
        {
            Login = login; App = app; Host = host;
            try { Use(db); }
            catch (SqlError e) when (e.Number == 911) { throw new SqlError(4060, $"Cannot open database \"{db}\" requested by the login. The login failed.", 11); }
            LoginDatabase = Database;
            using var m = Server.OpenFile(Server.MasterFile);
            string now = DateTime.Now.ToString(Values.DateFormat);
            Server.Exec(m, "INSERT OR REPLACE INTO sysprocesses(spid, dbid, login_time, last_batch, status, hostname, program_name, cmd, loginame) VALUES (@s, (SELECT dbid FROM sysdatabases WHERE name = @d), @t, @t, 'sleeping', @h, @p, 'AWAITING COMMAND', @l)",
                ("@s", Spid), ("@d", Database), ("@t", now), ("@h", host), ("@p", app), ("@l", login));
        }

        void Use(string db)
        {
            string file, real; int access = 0;
            using (var m = Server.OpenFile(Server.MasterFile))
            {
                file = Server.DatabaseFile(m, db, out real);
                if (file != null) access = Convert.ToInt32(Server.Scalar(m, "SELECT user_access FROM sysdatabases WHERE name = @n", ("@n", real)) ?? 0L);
            }
            if (file == null) throw new SqlError(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.");
            if (access == 1 && !real.Equals(Database, StringComparison.OrdinalIgnoreCase) && Server.InUseByOthers(real, this))
                throw new SqlError(924, $"Database '{real}' is already open and can only have one user at a time.", 14);
            // Changing database here rolls back an open transaction and sets the transaction count
            // to 0, whereas in SQL Server USE leaves the transaction open and @@TRANCOUNT
            // unchanged.
            if (txActive) { try { Server.Exec(conn, "ROLLBACK"); } catch { } }
            tranCount = 0; txActive = false;
            conn?.Dispose();
            conn = Server.OpenFile(file);
            attached.Clear();
            bool isMaster = real.Equals("master", StringComparison.OrdinalIgnoreCase);
            lock (ensured)
                if (ensured.Add(file)) Server.EnsureDatabaseSchema(conn);
            if (!isMaster) Server.Exec(conn, "ATTACH DATABASE @f AS master", ("@f", Server.MasterFile));
            string old = Database;
            Database = real;
            Values.Register(conn, this);
            RegisterFunctions();
            if (old != real)
                try
                {
                    using var m = Server.OpenFile(Server.MasterFile);
                    Server.Exec(m, "UPDATE sysprocesses SET dbid = (SELECT dbid FROM sysdatabases WHERE name = @d) WHERE spid = @s", ("@d", real), ("@s", Spid));
                }
                catch { }
        }

        public void Reset()
        {
            if (tranCount > 0) { if (txActive) try { Server.Exec(conn, "ROLLBACK"); } catch { } tranCount = 0; txActive = false; LastEndWasRollback = true; }
            // Only NOCOUNT and FMTONLY are cleared here, while SQL Server's connection reset
            // returns every SET option of the session to its login default.
            noCount = false; fmtOnly = false;
            try { Use(LoginDatabase); } catch { }
        }

        public void Dispose()
        {
            try
            {
                if (txActive) Server.Exec(conn, "ROLLBACK");
                txActive = false;
                conn?.Dispose(); conn = null;
                using var m = Server.OpenFile(Server.MasterFile);
                Server.Exec(m, "DELETE FROM sysprocesses WHERE spid = @s", ("@s", Spid));
            }
            catch { }
        }

        /// <summary>The SQLite name of a T-SQL object name (db.schema.name).</summary>
        public string TableName(string db, string schema, string name)
        {
            if (name.StartsWith("#")) return "temp." + Renderer.Q(name);
            string sl = schema?.ToLowerInvariant(), nl = name.ToLowerInvariant();
            string pfx = db != null ? DbAlias(db) : null;
            var masterOnly = new Dictionary<string, string> { ["databases"] = "sys_databases", ["sysdatabases"] = "sysdatabases", ["sysprocesses"] = "sysprocesses", ["configurations"] = "configurations", ["master_files"] = "sys_master_files",
                ["dm_tran_locks"] = "sys_dm_tran_locks", ["dm_exec_sessions"] = "sys_dm_exec_sessions", ["dm_exec_requests"] = "sys_dm_exec_requests" };
            if (sl == "sys" || sl == "information_schema" || ((sl == null || sl == "dbo") && (nl == "sysdatabases" || nl == "sysprocesses" || nl == "sysobjects" || nl == "syscolumns")))
            {
                if (masterOnly.TryGetValue(nl, out var mn)) { pfx = DbAlias("master"); name = mn; }
                else if (sl == "information_schema") name = "sys_is_" + nl;
                else name = "sys_" + nl;
            }
            // Any schema other than sys and INFORMATION_SCHEMA is dropped, so sales.t and dbo.t
            // name the same SQLite table, unlike SQL Server, where schemas keep such objects
            // apart.
            return (pfx != null ? pfx + "." : "") + Renderer.Q(name);
        }

        string DbAlias(string db)
        {
            if (db.Equals(Database, StringComparison.OrdinalIgnoreCase)) return null;
            if (db.Equals("master", StringComparison.OrdinalIgnoreCase)) return "master";
            // tempdb maps to the connection's own SQLite temp schema, so objects created there are
            // not shared between sessions as they are in SQL Server's tempdb.
            if (db.Equals("tempdb", StringComparison.OrdinalIgnoreCase)) return "temp";
            if (!attached.Contains(db))
            {
                string file = Server.DatabaseFile(conn, db, out var real);
                if (file == null) throw new SqlError(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.");
                Server.Exec(conn, "ATTACH DATABASE @f AS " + Renderer.Q(db), ("@f", file));
                attached.Add(db);
            }
            return Renderer.Q(db);
        }

        /// <summary>A catalog lookup run from inside a SQLite statement (db_name, object_id, ...).</summary>
        public object Lookup(string sql, object v, object p = null)
        {
            using var cmd = conn.CreateCommand();
            cmd.CommandText = sql;
            cmd.Parameters.AddWithValue("@v", v ?? DBNull.Value);
            cmd.Parameters.AddWithValue("@p", p ?? DBNull.Value);
            var r = cmd.ExecuteScalar();
            return r is DBNull ? null : r;
        }

        public object ServerProperty(string name) => (name ?? "").ToLowerInvariant() switch
        {
            "instancename" => null,
            "servername" or "machinename" or "computernamephysicalnetbios" => Environment.MachineName,
            "productversion" => "15.0.2000.5", "productlevel" => "RTM", "edition" => "Developer Edition (64-bit)", "engineedition" => 3L,
            "collation" => "SQL_Latin1_General_CP1_CI_AS", "isintegratedsecurityonly" => 0L, "isclustered" => 0L, "issingleuser" => 0L,
            "processid" => (long)Environment.ProcessId,
            _ => null
        };

        public object ErrorInfo(int what)
        {
            if (caught == null) return null;
            var c = caught.Value;
            // ERROR_STATE (3) always gives 1 here, while SQL Server returns the state the error
            // was raised with.
            return what switch { 0 => (object)(long)c.number, 1 => c.message, 2 => (long)c.severity, 3 => 1L, 4 => (long)c.line, _ => c.proc };
        }

        public string GlobalVariable(string name) => name.ToUpperInvariant() switch
        {
            "@@IDENTITY" => "last_insert_rowid()",
            "@@ROWCOUNT" => rowCount.ToString(CultureInfo.InvariantCulture),
            "@@ERROR" => lastError.ToString(CultureInfo.InvariantCulture),
            "@@TRANCOUNT" => tranCount.ToString(CultureInfo.InvariantCulture),
            "@@SPID" => Spid.ToString(CultureInfo.InvariantCulture),
            "@@FETCH_STATUS" => fetchStatus.ToString(CultureInfo.InvariantCulture),
            "@@SERVERNAME" => Renderer.Lit(Environment.MachineName),
            "@@SERVICENAME" => "'MSSQLSERVER'",
            "@@VERSION" => Renderer.Lit("Microsoft SQL Server stand-in on SQLite " + SQLitePCL.raw.sqlite3_libversion().utf8_to_string()),
            "@@DATEFIRST" => "7",
            "@@LANGUAGE" => "'us_english'",
            "@@MAX_PRECISION" => "38",
            "@@NESTLEVEL" => "0",
            _ => null
        };

        // ---------------------------------------------------------------- entry points

        static TSqlFragment Parse(string sql, out IList<ParseError> errors)
        {
            var p = new TSql160Parser(true);
            return p.Parse(new StringReader(sql), out errors);
        }

        public void ExecuteBatch(string sql, TokenStream t, Dictionary<string, Var> vars, bool quiet = false)
        {
            var ctx = new Ctx { T = t, Vars = vars ?? new Dictionary<string, Var>() };
            columnTypes.Clear();
            try
            {
                RunScript(sql, ctx, quiet);
            }
            catch (SqlError e) { Fail(t, e, ctx); }
            catch (SqliteException e) { Fail(t, Map(e, ""), ctx); }
            catch (Exception e) when (!(e is IOException)) { Fail(t, new SqlError(50000, e.Message), ctx); }
        }

        void Fail(TokenStream t, SqlError e, Ctx ctx)
        {
            lastError = e.Number;
            t.Error(e.Number, e.Class, e.Message, ctx.Proc);
            if (!t.InProc) t.Done(null, 0, error: true);
        }

        void RunScript(string sql, Ctx ctx, bool quiet = false)
        {
            var frag = Parse(sql, out var errors);
            if (errors.Count > 0)
            {
                var e = errors[0];
                // Every parser error becomes number 102 and only the first one is reported, while
                // SQL Server can report several syntax errors and uses other numbers for some of
                // them.
                throw new SqlError(102, e.Message.StartsWith("Incorrect syntax") ? e.Message : "Incorrect syntax: " + e.Message) { };
            }
            ctx.R = new Renderer(this, frag);
            foreach (var b in ((TSqlScript)frag).Batches)
                foreach (var st in b.Statements)
                {
                    Step(st, ctx, quiet);
                    if (ctx.Returned) return;
                }
        }

        public void ExecuteRpc(string proc, List<RpcParam> pars, TokenStream t)
        {
            var ctx = new Ctx { T = t, Vars = new Dictionary<string, Var>() };
            bool error = false; int status = 0;
            columnTypes.Clear();
            var outs = new Dictionary<string, Var>();
            try
            {
                string pn = Values.ObjName(proc).ToLowerInvariant();
                if (pn == "sp_executesql")
                {
                    if (pars.Count == 0) throw new SqlError(201, "Procedure or function 'sp_executesql' expects parameter '@statement', which was not supplied.");
                    string sql = Values.ToText(pars[0].Value);
                    var decl = pars.Count > 1 && pars[1].Name.Length == 0 || pars.Count > 1 && pars[1].Name.Equals("@params", StringComparison.OrdinalIgnoreCase) ? Values.ToText(pars[1].Value) : null;
                    var types = ParamTypes(decl);
                    int i = 0;
                    foreach (var p in pars.Skip(decl != null ? 2 : 1))
                    {
                        string name = (p.Name.Length > 0 ? p.Name : types.ElementAtOrDefault(i).Key ?? "").ToLowerInvariant();
                        if (!name.StartsWith("@")) name = "@" + name;
                        string type = types.TryGetValue(name, out var tt) ? tt : p.Type.SqlName;
                        var v = new Var { Type = type, Value = Values.Convert(p.Value, type) };
                        ctx.Vars[name] = v; outs[name] = v; i++;
                    }
                    ctx.T.InProc = true;
                    RunScript(sql, ctx);
                }
                else
                {
                    var args = pars.Select(p => new ProcArg { Name = p.Name, Value = p.Default ? DefaultMarker : p.Value, Output = p.Output }).ToList();
                    status = CallProc(proc, args, ctx);
                    for (int i = 0; i < pars.Count; i++) outs["#" + i] = new Var { Value = args[i].Value };
                }
            }
            catch (SqlError e) { Fail(t, e, ctx); error = true; }
            catch (SqliteException e) { Fail(t, Map(e, ""), ctx); error = true; }
            catch (Exception e) when (!(e is IOException)) { Fail(t, new SqlError(50000, e.Message), ctx); error = true; }
            t.ReturnStatus(status);
            for (int i = 0; i < pars.Count; i++)
            {
                var p = pars[i];
                if (!p.Output) continue;
                string key = Values.ObjName(proc).Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) ? p.Name.ToLowerInvariant() : "#" + i;
                outs.TryGetValue(key, out var v);
                var type = OutType(p.Type);
                var ov = v?.Value == DefaultMarker ? null : v?.Value;
                t.ReturnValue((ushort)i, p.Name, type, Values.ToSqlite(ov) is DBNull ? null : ov);
            }
            t.DoneProc(error);
        }

        static TdsType OutType(TdsType t)
        {
            switch (t.Type)
            {
                case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24: case 0x6A: return t.Type == 0x6D ? TdsType.Float() : t;
                case 0xE7: case 0xEF: case 0xA7: case 0xAF: return t.Plp ? TdsType.NVarChar(true) : new TdsType { Type = 0xE7, MaxLen = Math.Min(8000, t.Type == 0xE7 || t.Type == 0xEF ? t.MaxLen : t.MaxLen * 2), SqlName = "nvarchar" };
                case 0xA5: case 0xAD: return t.Plp ? TdsType.VarBinary(true) : new TdsType { Type = 0xA5, MaxLen = t.MaxLen, SqlName = "varbinary" };
                case 0x37: case 0x3F: case 0x6C: return TdsType.Decimal(t.Precision, t.Scale);
            }
            var r = TdsType.FromSqlName(t.SqlName) ?? TdsType.NVarChar(true);
            if (r.Type == 0x6A) { r.Precision = t.Precision; r.Scale = t.Scale; }
            return r;
        }

        /// <summary>Parameter declarations such as "@a int, @b nvarchar(50) OUTPUT".</summary>
        Dictionary<string, string> ParamTypes(string decl)
        {
            var r = new Dictionary<string, string>();
            if (string.IsNullOrWhiteSpace(decl)) return r;
            var frag = Parse("CREATE PROCEDURE p " + decl + " AS RETURN", out var errors);
            if (errors.Count > 0) throw new SqlError(102, "Incorrect syntax in the parameter list: " + errors[0].Message);
            var cp = (CreateProcedureStatement)((TSqlScript)frag).Batches[0].Statements[0];
            foreach (var p in cp.Parameters) r[p.VariableName.Value.ToLowerInvariant()] = Renderer.TypeText(p.DataType);
            return r;
        }

        // ---------------------------------------------------------------- running SQL on SQLite

        SqliteCommand Command(string sql, Ctx ctx)
        {
            var cmd = conn.CreateCommand();
            cmd.CommandText = sql;
            cmd.CommandTimeout = 0;
            if (Program.Trace) Console.Error.WriteLine($"[{Spid}]   sqlite: {sql}");
            foreach (var v in ctx.R.Vars)
            {
                if (!ctx.Vars.TryGetValue(v, out var var)) throw new SqlError(137, $"Must declare the scalar variable \"{v}\".");
                cmd.Parameters.AddWithValue(v.Replace("@@", "@__"), Values.ToSqlite(var.Value));
            }
            return cmd;
        }

        static SqlError Map(SqliteException e, string sql)
        {
            string m = e.Message;
            int c = m.IndexOf("SQLite Error"); 
            string msg = m;
            int q = m.IndexOf(": '");
            if (m.StartsWith("SQLite Error") && q > 0) { msg = m.Substring(q + 3); if (msg.EndsWith("'.")) msg = msg.Substring(0, msg.Length - 2); }
            string Last(string prefix) { int i = msg.IndexOf(prefix); return i < 0 ? "" : msg.Substring(i + prefix.Length).Trim(); }
            if (msg.Contains("no such table:")) return new SqlError(208, $"Invalid object name '{Unq(Last("no such table:"))}'.");
            if (msg.Contains("no such column:")) return new SqlError(207, $"Invalid column name '{Unq(Last("no such column:"))}'.");
            if (msg.Contains("no such function:")) return new SqlError(195, $"'{Last("no such function:")}' is not a recognized built-in function name.", 15);
            // Every SQLite uniqueness failure gives 2627 and names the table and column, while SQL
            // Server raises 2601 for a unique index and names the constraint or index.
            if (msg.Contains("UNIQUE constraint failed:")) return new SqlError(2627, $"Violation of PRIMARY KEY or UNIQUE KEY constraint. Cannot insert duplicate key in object '{Last("UNIQUE constraint failed:")}'.", 14);
            if (msg.Contains("NOT NULL constraint failed:"))
            {
                var tc = Last("NOT NULL constraint failed:"); var parts = tc.Split('.');
                return new SqlError(515, $"Cannot insert the value NULL into column '{parts.Last()}', table '{parts.First()}'; column does not allow nulls. INSERT fails.");
            }
            if (msg.Contains("FOREIGN KEY constraint failed")) return new SqlError(547, "The statement conflicted with a FOREIGN KEY constraint.");
            if (msg.Contains("already exists")) return new SqlError(2714, $"There is already an object named '{Unq(msg.Split(' ').Skip(1).FirstOrDefault() ?? "")}' in the database.");
            // A lock that outlasts the 30-second busy timeout gives 1222, which SQL Server raises
            // only when a LOCK_TIMEOUT has been set.
            if (msg.Contains("database is locked") || msg.Contains("database table is locked")) return new SqlError(1222, "Lock request time out period exceeded.");
            if (msg.Contains("syntax error") || msg.Contains("incomplete input")) return new SqlError(102, "Incorrect syntax (" + msg + ") in: " + sql, 15);
            if (e.InnerException is SqlError se) return se;
            return new SqlError(50000, msg);
        }
        static string Unq(string s)
        {
            s = s.Trim().Trim('"', '\'').Replace("main.", "").Replace("temp.", "").Replace("master.", "");
            if (s.StartsWith("sys_is_")) return "INFORMATION_SCHEMA." + s.Substring(7);
            if (s.StartsWith("sys_")) return "sys." + s.Substring(4);
            return s;
        }

        void EnsureTx()
        {
            if (tranCount > 0 && !txActive)
            {
                // BEGIN IMMEDIATE would also lock the attached master; an empty DELETE takes the
                // write lock of this database only (waiting for other writers like BEGIN IMMEDIATE).
                try { Server.Exec(conn, "BEGIN"); Server.Exec(conn, "DELETE FROM main.__viewtypes WHERE 0"); }
                catch (SqliteException e) { try { Server.Exec(conn, "ROLLBACK"); } catch { } throw Map(e, "BEGIN"); }
                txActive = true;
            }
        }

        static readonly string[] control = { "BEGIN", "COMMIT", "ROLLBACK", "SAVEPOINT", "RELEASE", "PRAGMA", "ATTACH", "DETACH" };

        long NonQuery(string sql, Ctx ctx)
        {
            if (!control.Any(k => sql.StartsWith(k, StringComparison.OrdinalIgnoreCase))) EnsureTx();
            try
            {
                using var cmd = Command(sql, ctx);
                int n = cmd.ExecuteNonQuery();
                return n < 0 ? 0 : n;
            }
            catch (SqliteException e) { throw Map(e, sql); }
        }

        object Scalar(string sql, Ctx ctx)
        {
            try
            {
                using var cmd = Command(sql, ctx);
                var r = cmd.ExecuteScalar();
                return r is DBNull ? null : r;
            }
            catch (SqliteException e) { throw Map(e, sql); }
        }

        ResultSet Query(string sql, Ctx ctx, IList<bool> blank = null, IList<string> hints = null, Func<string, string> byName = null)
        {
            try
            {
                using var cmd = Command(sql, ctx);
                using var r = cmd.ExecuteReader();
                var rs = new ResultSet();
                int n = r.FieldCount;
                var decl = new string[n];
                bool first = true;
                while (r.Read())
                {
                    if (first) { for (int i = 0; i < n; i++) decl[i] = SafeDecl(r, i); first = false; }
                    var row = new object[n];
                    for (int i = 0; i < n; i++) { var v = r.GetValue(i); row[i] = v is DBNull ? null : v; }
                    rs.Rows.Add(row);
                    if (fmtOnly) break;
                }
                if (first) for (int i = 0; i < n; i++) decl[i] = SafeDecl(r, i);
                if (fmtOnly) rs.Rows.Clear();
                for (int i = 0; i < n; i++)
                {
                    rs.Names.Add(blank != null && i < blank.Count && blank[i] ? "" : r.GetName(i));
                    if (hints == null && byName != null) { string h = null; try { h = byName(r.GetName(i)); } catch { } rs.Types.Add(ColumnType(decl[i], rs.Rows, i, h)); continue; }
                    rs.Types.Add(ColumnType(decl[i], rs.Rows, i, hints != null && i < hints.Count ? hints[i] : null));
                }
                return rs;
            }
            catch (SqliteException e) { throw Map(e, sql); }
        }

        static string SafeDecl(SqliteDataReader r, int i) { try { return r.GetDataTypeName(i); } catch { return "INTEGER"; } }

        static readonly System.Text.RegularExpressions.Regex DateRx = new System.Text.RegularExpressions.Regex(@"^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}(\.\d{1,3})?$");

        static TdsType ColumnType(string decl, List<object[]> rows, int i, string hint = null)
        {
            var vals = rows.Select(r => r[i]).Where(v => v != null).ToList();
            bool fallback = string.IsNullOrEmpty(decl) || decl == "INTEGER" || decl == "REAL" || decl == "TEXT" || decl == "BLOB" || TdsType.FromSqlName(decl) == null;
            if (fallback && hint != null)
            {
                var ht = TdsType.FromSqlName(hint);
                if (ht != null && Fits(ht, vals)) return Widen(ht, vals);
            }
            TdsType t = fallback && decl != "INTEGER" ? null : TdsType.FromSqlName(decl);
            if (t != null && Fits(t, vals)) return Widen(t, vals);
            // Without a usable declared type or any non-null value, a column is reported as int,
            // where SQL Server would send the column's real type. The types below are guessed from
            // the values returned.
            if (vals.Count == 0) return TdsType.Int(4);
            if (vals.All(v => v is long)) return vals.All(v => (long)v >= int.MinValue && (long)v <= int.MaxValue) ? TdsType.Int(4) : TdsType.Int(8);
            if (vals.All(v => v is long || v is double)) return TdsType.Float();
            if (vals.All(v => v is byte[])) return TdsType.VarBinary(vals.Any(v => ((byte[])v).Length > 8000));
            if (vals.All(v => v is string s && DateRx.IsMatch(s))) return TdsType.DateTime();
            return TdsType.NVarChar(vals.Any(v => Values.ToText(v).Length > 4000));
        }

        static TdsType Widen(TdsType t, List<object> vals)
        {
            if (t.Type == 0x26 && t.MaxLen < 8 && vals.Any(v => { long l = Values.ToLong(v); return t.MaxLen == 4 ? l < int.MinValue || l > int.MaxValue : t.MaxLen == 2 ? l < short.MinValue || l > short.MaxValue : l < 0 || l > 255; }))
                return TdsType.Int(8);
            if (t.Type == 0xE7 && !t.Plp && vals.Any(v => Values.ToText(v).Length > 4000)) return TdsType.NVarChar(true);
            if (t.Type == 0xA5 && !t.Plp && vals.Any(v => Values.ToBytes(v).Length > 8000)) return TdsType.VarBinary(true);
            if (t.Type == 0x6A)
            {
                int scale = 0;
                foreach (var v in vals) { var d = Values.ToDecimal(v); int sc = (decimal.GetBits(d)[3] >> 16) & 0xFF; if (v is double) sc = Math.Min(sc, 10); scale = Math.Max(scale, sc); }
                // Decimal columns are always sent with precision 38 and a scale taken from the
                // data, capped at 10, rather than the declared precision and scale that SQL Server
                // reports.
                return TdsType.Decimal(38, (byte)Math.Min(scale, 10));
            }
            return t;
        }

        static bool Fits(TdsType t, List<object> vals)
        {
            foreach (var v in vals)
            {
                try
                {
                    switch (t.Type)
                    {
                        case 0x26: if (v is double d && d != Math.Floor(d)) return false; Values.ToLong(v); break;
                        case 0x68: if (v is string) return false; break;
                        case 0x6D: case 0x6E: case 0x6A: Values.ToDecimal(v); break;
                        case 0x6F: Values.ToDateTime(v); break;
                        case 0x24: Values.ToGuid(v); break;
                        case 0xA5: if (!(v is byte[])) return false; break;
                    }
                }
                catch { return false; }
            }
            return true;
        }

        void Send(ResultSet rs, Ctx ctx) { if (captured != null) captured.Add(rs); else ctx.T.Result(rs, noCount); }

        void Count(Ctx ctx, long n, ushort cmd) { rowCount = n; ctx.T.Done(noCount ? null : n, cmd); }

        object Eval(ScalarExpression e, Ctx ctx)
        {
            ctx.R.Vars = new HashSet<string>();
            return Scalar("SELECT " + ctx.R.R(e), ctx);
        }

        bool Test(BooleanExpression e, Ctx ctx)
        {
            ctx.R.Vars = new HashSet<string>();
            return Convert.ToInt64(Scalar("SELECT CASE WHEN " + ctx.R.R(e) + " THEN 1 ELSE 0 END", ctx) ?? 0L) == 1;
        }

        Ctx varCtx;   // the variables that tsql_var/tsql_setvar read and write (SELECT @v = ...)
        public object GetVar(string name) => VarOf(name).Value;
        public object SetVar(string name, object value) { Assign(varCtx, name, value); return VarOf(name).Value; }
        Var VarOf(string name) => varCtx.Vars.TryGetValue(name, out var v) ? v : throw new SqlError(137, $"Must declare the scalar variable \"{name}\".");

        void Assign(Ctx ctx, string name, object value)
        {
            name = name.ToLowerInvariant();
            if (!ctx.Vars.TryGetValue(name, out var v)) throw new SqlError(137, $"Must declare the scalar variable \"{name}\".");
            v.Value = Values.Convert(value, v.Type);
        }
    }

    public sealed class ProcArg { public string Name; public object Value; public bool Output; }
}
