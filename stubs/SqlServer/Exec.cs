// Stand-in for SQL Server: the T-SQL statements (control flow, DML, DDL, procedures, databases) run on SQLite.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using Microsoft.Data.Sqlite;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServerStandIn
{
    public sealed partial class Session
    {
        const ushort CmdSelect = 0xC1, CmdInsert = 0xC3, CmdDelete = 0xC4, CmdUpdate = 0xC5, CmdOther = 0;

        static string Q(string s) => Renderer.Q(s);

        void Exec(TSqlStatement st, Ctx ctx, bool quiet = false)
        {
            var R = ctx.R;
            R.Vars = new HashSet<string>();
            if (st is SelectStatement || st is UpdateStatement || st is DeleteStatement || st is InsertStatement || st is IfStatement || st is WhileStatement || st is SetVariableStatement)
                DateLiterals(st, ctx);
            if (fmtOnly && (st is InsertStatement || st is UpdateStatement || st is DeleteStatement || st is ExecuteStatement || st is TruncateTableStatement))
                return; // SET FMTONLY ON: only result shapes, nothing runs
            switch (st)
            {
                case SelectStatement sel: Select(sel, ctx); break;
                case InsertStatement ins: Insert(ins, ctx); break;
                case UpdateStatement up: Update(up.UpdateSpecification, ctx); break;
                case DeleteStatement del: Delete(del.DeleteSpecification, ctx); break;

                case DeclareVariableStatement dv:
                    foreach (var d in dv.Declarations)
                    {
                        var v = new Var { Type = Renderer.TypeText(d.DataType) };
                        ctx.Vars[d.VariableName.Value.ToLowerInvariant()] = v;
                        if (d.Value != null) v.Value = Values.Convert(Eval(d.Value, ctx), v.Type);
                    }
                    break;
                case DeclareTableVariableStatement dt:
                    {
                        string name = dt.Body.VariableName.Value.ToLowerInvariant();
                        // SQL Server table variables keep their rows when a transaction rolls
                        // back, but here the table variable is an SQLite temp table, and an SQLite
                        // ROLLBACK undoes changes to it like any other table.
                        NonQuery("DROP TABLE IF EXISTS temp." + Q(name), ctx);
                        NonQuery(CreateTableSql(Q(name), dt.Body.Definition, ctx, temp: true), ctx);
                        break;
                    }
                case SetVariableStatement sv:
                    {
                        string name = sv.Variable.Name;
                        object val = Eval(sv.Expression, ctx);
                        if (sv.AssignmentKind != AssignmentKind.Equals)
                        {
                            if (!ctx.Vars.TryGetValue(name.ToLowerInvariant(), out var cur)) throw new SqlError(137, $"Must declare the scalar variable \"{name}\".");
                            string op = sv.AssignmentKind switch { AssignmentKind.AddEquals => "tsql_add(@a, @b)", AssignmentKind.SubtractEquals => "@a - @b", AssignmentKind.MultiplyEquals => "@a * @b", AssignmentKind.DivideEquals => "@a / @b", _ => "@a % @b" };
                            using var cmd = conn.CreateCommand();
                            cmd.CommandText = "SELECT " + op; cmd.Parameters.AddWithValue("@a", Values.ToSqlite(cur.Value)); cmd.Parameters.AddWithValue("@b", Values.ToSqlite(val));
                            val = cmd.ExecuteScalar(); if (val is DBNull) val = null;
                        }
                        Assign(ctx, name, val);
                        break;
                    }
                case PredicateSetStatement ps:
                    if ((ps.Options & SetOptions.NoCount) != 0) noCount = ps.IsOn;
                    if ((ps.Options & SetOptions.FmtOnly) != 0) fmtOnly = ps.IsOn;
                    if ((ps.Options & SetOptions.NoBrowsetable) != 0) noBrowse = ps.IsOn;
                    break;
                // These SET statements, including SET ROWCOUNT and SET TRANSACTION ISOLATION
                // LEVEL, are accepted and have no effect here. SQL Server applies them, so in SQL
                // Server SET ROWCOUNT 5 caps the rows read or changed, while here every row still
                // is.
                case SetOnOffStatement: case SetTransactionIsolationLevelStatement: case SetCommandStatement: case SetRowCountStatement: case SetErrorLevelStatement:
                    break;
                case IfStatement ifs:
                    if (Test(ifs.Predicate, ctx)) Exec(ifs.ThenStatement, ctx);
                    else if (ifs.ElseStatement != null) Exec(ifs.ElseStatement, ctx);
                    break;
                case WhileStatement ws:
                    {
                        int guard = 0;
                        while (Test(ws.Predicate, ctx))
                        {
                            Exec(ws.Statement, ctx);
                            if (ctx.Break) { ctx.Break = false; break; }
                            ctx.Continue = false;
                            if (ctx.Returned) break;
                            // SQL Server puts no cap on WHILE iterations, but here a loop that
                            // passes 10,000,000 iterations ends with error 50000.
                            if (++guard > 10_000_000) throw new SqlError(50000, "WHILE loop ran too long.");
                        }
                        break;
                    }
                case BreakStatement: ctx.Break = true; break;
                case ContinueStatement: ctx.Continue = true; break;
                case BeginEndBlockStatement be: Block(be.StatementList.Statements, ctx); break;
                case TryCatchStatement tc:
                    ctx.TryDepth++;
                    try { Block(tc.TryStatements.Statements, ctx); }
                    catch (SqlError e)
                    {
                        caught = (e.Number, e.Message, e.Class, 1, ctx.Proc);
                        lastError = e.Number;
                        ctx.TryDepth--; tcDone = true;
                        Block(tc.CatchStatements.Statements, ctx);
                    }
                    finally { if (!tcDone) ctx.TryDepth--; tcDone = false; }
                    break;
                case ReturnStatement rs:
                    ctx.RetValue = rs.Expression != null ? Eval(rs.Expression, ctx) : null;
                    try { ctx.ReturnValue = ctx.RetValue != null && ctx.Depth > 0 && !(ctx.RetValue is string) ? (int)Values.ToLong(ctx.RetValue) : 0; } catch { ctx.ReturnValue = 0; }
                    ctx.Returned = true;
                    break;
                case PrintStatement pr: ctx.T.Info(Values.ToText(Eval(pr.Expression, ctx)) ?? ""); break;
                case RaiseErrorStatement re:
                    {
                        var first = Eval(re.FirstParameter, ctx);
                        int sev = (int)Values.ToLong(Eval(re.SecondParameter, ctx) ?? 16L);
                        // When RAISERROR is given a message number, SQL Server looks that number
                        // up in sys.messages. Here the number itself becomes the message text, and
                        // the state argument is never read.
                        string msg = Values.ToText(first);
                        var args = re.OptionalParameters.Select(p => Values.ToText(Eval(p, ctx))).ToList();
                        int ai = 0;
                        // SQL Server honours the width and precision in a RAISERROR format
                        // specification. Here each specifier is replaced by the argument's plain
                        // text, so '%5d' is not padded.
                        msg = System.Text.RegularExpressions.Regex.Replace(msg ?? "", "%[-+ 0#]*[0-9]*[sdiux]", m => ai < args.Count ? args[ai++] ?? "(null)" : m.Value);
                        if (sev <= 10) ctx.T.Info(msg); else throw new SqlError(first is long n ? (int)n : 50000, msg, (byte)Math.Min(sev, 25));
                        break;
                    }
                case ThrowStatement th:
                    // SQL Server accepts a THROW with no arguments only inside a CATCH block.
                    // Here, when no error has been caught earlier, it does nothing.
                    if (th.ErrorNumber == null) { if (caught != null) throw new SqlError(caught.Value.number, caught.Value.message); break; }
                    throw new SqlError((int)Values.ToLong(Eval(th.ErrorNumber, ctx)), Values.ToText(Eval(th.Message, ctx)));
                case ExecuteStatement ex: Execute(ex.ExecuteSpecification, ctx); break;

                case BeginTransactionStatement: Begin(); break;
                case CommitTransactionStatement:
                    if (tranCount == 0) throw new SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
                    if (--tranCount == 0) { if (txActive) NonQuery("COMMIT", ctx); txActive = false; LastEndWasRollback = false; savepoints.Clear(); }
                    break;
                case RollbackTransactionStatement rb:
                    if (tranCount == 0) throw new SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
                    if (rb.Name != null && savepoints.Contains(rb.Name.Value)) NonQuery("ROLLBACK TO " + Q(rb.Name.Value), ctx);
                    else { if (txActive) NonQuery("ROLLBACK", ctx); txActive = false; tranCount = 0; LastEndWasRollback = true; savepoints.Clear(); }
                    break;
                case SaveTransactionStatement sv2:
                    if (tranCount == 0) throw new SqlError(628, "Cannot issue SAVE TRANSACTION when there is no active transaction.");
                    EnsureTx(); NonQuery("SAVEPOINT " + Q(sv2.Name.Value), ctx); savepoints.Add(sv2.Name.Value);
                    break;

                case UseStatement us:
                    {
                        string old = Database;
                        Use(us.DatabaseName.Value);
                        ctx.T.EnvChange(1, Database, old);
                        ctx.T.Info($"Changed database context to '{Database}'.");
                        break;
                    }

                case CreateTableStatement ct:
                    {
                        string name = ct.SchemaObjectName.BaseIdentifier.Value;
                        bool temp = name.StartsWith("#");
                        string target = R.TableName(ct.SchemaObjectName);
                        if (temp) target = Q(name);
                        NonQuery(CreateTableSql(target, ct.Definition, ctx, temp), ctx);
                        if (!temp)
                        {
                            // an IDENTITY column is SQLite's INTEGER rowid; its T-SQL type (int or bigint) is kept aside
                            NonQuery("DELETE FROM __viewtypes WHERE view = " + Renderer.Lit(name), ctx);
                            foreach (var col in ct.Definition.ColumnDefinitions.Where(c => c.IdentityOptions != null))
                                NonQuery("INSERT INTO __viewtypes(view, col, type) VALUES (" + Renderer.Lit(name) + ", " + Renderer.Lit(col.ColumnIdentifier.Value) + ", " + Renderer.Lit(Renderer.TypeText(col.DataType)) + ")", ctx);
                            columnTypes.Clear();
                        }
                        foreach (var ix in ct.Definition.Indexes)
                            NonQuery("CREATE " + (ix.Unique ? "UNIQUE " : "") + "INDEX " + Q(name + "." + ix.Name.Value) + " ON " + Q(name) + " (" + string.Join(", ", ix.Columns.Select(c => Q(LastId(c.Column)))) + ")", ctx);
                        break;
                    }
                case AlterTableAddTableElementStatement at: AlterAdd(at, ctx); break;
                case AlterTableDropTableElementStatement ad: AlterDrop(ad, ctx); break;
                case AlterTableAlterColumnStatement ac: AlterColumn(ac, ctx); break;
                // ALTER TABLE ... CHECK/NOCHECK CONSTRAINT, ALTER TABLE ... SET and ENABLE/DISABLE
                // TRIGGER are accepted and change nothing here, unlike SQL Server, which applies
                // them.
                case AlterTableConstraintModificationStatement: case AlterTableSetStatement: case AlterTableTriggerModificationStatement: break;
                case CreateViewStatement cv: CreateView(cv.SchemaObjectName, cv.Columns, cv.SelectStatement, false, ctx); break;
                case AlterViewStatement av: CreateView(av.SchemaObjectName, av.Columns, av.SelectStatement, true, ctx); break;
                case CreateOrAlterViewStatement cav: CreateView(cav.SchemaObjectName, cav.Columns, cav.SelectStatement, true, ctx); break;
                case CreateIndexStatement ci:
                    {
                        string table = ci.OnName.BaseIdentifier.Value;
                        string sql = "CREATE " + (ci.Unique ? "UNIQUE " : "") + "INDEX " + Q(table + "." + ci.Name.Value) + " ON " + R.TableName(ci.OnName) +
                            " (" + string.Join(", ", ci.Columns.Select(c => Q(LastId(c.Column)) + (c.SortOrder == SortOrder.Descending ? " DESC" : ""))) + ")";
                        if (ci.FilterPredicate != null) sql += " WHERE " + R.R(ci.FilterPredicate);
                        NonQuery(sql, ctx);
                        break;
                    }
                case DropIndexStatement di:
                    foreach (var c in di.DropIndexClauses.OfType<DropIndexClause>())
                    {
                        string n = c.Object.BaseIdentifier.Value + "." + c.Index.Value;
                        if (Scalar("SELECT count(*) FROM sqlite_master WHERE type = 'index' AND name = " + Renderer.Lit(n), ctx) is long k && k == 0)
                        { if (di.IsIfExists) continue; throw new SqlError(3701, $"Cannot drop the index '{n}', because it does not exist or you do not have permission.", 11); }
                        NonQuery("DROP INDEX " + Q(n), ctx);
                    }
                    break;
                case DropTableStatement dtb: DropObjects(dtb.Objects, dtb.IsIfExists, "table", ctx); break;
                case DropViewStatement dvw: DropObjects(dvw.Objects, dvw.IsIfExists, "view", ctx); break;
                case DropProcedureStatement dp: DropModules(dp.Objects, dp.IsIfExists, "procedure", ctx); break;
                case DropFunctionStatement df: DropModules(df.Objects, df.IsIfExists, "function", ctx); break;
                case DropTriggerStatement dtr: DropModules(dtr.Objects, dtr.IsIfExists, "trigger", ctx); break;
                // SQL Server's TRUNCATE TABLE also resets the IDENTITY seed. Here it is a plain
                // DELETE that leaves sqlite_sequence untouched, and that is the counter DBCC
                // CHECKIDENT above sets for the next identity value.
                case TruncateTableStatement tt: Count(ctx, NonQuery("DELETE FROM " + R.TableName(tt.TableName), ctx), CmdOther); break;

                case CreateProcedureStatement cp: SaveModule(cp.ProcedureReference.Name, "P", ctx, alter: false, st); break;
                case AlterProcedureStatement ap: SaveModule(ap.ProcedureReference.Name, "P", ctx, alter: true, st); break;
                case CreateOrAlterProcedureStatement cap: SaveModule(cap.ProcedureReference.Name, "P", ctx, alter: true, st); break;
                case CreateFunctionStatement cf: SaveModule(cf.Name, FunctionType(cf), ctx, alter: false, st); break;
                case AlterFunctionStatement af: SaveModule(af.Name, FunctionType(af), ctx, alter: true, st); break;
                case CreateOrAlterFunctionStatement caf: SaveModule(caf.Name, FunctionType(caf), ctx, alter: true, st); break;
                case CreateTriggerStatement:
                    throw new SqlError(40517, "Keyword or statement option 'CREATE TRIGGER' is not supported by this server (triggers would not fire on SQLite).");

                case CreateDatabaseStatement cd: CreateDatabase(cd, ctx); break;
                case DropDatabaseStatement dd:
                    foreach (var d in dd.Databases) DropDatabase(d.Value, dd.IsIfExists, detach: false);
                    break;
                case AlterDatabaseSetStatement ads: AlterDatabase(ads); break;
                // ALTER DATABASE forms other than SET, such as MODIFY NAME or MODIFY FILE, are
                // accepted and change nothing here, unlike SQL Server.
                case AlterDatabaseStatement: break;
                case ReconfigureStatement:
                    using (var m = Server.OpenFile(Server.MasterFile)) Server.Exec(m, "UPDATE configurations SET value_in_use = value");
                    break;
                case DbccStatement db when db.Command == DbccCommand.CheckIdent && db.Literals.Count >= 3:
                    // DBCC CHECKIDENT (table, RESEED, n): the next identity value is n + 1
                    NonQuery("UPDATE sqlite_sequence SET seq = " + Values.ToLong(Eval(db.Literals[2].Value, ctx)) + " WHERE name = " + Renderer.Lit(Values.ObjName(Values.ToText(Eval(db.Literals[0].Value, ctx)))) + " COLLATE NOCASE", ctx);
                    break;
                // These statements are no-ops here: CHECKPOINT, WAITFOR, GRANT, DENY, REVOKE,
                // SETUSER, CREATE SCHEMA, ALTER INDEX, the statistics statements and every DBCC
                // command other than CHECKIDENT with a reseed value. So WAITFOR DELAY returns at
                // once, and no permission or schema is recorded, unlike in SQL Server.
                case CheckpointStatement: case DbccStatement: case SetUserStatement: case WaitForStatement: case GrantStatement: case DenyStatement: case RevokeStatement:
                case CreateStatisticsStatement: case UpdateStatisticsStatement: case DropStatisticsStatement: case CreateSchemaStatement: case AlterIndexStatement:
                    break;
                case DeclareCursorStatement dc:
                    cursors[dc.Name.Value.ToLowerInvariant()] = (dc.CursorDefinition.Select, null, 0);
                    break;
                case OpenCursorStatement oc:
                    {
                        string n = oc.Cursor.Name.Value.ToLowerInvariant();
                        if (!cursors.TryGetValue(n, out var c)) throw new SqlError(16916, $"A cursor with the name '{n}' does not exist.");
                        R.Vars = new HashSet<string>();
                        // OPEN runs the cursor's query once and keeps the rows. Later changes to
                        // the tables are therefore not seen through the cursor, whatever options
                        // the DECLARE gave, as if every cursor were STATIC in SQL Server.
                        cursors[n] = (c.Item1, Query(R.R(c.Item1.QueryExpression), ctx), 0);
                        break;
                    }
                case FetchCursorStatement fc:
                    {
                        string n = fc.Cursor.Name.Value.ToLowerInvariant();
                        if (!cursors.TryGetValue(n, out var c) || c.Item2 == null) throw new SqlError(16917, "Cursor is not open.");
                        // Every FETCH here moves to the next row. FETCH PRIOR, FIRST, LAST and
                        // ABSOLUTE are all handled as NEXT, unlike on a SQL Server SCROLL cursor.
                        if (c.Item3 < c.Item2.Rows.Count)
                        {
                            var row = c.Item2.Rows[c.Item3];
                            // SQL Server raises error 16924 when the INTO list and the cursor's
                            // columns differ in count. Here only as many values as both have are
                            // assigned, and the rest are dropped.
                            for (int i = 0; i < fc.IntoVariables.Count && i < row.Length; i++) Assign(ctx, fc.IntoVariables[i].Name, row[i]);
                            cursors[n] = (c.Item1, c.Item2, c.Item3 + 1);
                            fetchStatus = 0;
                        }
                        else fetchStatus = -1;
                        break;
                    }
                // CLOSE of a cursor that is not open does nothing here, and so does DEALLOCATE of
                // an unknown cursor on the next line. SQL Server raises an error for each.
                case CloseCursorStatement cc: { string n = cc.Cursor.Name.Value.ToLowerInvariant(); if (cursors.TryGetValue(n, out var c)) cursors[n] = (c.Item1, null, 0); break; }
                case DeallocateCursorStatement dcs: cursors.Remove(dcs.Cursor.Name.Value.ToLowerInvariant()); break;
                default:
                    throw new SqlError(40517, $"Keyword or statement option '{st.GetType().Name.Replace("Statement", "")}' is not supported by this server.", 16);
            }
            if (!(st is SelectStatement || st is InsertStatement || st is UpdateStatement || st is DeleteStatement || st is IfStatement || st is BeginEndBlockStatement || st is WhileStatement
                || st is TryCatchStatement || st is ExecuteStatement || st is TruncateTableStatement || st is ReturnStatement) && !quiet && ctx.Depth == 0 && !ctx.T.InProc)
                ctx.T.Done(null, CmdOther);
        }

        readonly HashSet<string> savepoints = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        readonly Dictionary<string, (SelectStatement, ResultSet, int)> cursors = new Dictionary<string, (SelectStatement, ResultSet, int)>();

        void Begin()
        {
            // SQL Server's READ COMMITTED: reads before the first write see the latest committed data, so the
            // SQLite transaction (which takes the write lock) starts only at the first write.
            if (tranCount++ == 0) savepoints.Clear();
        }

        bool tcDone;

        void Block(IList<TSqlStatement> list, Ctx ctx)
        {
            foreach (var s in list)
            {
                Step(s, ctx);
                if (ctx.Returned || ctx.Break || ctx.Continue) return;
            }
        }

        /// <summary>Runs one statement. Errors that end only the statement in SQL Server (constraint violations,
        /// RAISERROR, a missing procedure) are sent and the batch goes on, unless a TRY block is to catch them.</summary>
        void Step(TSqlStatement st, Ctx ctx, bool quiet = false)
        {
            try { Exec(st, ctx, quiet); if (!(st is IfStatement || st is BeginEndBlockStatement || st is WhileStatement || st is TryCatchStatement)) lastError = 0; }
            catch (SqlError e) when (ctx.TryDepth == 0 && e.StatementLevel)
            {
                lastError = e.Number;
                ctx.T.Error(e.Number, e.Class, e.Message, ctx.Proc);
                if (!ctx.T.InProc) ctx.T.Done(null, 0, error: true);
            }
        }

        static string LastId(ColumnReferenceExpression c) => c.MultiPartIdentifier.Identifiers.Last().Value;

        // ---------------------------------------------------------------- DML

        void Select(SelectStatement sel, Ctx ctx)
        {
            var R = ctx.R;
            var qs = sel.QueryExpression as QuerySpecification;
            if (qs != null && qs.SelectElements.Any(e => e is SelectSetVariable))
            {
                // T-SQL assigns row by row (SELECT @s = @s + x FROM t adds up), so the assigned variables are read
                // and written through tsql_var/tsql_setvar while SQLite runs the query
                string Var(SelectSetVariable v) => Renderer.Lit(v.Variable.Name.ToLowerInvariant());
                R.Subst = qs.SelectElements.OfType<SelectSetVariable>().Select(v => v.Variable.Name.ToLowerInvariant()).Distinct().ToDictionary(n => n, n => "tsql_var(" + Renderer.Lit(n) + ")");
                string sql;
                try
                {
                    var parts = qs.SelectElements.Select(e => e is SelectSetVariable v ? "tsql_setvar(" + Var(v) + ", " + (v.AssignmentKind == AssignmentKind.AddEquals ? "tsql_add(tsql_var(" + Var(v) + "), " + R.R(v.Expression) + ")" : R.R(v.Expression)) + ")" : R.R(e)).ToList();
                    sql = "SELECT " + string.Join(", ", parts) + " " + R.Range(qs.SelectElements.Last().LastTokenIndex + 1, qs.LastTokenIndex);
                    if (qs.TopRowFilter != null) sql += " LIMIT " + R.R(qs.TopRowFilter.Expression);
                }
                finally { R.Subst = null; }
                var outer = varCtx; varCtx = ctx;
                try { rowCount = Query(sql, ctx).Rows.Count; } finally { varCtx = outer; }
                if (!noCount && ctx.Depth == 0 && !ctx.T.InProc) ctx.T.Done(rowCount, CmdSelect);
                return;
            }
            if (sel.Into != null)
            {
                string name = sel.Into.BaseIdentifier.Value;
                int intoKw = sel.Into.FirstTokenIndex - 1;
                while (intoKw > 0 && R.Root.ScriptTokenStream[intoKw].TokenType != TSqlTokenType.Into) intoKw--;
                for (int i = intoKw; i <= sel.Into.LastTokenIndex; i++) R.Skip.Add(i);
                try
                {
                    string body = R.R(sel.QueryExpression);
                    string target = name.StartsWith("#") ? Q(name) : R.TableName(sel.Into);
                    Count(ctx, NonQuery("CREATE " + (name.StartsWith("#") ? "TEMP " : "") + "TABLE " + target + " AS " + body, ctx), CmdSelect);
                    rowCount = (long)(Scalar("SELECT count(*) FROM " + (name.StartsWith("#") ? "temp." + Q(name) : target), ctx) ?? 0L);
                }
                finally { R.Skip.Clear(); }
                return;
            }
            IList<bool> blank = null;
            // a UNION takes its column names from its first query
            var first = sel.QueryExpression;
            while (first is BinaryQueryExpression bq) first = bq.FirstQueryExpression;
            while (first is QueryParenthesisExpression qp) first = qp.QueryExpression;
            if (first is QuerySpecification fq) blank = fq.SelectElements.Select(e => e is SelectScalarExpression se && se.ColumnName == null && !(se.Expression is ColumnReferenceExpression)).ToList();
            string text = R.R(sel.WithCtesAndXmlNamespaces) + " " + R.R(sel.QueryExpression);
            List<string> hints = null;
            try { hints = SelectTypes(sel.QueryExpression, ctx); } catch { }
            Func<string, string> byName = null;
            if (hints == null && qs?.FromClause != null)
            {
                var scope = new Scope();
                foreach (var tr in qs.FromClause.TableReferences) AddTables(tr, scope, ctx);
                byName = n => scope.Tables.Where(t => t.table != null && !t.table.StartsWith("#")).Select(t => TableColumns(t.table).TryGetValue(n, out var ty) ? ty : null).FirstOrDefault(x => !string.IsNullOrEmpty(x))
                              ?? scope.Derived.Where(d => d.Key.EndsWith("." + n, StringComparison.OrdinalIgnoreCase)).Select(d => d.Value[0]).FirstOrDefault(x => x != null);
            }
            var result = Query(text, ctx, blank, hints, byName);
            if (noBrowse && qs?.FromClause?.TableReferences.Count == 1 && qs.FromClause.TableReferences[0] is NamedTableReference nt && nt.SchemaObject.DatabaseIdentifier == null)
                KeyInfo(result, nt.SchemaObject.BaseIdentifier.Value, ctx);
            rowCount = result.Rows.Count;
            Send(result, ctx);
        }

        void KeyInfo(ResultSet rs, string table, Ctx ctx)
        {
            var cols = new Dictionary<string, (string name, string type, bool notNull, long pk)>(StringComparer.OrdinalIgnoreCase);
            using (var cmd = conn.CreateCommand())
            {
                cmd.CommandText = "SELECT name, type, \"notnull\", pk FROM pragma_table_info(@t)";
                cmd.Parameters.AddWithValue("@t", table);
                using var r = cmd.ExecuteReader();
                while (r.Read()) cols[r.GetString(0)] = (r.GetString(0), r.GetString(1), r.GetInt64(2) != 0, r.GetInt64(3));
            }
            if (cols.Count == 0) return;
            int n = rs.Names.Count, pkCount = cols.Values.Count(c => c.pk > 0);
            rs.BaseTable = Values.ObjName(table); rs.BaseCol = new string[n]; rs.Key = new bool[n]; rs.Identity = new bool[n]; rs.NotNull = new bool[n];
            for (int i = 0; i < n; i++)
                if (cols.TryGetValue(rs.Names[i], out var c))
                {
                    rs.BaseCol[i] = c.name; rs.Key[i] = c.pk > 0; rs.NotNull[i] = c.notNull || c.pk > 0;
                    rs.Identity[i] = c.pk > 0 && pkCount == 1 && c.type.Equals("INTEGER", StringComparison.OrdinalIgnoreCase);
                }
        }

        void Insert(InsertStatement ins, Ctx ctx)
        {
            var R = ctx.R; var spec = ins.InsertSpecification;
            if (spec.OutputClause != null || spec.OutputIntoClause != null) throw new SqlError(40517, "Keyword or statement option 'OUTPUT' is not supported by this server.");
            string target = R.R(spec.Target);
            string cols = spec.Columns.Count > 0 ? " (" + string.Join(", ", spec.Columns.Select(c => Q(LastId(c)))) + ")" : "";
            List<string> insertCols = spec.Columns.Count > 0 ? spec.Columns.Select(LastId).ToList() : null;
            if (spec.Columns.Count == 0 && !(spec.InsertSource is ValuesInsertSource vs0 && vs0.IsDefaultValues))
            {
                // T-SQL leaves the IDENTITY column out of a column-less INSERT
                string schema = null, tname = null;
                if (spec.Target is NamedTableReference nt0 && nt0.SchemaObject.DatabaseIdentifier == null) { tname = nt0.SchemaObject.BaseIdentifier.Value; schema = tname.StartsWith("#") ? "temp" : "main"; }
                else if (spec.Target is VariableTableReference vt0) { tname = vt0.Variable.Name.ToLowerInvariant(); schema = "temp"; }
                if (tname != null)
                {
                    var names = new List<string>(); string identity = null; int pks = 0;
                    using (var cmd = conn.CreateCommand())
                    {
                        cmd.CommandText = "PRAGMA " + schema + ".table_xinfo(" + Q(tname) + ")";
                        using var r = cmd.ExecuteReader();
                        while (r.Read())
                        {
                            if (r.GetInt64(6) != 0) continue;
                            names.Add(r.GetString(1));
                            if (r.GetInt64(5) > 0) { pks++; if (r.GetString(2).Equals("INTEGER", StringComparison.OrdinalIgnoreCase)) identity = r.GetString(1); }
                        }
                    }
                    if (identity != null && pks == 1) { names.Remove(identity); cols = " (" + string.Join(", ", names.Select(Q)) + ")"; }
                    insertCols = names;
                }
            }
            string src;
            // values take the column's T-SQL type, as SQL Server converts them on assignment
            var decls = Decls(spec.Target);
            string Val(string sql, int i) => insertCols != null && i < insertCols.Count && decls != null && decls.TryGetValue(insertCols[i], out var ty) ? Coerce(ty, sql) : sql;
            switch (spec.InsertSource)
            {
                case ValuesInsertSource v:
                    src = v.IsDefaultValues ? " DEFAULT VALUES" : " VALUES " + string.Join(", ", v.RowValues.Select(rv => "(" + string.Join(", ", rv.ColumnValues.Select((e, i) => Val(R.R(e), i))) + ")"));
                    break;
                case SelectInsertSource s:
                    src = insertCols == null || decls == null ? " " + R.R(s.Select) : " WITH __src(" + string.Join(", ", insertCols.Select((_, i) => "c" + i)) + ") AS (" + R.R(s.Select) + ") SELECT " + string.Join(", ", insertCols.Select((_, i) => Val("c" + i, i))) + " FROM __src";
                    break;
                case ExecuteInsertSource e:
                    {
                        // INSERT ... EXEC: run the procedure, then insert the rows of its first result set.
                        var capture = new TokenStream();
                        var inner = new Ctx { R = ctx.R, Vars = ctx.Vars, T = capture, Depth = ctx.Depth + 1 };
                        captured = new List<ResultSet>();
                        List<ResultSet> sets;
                        try { Execute(e.Execute, inner); } finally { sets = captured; captured = null; }
                        long n = 0;
                        foreach (var rs in sets)
                            foreach (var row in rs.Rows)
                            {
                                EnsureTx();
                                using var cmd = conn.CreateCommand();
                                cmd.CommandText = "INSERT INTO " + target + cols + " VALUES (" + string.Join(", ", row.Select((_, i) => Val("@c" + i, i))) + ")";
                                for (int i = 0; i < row.Length; i++) cmd.Parameters.AddWithValue("@c" + i, Values.ToSqlite(row[i]));
                                try { n += cmd.ExecuteNonQuery(); } catch (SqliteException ex) { throw Map(ex, cmd.CommandText); }
                            }
                        Count(ctx, n, CmdInsert);
                        return;
                    }
                default: throw new SqlError(40517, "This INSERT form is not supported by this server.");
            }
            Count(ctx, NonQuery("INSERT INTO " + target + cols + src, ctx), CmdInsert);
        }

        List<ResultSet> captured;

        /// <summary>Declared column types of a target table (name -> T-SQL type), or null.</summary>
        Dictionary<string, string> Decls(TableReference target)
        {
            string schema = null, tname = null;
            if (target is NamedTableReference nt && nt.SchemaObject.DatabaseIdentifier == null) { tname = nt.SchemaObject.BaseIdentifier.Value; schema = tname.StartsWith("#") ? "temp" : "main"; }
            else if (target is VariableTableReference vt) { tname = vt.Variable.Name.ToLowerInvariant(); schema = "temp"; }
            if (tname == null) return null;
            var d = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            using var cmd = conn.CreateCommand();
            cmd.CommandText = "PRAGMA " + schema + ".table_xinfo(" + Q(tname) + ")";
            using var r = cmd.ExecuteReader();
            while (r.Read()) if (r.GetInt64(6) == 0) d[r.GetString(1)] = r.GetString(2);
            return d;
        }

        static string Coerce(string type, string sql)
        {
            var t = TdsType.FromSqlName(type);
            if (t == null || type.Equals("INTEGER", StringComparison.OrdinalIgnoreCase)) return sql;
            switch (t.Type)
            {
                case 0x6F: case 0x68: case 0x26: case 0x6A: case 0x6E: case 0x24:
                    return "tsql_convert(" + Renderer.Lit(type) + ", " + sql + ", NULL)";
            }
            return sql;
        }

        /// <summary>The FROM-clause table that an UPDATE/DELETE target names (by alias or name).</summary>
        static NamedTableReference FindTarget(TableReference tr, string name)
        {
            switch (tr)
            {
                case NamedTableReference n:
                    if ((n.Alias != null && n.Alias.Value.Equals(name, StringComparison.OrdinalIgnoreCase)) || (n.Alias == null && n.SchemaObject.BaseIdentifier.Value.Equals(name, StringComparison.OrdinalIgnoreCase))) return n;
                    return null;
                case JoinTableReference j: return FindTarget(j.FirstTableReference, name) ?? FindTarget(j.SecondTableReference, name);
                case JoinParenthesisTableReference p: return FindTarget(p.Join, name);
            }
            return null;
        }

        void Update(UpdateSpecification up, Ctx ctx)
        {
            var R = ctx.R;
            if (up.OutputClause != null || up.OutputIntoClause != null) throw new SqlError(40517, "Keyword or statement option 'OUTPUT' is not supported by this server.");
            var t = up.Target as NamedTableReference;
            if (t == null) throw new SqlError(40517, "This UPDATE form is not supported by this server.");
            var sets = new List<string>();
            Dictionary<string, string> decls = null;
            if (up.FromClause == null) decls = Decls(t);
            else if (t.SchemaObject.SchemaIdentifier == null) { var real0 = FindTarget(up.FromClause.TableReferences[0], t.SchemaObject.BaseIdentifier.Value); decls = Decls(real0 ?? t); }
            else decls = Decls(t);
            foreach (var sc in up.SetClauses)
            {
                if (sc is AssignmentSetClause a && a.Column != null)
                {
                    string col = Q(LastId(a.Column));
                    string val = R.R(a.NewValue);
                    if (a.AssignmentKind == AssignmentKind.Equals && decls != null && decls.TryGetValue(LastId(a.Column), out var ty)) val = Coerce(ty, val);
                    val = a.AssignmentKind switch { AssignmentKind.AddEquals => $"tsql_add({col}, {val})", AssignmentKind.SubtractEquals => $"{col} - ({val})", AssignmentKind.MultiplyEquals => $"{col} * ({val})", AssignmentKind.DivideEquals => $"{col} / ({val})", _ => val };
                    sets.Add(col + " = " + val);
                }
                else throw new SqlError(40517, "SET @variable inside UPDATE is not supported by this server.");
            }
            string where = up.WhereClause != null ? " " + R.R(up.WhereClause) : "";
            string sql;
            if (up.FromClause == null)
                sql = "UPDATE " + R.R(t) + " SET " + string.Join(", ", sets) + where;
            else
            {
                string tname = t.SchemaObject.BaseIdentifier.Value;
                var real = t.SchemaObject.SchemaIdentifier == null ? FindTarget(up.FromClause.TableReferences[0], tname) : null;
                if (real == null)
                    sql = "UPDATE " + R.R(t) + " SET " + string.Join(", ", sets) + " " + R.R(up.FromClause) + where;
                else
                {
                    // UPDATE a SET ... FROM T a JOIN U b ON c  ->  UPDATE T AS a SET ... FROM U b WHERE c AND ...
                    string alias = real.Alias?.Value ?? real.SchemaObject.BaseIdentifier.Value;
                    var conds = new List<string>();
                    var rest = new List<string>();
                    foreach (var tr in up.FromClause.TableReferences)
                    {
                        string peeled = Peel(tr, real, conds, R);
                        if (peeled != null) rest.Add(peeled);
                    }
                    if (up.WhereClause != null) conds.Add("(" + R.R(up.WhereClause.SearchCondition) + ")");
                    sql = "UPDATE " + R.TableName(real.SchemaObject) + " AS " + Q(alias) + " SET " + string.Join(", ", sets) +
                        (rest.Count > 0 ? " FROM " + string.Join(", ", rest) : "") + (conds.Count > 0 ? " WHERE " + string.Join(" AND ", conds) : "");
                }
            }
            Count(ctx, NonQuery(sql, ctx), CmdUpdate);
        }

        /// <summary>Removes the target table from a join tree; its join conditions go to WHERE (inner joins).</summary>
        static bool Contains(TableReference tr, TableReference target) => tr == target || tr switch
        {
            JoinTableReference j => Contains(j.FirstTableReference, target) || Contains(j.SecondTableReference, target),
            JoinParenthesisTableReference p => Contains(p.Join, target),
            _ => false
        };

        string Peel(TableReference tr, NamedTableReference target, List<string> conds, Renderer R)
        {
            if (tr == target) return null;
            if (tr is QualifiedJoin q && Contains(q, target))
            {
                if (q.FirstTableReference == target || q.SecondTableReference == target)
                {
                    // SQL Server accepts UPDATE ... FROM with the target on either side of an
                    // outer join. Here only inner joins of the target are taken.
                    if (q.QualifiedJoinType != QualifiedJoinType.Inner) throw new SqlError(40517, "UPDATE through an outer join of its target is not supported by this server.");
                    conds.Add("(" + R.R(q.SearchCondition) + ")");
                    return R.R(q.FirstTableReference == target ? q.SecondTableReference : q.FirstTableReference);
                }
                if (Contains(q.FirstTableReference, target))
                {
                    string left = Peel(q.FirstTableReference, target, conds, R);
                    string kw = R.Range(q.FirstTableReference.LastTokenIndex + 1, q.SecondTableReference.FirstTokenIndex - 1);
                    return left + kw + R.R(q.SecondTableReference) + " ON " + R.R(q.SearchCondition);
                }
                throw new SqlError(40517, "This UPDATE ... FROM join form is not supported by this server.");
            }
            return R.R(tr);
        }

        void Delete(DeleteSpecification del, Ctx ctx)
        {
            var R = ctx.R;
            if (del.OutputClause != null || del.OutputIntoClause != null) throw new SqlError(40517, "Keyword or statement option 'OUTPUT' is not supported by this server.");
            var t = del.Target as NamedTableReference;
            if (t == null) throw new SqlError(40517, "This DELETE form is not supported by this server.");
            string where = del.WhereClause != null ? " " + R.R(del.WhereClause) : "";
            string sql;
            if (del.FromClause == null) sql = "DELETE FROM " + R.R(t) + where;
            else
            {
                string tname = t.SchemaObject.BaseIdentifier.Value;
                var real = t.SchemaObject.SchemaIdentifier == null ? FindTarget(del.FromClause.TableReferences[0], tname) : null;
                string from;
                string alias;
                if (real != null) { alias = real.Alias?.Value ?? tname; from = R.R(del.FromClause); t = real; }
                else { alias = tname; from = "FROM " + R.R(t) + ", " + string.Join(", ", del.FromClause.TableReferences.Select(R.R)); }
                sql = "DELETE FROM " + R.TableName(t.SchemaObject) + " WHERE rowid IN (SELECT " + Q(alias) + ".rowid " + from + where + ")";
            }
            Count(ctx, NonQuery(sql, ctx), CmdDelete);
        }

        // ---------------------------------------------------------------- EXEC and procedures

        void Execute(ExecuteSpecification spec, Ctx ctx)
        {
            var R = ctx.R;
            switch (spec.ExecutableEntity)
            {
                case ExecutableStringList sl:
                    {
                        var sb = new StringBuilder();
                        foreach (var s in sl.Strings) sb.Append(Values.ToText(Eval(s, ctx)));
                        var inner = new Ctx { T = ctx.T, Vars = new Dictionary<string, Var>(), Depth = ctx.Depth + 1 };
                        var saveR = ctx.R;
                        RunScript(sb.ToString(), inner);
                        ctx.R = saveR;
                        break;
                    }
                case ExecutableProcedureReference pr:
                    {
                        string name;
                        if (pr.ProcedureReference.ProcedureVariable != null) name = Values.ToText(Eval(pr.ProcedureReference.ProcedureVariable, ctx));
                        else
                        {
                            var o = pr.ProcedureReference.ProcedureReference.Name;
                            name = (o.SchemaIdentifier != null ? o.SchemaIdentifier.Value + "." : "") + o.BaseIdentifier.Value;
                        }
                        var args = new List<ProcArg>();
                        foreach (var p in pr.Parameters)
                        {
                            object v = p.ParameterValue is DefaultLiteral ? DefaultMarker : Eval(p.ParameterValue, ctx);
                            args.Add(new ProcArg { Name = p.Variable?.Name ?? "", Value = v, Output = p.IsOutput });
                        }
                        int status = CallProc(name, args, ctx);
                        for (int i = 0; i < args.Count; i++)
                            if (pr.Parameters[i].IsOutput && pr.Parameters[i].ParameterValue is VariableReference vr) Assign(ctx, vr.Name, args[i].Value);
                        if (spec.Variable != null) Assign(ctx, spec.Variable.Name, (long)status);
                        break;
                    }
                default: throw new SqlError(40517, "This EXECUTE form is not supported by this server.");
            }
        }

        static readonly object DefaultMarker = new object();

        /// <summary>Runs a system or user procedure; returns its status; output values are written back into args.</summary>
        int CallProc(string name, List<ProcArg> args, Ctx ctx)
        {
            string pn = Values.ObjName(name).ToLowerInvariant();
            object Arg(int i, string n)
            {
                var a = args.FirstOrDefault(x => x.Name.Equals(n, StringComparison.OrdinalIgnoreCase)) ?? (i < args.Count && args[i].Name == "" ? args[i] : null);
                return a?.Value == DefaultMarker ? null : a?.Value;
            }
            switch (pn)
            {
                case "sp_executesql":
                    {
                        var inner = new Ctx { T = ctx.T, Vars = new Dictionary<string, Var>(), Depth = ctx.Depth + 1 };
                        var types = ParamTypes(Values.ToText(Arg(1, "@params")));
                        int k = 0;
                        foreach (var a in args.Skip(2))
                        {
                            string n = (a.Name.Length > 0 ? a.Name : types.Keys.ElementAtOrDefault(k) ?? "").ToLowerInvariant();
                            types.TryGetValue(n, out var ty);
                            inner.Vars[n] = new Var { Type = ty, Value = Values.Convert(a.Value, ty) };
                            k++;
                        }
                        var saveR = ctx.R;
                        RunScript(Values.ToText(Arg(0, "@stmt")), inner);
                        ctx.R = saveR;
                        k = 0;
                        foreach (var a in args.Skip(2)) { string n = (a.Name.Length > 0 ? a.Name : types.Keys.ElementAtOrDefault(k) ?? "").ToLowerInvariant(); if (a.Output) a.Value = inner.Vars[n].Value; k++; }
                        return 0;
                    }
                case "sp_configure":
                    {
                        using var m = Server.OpenFile(Server.MasterFile);
                        string opt = Values.ToText(Arg(0, "@configname"));
                        object val = Arg(1, "@configvalue");
                        if (opt == null || val == null)
                        {
                            var rs = QueryOn(m, "SELECT name, minimum, maximum, value AS config_value, value_in_use AS run_value FROM configurations" + (opt != null ? " WHERE name LIKE '%' || @n || '%'" : "") + " ORDER BY name", ("@n", opt));
                            if (opt != null && rs.Rows.Count == 0) throw new SqlError(15123, $"The configuration option '{opt}' does not exist, or it may be an advanced option.");
                            ctx.T.Result(rs, noCount);
                            return 0;
                        }
                        var old = Server.Scalar(m, "SELECT value FROM configurations WHERE name = @n", ("@n", opt));
                        if (old == null) throw new SqlError(15123, $"The configuration option '{opt}' does not exist, or it may be an advanced option.");
                        Server.Exec(m, "UPDATE configurations SET value = @v WHERE name = @n", ("@n", opt), ("@v", Values.ToLong(val)));
                        ctx.T.Info($"Configuration option '{opt}' changed from {old} to {Values.ToLong(val)}. Run the RECONFIGURE statement to install.");
                        return 0;
                    }
                case "sp_detach_db":
                    DropDatabase(Values.ToText(Arg(0, "@dbname")), false, detach: true);
                    return 0;
                case "sp_helpdb":
                    {
                        using var m = Server.OpenFile(Server.MasterFile);
                        string db = Values.ToText(Arg(0, "@dbname"));
                        var rs = QueryOn(m, "SELECT name, '     0.00 MB' AS db_size, 'sa' AS owner, dbid, crdate AS created, 'Status=ONLINE' AS status, cmptlevel AS compatibility_level FROM sysdatabases" + (db != null ? " WHERE name = @n" : "") + " ORDER BY name", ("@n", db));
                        rs.Types[4] = TdsType.NVarChar(false);
                        foreach (var row in rs.Rows) row[4] = Values.ToDateTime(row[4]).ToString("MMM d yyyy", System.Globalization.CultureInfo.InvariantCulture);
                        ctx.T.Result(rs, noCount);
                        return 0;
                    }
                // sp_who and sp_who2 return the same seven columns here. In SQL Server the two
                // procedures return different column sets; for example, sp_who2 adds CPUTime,
                // DiskIO and LastBatch.
                case "sp_who": case "sp_who2":
                    {
                        using var m = Server.OpenFile(Server.MasterFile);
                        ctx.T.Result(QueryOn(m, "SELECT p.spid, p.status, p.loginame, p.hostname, d.name AS dbname, p.cmd, p.program_name FROM sysprocesses p LEFT JOIN sysdatabases d ON d.dbid = p.dbid ORDER BY p.spid"), noCount);
                        return 0;
                    }
                case "sp_rename":
                    {
                        string from = Values.ObjName(Values.ToText(Arg(0, "@objname"))), to = Values.ToText(Arg(1, "@newname"));
                        string full = Values.ToText(Arg(0, "@objname"));
                        string kind = Values.ToText(Arg(2, "@objtype"))?.ToUpperInvariant();
                        var inner = new Ctx { T = ctx.T, Vars = ctx.Vars, R = ctx.R };
                        // SQL Server's sp_rename also sends a caution message about breaking
                        // scripts, and none is sent here. In addition, any @objtype other than
                        // COLUMN is handled as a table rename.
                        if (kind == "COLUMN") { var parts = full.Split('.'); NonQuery($"ALTER TABLE {Q(Values.ObjName(parts[parts.Length - 2]))} RENAME COLUMN {Q(from)} TO {Q(to)}", inner); }
                        else NonQuery($"ALTER TABLE {Q(from)} RENAME TO {Q(to)}", inner);
                        return 0;
                    }
                case "sp_reset_connection": Reset(); return 0;
                case "xp_servicecontrol":
                    {
                        // The stand-in has no SQL Server Agent service: its state is "Stopped." and it cannot be started.
                        string action = Values.ToText(Arg(0, ""))?.ToUpperInvariant();
                        if (action == "START") throw new SqlError(22003, "StartService() returned error 1058, 'The service cannot be started, either because it is disabled or because it has no enabled devices associated with it.'");
                        if (action != "QUERYSTATE") break;
                        var rs = new ResultSet();
                        rs.Names.Add("Current Service State");
                        rs.Types.Add(TdsType.NVarChar(false));
                        rs.Rows.Add(new object[] { "Stopped." });
                        ctx.T.Result(rs, noCount);
                        return 0;
                    }
            }
            // user procedures
            var def = conn.CreateCommand();
            def.CommandText = "SELECT definition FROM __modules WHERE name = @n AND trim(type) = 'P'";
            def.Parameters.AddWithValue("@n", pn);
            var text = def.ExecuteScalar() as string;
            if (text == null) throw new SqlError(2812, $"Could not find stored procedure '{name}'.");
            pn = Values.ObjName(name);
            var R = ModuleRenderer(text);
            var body = (ProcedureStatementBody)((TSqlScript)R.Root).Batches[0].Statements[0];
            var pctx = new Ctx { T = ctx.T, R = R, Vars = new Dictionary<string, Var>(), Depth = ctx.Depth + 1, Proc = pn };
            var map = new Dictionary<string, ProcArg>();
            for (int i = 0; i < body.Parameters.Count; i++)
            {
                var p = body.Parameters[i];
                string pnm = p.VariableName.Value.ToLowerInvariant();
                var v = new Var { Type = Renderer.TypeText(p.DataType) };
                var a = args.FirstOrDefault(x => x.Name.Equals(pnm, StringComparison.OrdinalIgnoreCase)) ?? (i < args.Count && args[i].Name == "" ? args[i] : null);
                if (a != null && a.Value != DefaultMarker) v.Value = Values.Convert(a.Value, v.Type);
                else if (p.Value != null) { pctx.Vars[pnm] = v; v.Value = Values.Convert(Eval(p.Value, pctx), v.Type); }
                else if (a == null || a.Value == DefaultMarker)
                    throw new SqlError(201, $"Procedure or function '{pn}' expects parameter '{p.VariableName.Value}', which was not supplied.");
                pctx.Vars[pnm] = v;
                if (a != null) map[pnm] = a;
            }
            foreach (var a in args) if (a.Name.Length > 0 && !pctx.Vars.ContainsKey(a.Name.ToLowerInvariant()))
                    throw new SqlError(8145, $"{a.Name} is not a parameter for procedure {pn}.");
            bool wasInProc = ctx.T.InProc;
            ctx.T.InProc = true;
            bool saveNoCount = noCount;
            try { Block(body.StatementList?.Statements ?? new List<TSqlStatement>(), pctx); }
            finally { ctx.T.InProc = wasInProc; noCount = saveNoCount; }
            foreach (var kv in map) if (kv.Value.Output) kv.Value.Value = pctx.Vars[kv.Key].Value;
            return pctx.ReturnValue;
        }

        ResultSet QueryOn(SqliteConnection c, string sql, params (string, object)[] ps)
        {
            using var cmd = c.CreateCommand();
            cmd.CommandText = sql;
            foreach (var (n, v) in ps) cmd.Parameters.AddWithValue(n, v ?? DBNull.Value);
            using var r = cmd.ExecuteReader();
            var rs = new ResultSet();
            var decl = new string[r.FieldCount];
            while (r.Read())
            {
                var row = new object[r.FieldCount];
                for (int i = 0; i < row.Length; i++) { decl[i] ??= SafeDecl(r, i); var v = r.GetValue(i); row[i] = v is DBNull ? null : v; }
                rs.Rows.Add(row);
            }
            for (int i = 0; i < r.FieldCount; i++) { rs.Names.Add(r.GetName(i)); rs.Types.Add(ColumnType(decl[i] ?? SafeDecl(r, i), rs.Rows, i)); }
            return rs;
        }

        Renderer ModuleRenderer(string text)
        {
            TSqlFragment frag;
            lock (moduleCache)
                if (!moduleCache.TryGetValue(text, out frag))
                {
                    frag = Parse(text, out var errors);
                    if (errors.Count > 0) throw new SqlError(102, errors[0].Message);
                    moduleCache[text] = frag;
                }
            return new Renderer(this, frag);
        }

        static string FunctionType(FunctionStatementBody f) => f.ReturnType switch
        {
            SelectFunctionReturnType => "IF", TableValuedFunctionReturnType => "TF", _ => "FN"
        };

        void SaveModule(SchemaObjectName name, string type, Ctx ctx, bool alter, TSqlStatement st)
        {
            string n = name.BaseIdentifier.Value;
            string text = string.Concat(st.ScriptTokenStream.Skip(st.FirstTokenIndex).Take(st.LastTokenIndex - st.FirstTokenIndex + 1).Select(t => t.Text));
            if (alter)
            {
                // keep it a CREATE so the stored text parses as the module itself
                var frag = Parse(text, out _);
                int first = st.FirstTokenIndex;
                var tk = st.ScriptTokenStream[first];
                if (tk.TokenType == TSqlTokenType.Alter) text = "CREATE" + text.Substring(tk.Text.Length);
                else if (text.StartsWith("CREATE OR ALTER", StringComparison.OrdinalIgnoreCase)) text = "CREATE" + text.Substring("CREATE OR ALTER".Length);
            }
            var exists = Scalar("SELECT count(*) FROM __modules WHERE name = " + Renderer.Lit(n), ctx) is long k && k > 0;
            // ALTER PROCEDURE or ALTER FUNCTION on a module that does not exist fails in SQL
            // Server. Here the alter path simply stores it as a new module.
            if (exists && !alter) throw new SqlError(2714, $"There is already an object named '{n}' in the database.");
            using var cmd = conn.CreateCommand();
            cmd.CommandText = "INSERT OR REPLACE INTO __modules(name, type, definition, create_date) VALUES (@n, @t, @d, " + Now + ")";
            cmd.Parameters.AddWithValue("@n", n); cmd.Parameters.AddWithValue("@t", type); cmd.Parameters.AddWithValue("@d", text);
            cmd.ExecuteNonQuery();
            if (type == "FN") RegisterFunction(n, text);
        }

        void DropModules(IList<SchemaObjectName> names, bool ifExists, string kind, Ctx ctx)
        {
            foreach (var o in names)
            {
                string n = o.BaseIdentifier.Value;
                // The module row is deleted by name alone, whatever its type. So DROP PROCEDURE
                // here also removes a function or trigger of that name, where SQL Server reports
                // that no procedure by that name exists.
                long k = NonQuery("DELETE FROM __modules WHERE name = " + Renderer.Lit(n), ctx);
                if (k == 0 && !ifExists) throw new SqlError(3701, $"Cannot drop the {kind} '{n}', because it does not exist or you do not have permission.", 11);
            }
        }

        void DropObjects(IList<SchemaObjectName> names, bool ifExists, string kind, Ctx ctx)
        {
            foreach (var o in names)
            {
                string n = o.BaseIdentifier.Value;
                string schema = n.StartsWith("#") ? "temp." : "";
                if (Scalar($"SELECT count(*) FROM {schema}sqlite_master WHERE type = '{kind}' AND name = {Renderer.Lit(n)} COLLATE NOCASE", ctx) is long k && k == 0)
                {
                    if (ifExists) continue;
                    throw new SqlError(3701, $"Cannot drop the {kind} '{n}', because it does not exist or you do not have permission.", 11);
                }
                NonQuery("DROP " + kind.ToUpperInvariant() + " " + ctx.R.TableName(o), ctx);
                if (schema == "" && o.DatabaseIdentifier == null) NonQuery("DELETE FROM __viewtypes WHERE view = " + Renderer.Lit(n), ctx);
                columnTypes.Clear();
            }
        }

        // ---------------------------------------------------------------- user functions

        void RegisterFunctions()
        {
            using var cmd = conn.CreateCommand();
            cmd.CommandText = "SELECT name, definition FROM __modules WHERE trim(type) = 'FN'";
            var list = new List<(string, string)>();
            try { using var r = cmd.ExecuteReader(); while (r.Read()) list.Add((r.GetString(0), r.GetString(1))); } catch (SqliteException) { return; }
            foreach (var (n, d) in list) RegisterFunction(n, d);
        }

        void RegisterFunction(string name, string text)
        {
            conn.CreateFunction<object>(name.ToLowerInvariant(), (Func<object[], object>)((object[] args) =>
            {
                var R = ModuleRenderer(text);
                var f = (FunctionStatementBody)((TSqlScript)R.Root).Batches[0].Statements[0];
                var fctx = new Ctx { T = new TokenStream(), R = R, Vars = new Dictionary<string, Var>(), Depth = 1, Proc = name };
                for (int i = 0; i < f.Parameters.Count; i++)
                {
                    var p = f.Parameters[i];
                    var v = new Var { Type = Renderer.TypeText(p.DataType) };
                    fctx.Vars[p.VariableName.Value.ToLowerInvariant()] = v;
                    v.Value = i < args.Length ? Values.Convert(args[i] is DBNull ? null : args[i], v.Type) : (p.Value != null ? Eval(p.Value, fctx) : null);
                }
                Block(f.StatementList.Statements, fctx);
                var rt = f.ReturnType as ScalarFunctionReturnType;
                var result = Values.ToSqlite(Values.Convert(fctx.RetValue, rt != null ? Renderer.TypeText(rt.DataType) : null));
                return result is DBNull ? null : result;
            }), isDeterministic: true);
        }

        /// <summary>The SELECT of an inline table-valued function, with its parameters replaced by the call's arguments.</summary>
        public string InlineFunction(string name, List<string> args, Renderer caller)
        {
            using var cmd = conn.CreateCommand();
            cmd.CommandText = "SELECT definition FROM __modules WHERE name = @n AND trim(type) = 'IF'";
            cmd.Parameters.AddWithValue("@n", name);
            var text = cmd.ExecuteScalar() as string;
            if (text == null) throw new SqlError(208, $"Invalid object name '{name}'.");
            var R = ModuleRenderer(text);
            var f = (FunctionStatementBody)((TSqlScript)R.Root).Batches[0].Statements[0];
            R.Subst = new Dictionary<string, string>();
            for (int i = 0; i < f.Parameters.Count; i++) R.Subst[f.Parameters[i].VariableName.Value.ToLowerInvariant()] = i < args.Count ? args[i] : "NULL";
            R.Vars = caller.Vars;
            return R.R(((SelectFunctionReturnType)f.ReturnType).SelectStatement.QueryExpression);
        }
    }
}
