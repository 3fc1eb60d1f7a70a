// Stand-in for SQL Server: CREATE/ALTER TABLE and VIEW, and CREATE/DROP/ALTER DATABASE, on SQLite files.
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
        static string ColumnTypeText(DataTypeReference dt)
        {
            string t = Renderer.TypeText(dt);
            // A (max) type is stored as ntext, text or image, whereas SQL Server keeps
            // nvarchar(max), varchar(max) and varbinary(max) as declared.
            if (t.EndsWith("(max)"))
            {
                if (t.StartsWith("nvarchar") || t.StartsWith("nchar")) return "ntext";
                if (t.StartsWith("varchar") || t.StartsWith("char")) return "text";
                if (t.StartsWith("varbinary") || t.StartsWith("binary")) return "image";
            }
            return t;
        }

        static bool IsText(string type)
        {
            var t = TdsType.FromSqlName(type);
            return t != null && (t.Type == 0xE7 || t.Type == 0x24);
        }

        string ColumnSql(ColumnDefinition col, List<string> pk, Renderer R, string tableDefault = null)
        {
            string name = col.ColumnIdentifier.Value;
            if (col.ComputedColumnExpression != null) return Q(name) + " AS (" + R.R(col.ComputedColumnExpression) + ")";
            string type = ColumnTypeText(col.DataType);
            bool identity = col.IdentityOptions != null;
            if (identity) type = "INTEGER";
            var sb = new StringBuilder(Q(name) + " " + type);
            bool colPk = col.Constraints.OfType<UniqueConstraintDefinition>().Any(u => u.IsPrimaryKey);
            // An IDENTITY column is also made the primary key when the table declares none, which
            // SQL Server does not do by itself.
            if ((identity && pk.Count == 0) || colPk) sb.Append(identity ? " PRIMARY KEY AUTOINCREMENT" : " PRIMARY KEY"); // AUTOINCREMENT: no value comes twice, as in T-SQL
            foreach (var c in col.Constraints)
            {
                if (c is NullableConstraintDefinition n && !n.Nullable) sb.Append(" NOT NULL");
                if (c is UniqueConstraintDefinition u && !u.IsPrimaryKey) sb.Append(" UNIQUE");
            }
            if (col.DefaultConstraint != null)
                sb.Append((col.DefaultConstraint.ConstraintIdentifier != null ? " CONSTRAINT " + Q(col.DefaultConstraint.ConstraintIdentifier.Value) : "") + " DEFAULT (" + R.R(col.DefaultConstraint.Expression) + ")");
            else if (tableDefault != null) sb.Append(" " + tableDefault);
            // NOCASE folds only ASCII letters, so comparisons here ignore case for A to Z alone,
            // unlike SQL Server's case-insensitive collations.
            if (IsText(type)) sb.Append(" COLLATE NOCASE");
            return sb.ToString();
        }

        string CreateTableSql(string target, TableDefinition def, Ctx ctx, bool temp)
        {
            var R = ctx.R;
            var pk = new List<string>();
            foreach (var u in def.TableConstraints.OfType<UniqueConstraintDefinition>().Where(x => x.IsPrimaryKey)) pk = u.Columns.Select(x => LastId(x.Column)).ToList();
            foreach (var col in def.ColumnDefinitions)
                if (col.Constraints.OfType<UniqueConstraintDefinition>().Any(u => u.IsPrimaryKey)) pk = new List<string> { col.ColumnIdentifier.Value };
            var defaults = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (var d in def.TableConstraints.OfType<DefaultConstraintDefinition>().Where(x => x.Column != null))
                defaults[d.Column.Value] = (d.ConstraintIdentifier != null ? "CONSTRAINT " + Q(d.ConstraintIdentifier.Value) + " " : "") + "DEFAULT (" + R.R(d.Expression) + ")";
            var lines = new List<string>();
            foreach (var col in def.ColumnDefinitions)
            {
                defaults.TryGetValue(col.ColumnIdentifier.Value, out var d);
                lines.Add(ColumnSql(col, pk, R, d));
            }
            foreach (var con in def.TableConstraints)
                if (con is UniqueConstraintDefinition u)
                {
                    // an IDENTITY column that is the whole primary key was made the rowid above
                    var cols = u.Columns.Select(x => LastId(x.Column)).ToList();
                    if (u.IsPrimaryKey && cols.Count == 1 && def.ColumnDefinitions.Any(c => c.IdentityOptions != null && c.ColumnIdentifier.Value.Equals(cols[0], StringComparison.OrdinalIgnoreCase)))
                    {
                        lines[def.ColumnDefinitions.ToList().FindIndex(c => c.ColumnIdentifier.Value.Equals(cols[0], StringComparison.OrdinalIgnoreCase))] += (u.ConstraintIdentifier != null ? " CONSTRAINT " + Q(u.ConstraintIdentifier.Value) : "") + " PRIMARY KEY AUTOINCREMENT";
                        continue;
                    }
                    lines.Add((u.ConstraintIdentifier != null ? "CONSTRAINT " + Q(u.ConstraintIdentifier.Value) + " " : "") + (u.IsPrimaryKey ? "PRIMARY KEY" : "UNIQUE") + " (" + string.Join(", ", cols.Select(Q)) + ")");
                }
            return "CREATE " + (temp ? "TEMP " : "") + "TABLE " + target + " (\n  " + string.Join(",\n  ", lines) + "\n)";
        }

        // ---- table schema rewrites (SQLite's documented writable_schema route for defaults, types and NOT NULL)

        static List<string> SplitTop(string inner)
        {
            var parts = new List<string>(); int depth = 0; var sb = new StringBuilder(); char q = '\0';
            foreach (char ch in inner)
            {
                if (q != '\0') { sb.Append(ch); if (ch == q) q = '\0'; continue; }
                if (ch == '\'' || ch == '"') { q = ch; sb.Append(ch); continue; }
                if (ch == '(') depth++;
                if (ch == ')') depth--;
                if (ch == ',' && depth == 0) { parts.Add(sb.ToString().Trim()); sb.Clear(); continue; }
                sb.Append(ch);
            }
            if (sb.ToString().Trim().Length > 0) parts.Add(sb.ToString().Trim());
            return parts;
        }

        (string head, List<string> elems) TableSql(string table, Ctx ctx)
        {
            var sql = Scalar("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = " + Renderer.Lit(table) + " COLLATE NOCASE", ctx) as string;
            if (sql == null) throw new SqlError(4902, $"Cannot find the object \"{table}\" because it does not exist or you do not have permissions.");
            int open = sql.IndexOf('('), close = sql.LastIndexOf(')');
            return (sql.Substring(0, open).Trim(), SplitTop(sql.Substring(open + 1, close - open - 1)));
        }

        /// <summary>
        /// Rewriting the stored CREATE text changes only the schema. Existing rows are neither
        /// checked against a new NOT NULL nor converted to a new type, whereas SQL Server's ALTER
        /// TABLE validates or converts them.
        /// </summary>
        void WriteTableSql(string table, string head, List<string> elems, Ctx ctx)
        {
            string sql = head + " (\n  " + string.Join(",\n  ", elems) + "\n)";
            long ver = (long)Scalar("PRAGMA schema_version", ctx);
            EnsureTx();
            bool own = tranCount == 0;
            if (own) NonQuery("BEGIN", ctx);
            try
            {
                NonQuery("PRAGMA writable_schema = ON", ctx);
                using (var cmd = conn.CreateCommand())
                {
                    cmd.CommandText = "UPDATE sqlite_master SET sql = @s WHERE type = 'table' AND name = @n COLLATE NOCASE";
                    cmd.Parameters.AddWithValue("@s", sql); cmd.Parameters.AddWithValue("@n", table);
                    cmd.ExecuteNonQuery();
                }
                NonQuery("PRAGMA schema_version = " + (ver + 1), ctx);
                NonQuery("PRAGMA writable_schema = OFF", ctx);
                if (own) NonQuery("COMMIT", ctx);
            }
            catch { if (own) try { NonQuery("ROLLBACK", ctx); } catch { } throw; }
        }

        static int FindColumn(List<string> elems, string col) =>
            elems.FindIndex(e => e.StartsWith(Q(col) + " ", StringComparison.OrdinalIgnoreCase) || e.Equals(Q(col), StringComparison.OrdinalIgnoreCase));

        static string RemoveDefault(string elem)
        {
            // drops "[CONSTRAINT "x"] DEFAULT (...)" from a column definition
            int i = elem.IndexOf(" DEFAULT (", StringComparison.Ordinal);
            if (i < 0) return elem;
            int start = i;
            int ci = elem.LastIndexOf(" CONSTRAINT ", i, StringComparison.Ordinal);
            if (ci >= 0 && elem.Substring(ci, i - ci).Count(ch => ch == '"') == 2) start = ci;
            int depth = 0, j = i + " DEFAULT ".Length;
            for (; j < elem.Length; j++) { if (elem[j] == '(') depth++; if (elem[j] == ')' && --depth == 0) break; }
            return elem.Substring(0, start) + elem.Substring(j + 1);
        }

        void AlterAdd(AlterTableAddTableElementStatement at, Ctx ctx)
        {
            var R = ctx.R;
            string tname = at.SchemaObjectName.BaseIdentifier.Value;
            string table = R.TableName(at.SchemaObjectName);
            foreach (var col in at.Definition.ColumnDefinitions)
            {
                string full = ColumnSql(col, new List<string>(), R);
                string type = ColumnTypeText(col.DataType);
                NonQuery("ALTER TABLE " + table + " ADD COLUMN " + Q(col.ColumnIdentifier.Value) + " " + type + (IsText(type) ? " COLLATE NOCASE" : ""), ctx);
                bool notNull = col.Constraints.OfType<NullableConstraintDefinition>().Any(n => !n.Nullable);
                if (col.DefaultConstraint != null && (notNull || col.DefaultConstraint.WithValues))
                    NonQuery("UPDATE " + table + " SET " + Q(col.ColumnIdentifier.Value) + " = (" + R.R(col.DefaultConstraint.Expression) + ")", ctx);
                if (full != Q(col.ColumnIdentifier.Value) + " " + type + (IsText(type) ? " COLLATE NOCASE" : ""))
                {
                    var (head, elems) = TableSql(tname, ctx);
                    int i = FindColumn(elems, col.ColumnIdentifier.Value);
                    // PRIMARY KEY and UNIQUE on a column added by ALTER TABLE ADD are stripped
                    // here, so they are not enforced, unlike SQL Server.
                    elems[i] = full.Replace(" PRIMARY KEY AUTOINCREMENT", "").Replace(" PRIMARY KEY", "").Replace(" UNIQUE", "");
                    WriteTableSql(tname, head, elems, ctx);
                }
            }
            foreach (var con in at.Definition.TableConstraints)
            {
                switch (con)
                {
                    case DefaultConstraintDefinition d when d.Column != null:
                        {
                            var (head, elems) = TableSql(tname, ctx);
                            int i = FindColumn(elems, d.Column.Value);
                            if (i < 0) throw new SqlError(1752, $"Column '{d.Column.Value}' in table '{tname}' is invalid for creating a default constraint.");
                            string e = RemoveDefault(elems[i]);
                            string add = (d.ConstraintIdentifier != null ? " CONSTRAINT " + Q(d.ConstraintIdentifier.Value) : "") + " DEFAULT (" + R.R(d.Expression) + ")";
                            int coll = e.IndexOf(" COLLATE ", StringComparison.Ordinal);
                            elems[i] = coll >= 0 ? e.Substring(0, coll) + add + e.Substring(coll) : e + add;
                            WriteTableSql(tname, head, elems, ctx);
                            if (d.WithValues) NonQuery("UPDATE " + table + " SET " + Q(d.Column.Value) + " = (" + R.R(d.Expression) + ") WHERE " + Q(d.Column.Value) + " IS NULL", ctx);
                            break;
                        }
                    case UniqueConstraintDefinition u:
                        {
                            string n = tname + "." + (u.ConstraintIdentifier?.Value ?? (u.IsPrimaryKey ? "PK" : "UQ") + "_" + string.Join("_", u.Columns.Select(c => LastId(c.Column))));
                            // A PRIMARY KEY or UNIQUE constraint added later becomes only a unique
                            // index. Such an index admits many NULLs and does not make its columns
                            // NOT NULL, whereas SQL Server allows one NULL under UNIQUE and
                            // rejects a PRIMARY KEY on nullable columns.
                            NonQuery("CREATE UNIQUE INDEX " + Q(n) + " ON " + table + " (" + string.Join(", ", u.Columns.Select(c => Q(LastId(c.Column)))) + ")", ctx);
                            break;
                        }
                    // FOREIGN KEY and CHECK constraints are not enforced by this stand-in
                }
            }
        }

        void AlterDrop(AlterTableDropTableElementStatement ad, Ctx ctx)
        {
            var R = ctx.R;
            string tname = ad.SchemaObjectName.BaseIdentifier.Value;
            string table = R.TableName(ad.SchemaObjectName);
            foreach (var el in ad.AlterTableDropTableElements)
            {
                string n = el.Name.Value;
                if (el.TableElementType == TableElementType.Column)
                {
                    NonQuery("ALTER TABLE " + table + " DROP COLUMN " + Q(n), ctx);
                    continue;
                }
                // a named DEFAULT inside a column definition, a unique index made by ADD CONSTRAINT, or a table constraint
                var (head, elems) = TableSql(tname, ctx);
                string marker = "CONSTRAINT " + Q(n) + " ";
                int i = elems.FindIndex(e => e.IndexOf(marker, StringComparison.OrdinalIgnoreCase) >= 0);
                if (i >= 0 && elems[i].IndexOf(marker + "DEFAULT", StringComparison.OrdinalIgnoreCase) >= 0)
                {
                    elems[i] = RemoveDefault(elems[i]);
                    WriteTableSql(tname, head, elems, ctx);
                    continue;
                }
                if (Scalar("SELECT count(*) FROM sqlite_master WHERE type = 'index' AND name = " + Renderer.Lit(tname + "." + n) + " COLLATE NOCASE", ctx) is long k && k > 0)
                { NonQuery("DROP INDEX " + Q(tname + "." + n), ctx); continue; }
                // SQL Server would remove such a constraint; here the statement succeeds and the
                // constraint stays.
                if (i >= 0) continue; // FK/CHECK/PK kept with the table
                if (el.IsIfExists) continue;
                throw new SqlError(3728, $"'{n}' is not a constraint.");
            }
        }

        void AlterColumn(AlterTableAlterColumnStatement ac, Ctx ctx)
        {
            string tname = ac.SchemaObjectName.BaseIdentifier.Value;
            var (head, elems) = TableSql(tname, ctx);
            int i = FindColumn(elems, ac.ColumnIdentifier.Value);
            if (i < 0) throw new SqlError(4924, $"ALTER TABLE ALTER COLUMN failed because column '{ac.ColumnIdentifier.Value}' does not exist in table '{tname}'.");
            // With no new type, as in ALTER COLUMN with ADD or DROP of a column property, the
            // statement does nothing here, whereas SQL Server applies the property.
            if (ac.DataType == null) return;
            string e = elems[i];
            string type = ColumnTypeText(ac.DataType);
            var sb = new StringBuilder(Q(ac.ColumnIdentifier.Value) + " " + (e.Contains(" PRIMARY KEY") && e.Contains(" INTEGER") ? "INTEGER PRIMARY KEY" + (e.Contains(" AUTOINCREMENT") ? " AUTOINCREMENT" : "") : type));
            if (ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.NoOptionDefined && ac.Collation == null)
            {
                bool notNull = ac.ScriptTokenStream.Skip(ac.DataType.LastTokenIndex + 1).Take(ac.LastTokenIndex - ac.DataType.LastTokenIndex)
                    .Where(t => t.TokenType != TSqlTokenType.WhiteSpace).Select(t => t.Text.ToUpperInvariant()).SequenceEqual(new[] { "NOT", "NULL" });
                if (notNull) sb.Append(" NOT NULL");
            }
            int d = e.IndexOf(" DEFAULT (", StringComparison.Ordinal);
            if (d >= 0)
            {
                int start = e.LastIndexOf(" CONSTRAINT ", d, StringComparison.Ordinal);
                if (start < 0 || e.Substring(start, d - start).Count(ch => ch == '"') != 2) start = d;
                string withDefault = e.Substring(start);
                int coll = withDefault.IndexOf(" COLLATE ", StringComparison.Ordinal);
                sb.Append(coll >= 0 ? withDefault.Substring(0, coll) : withDefault);
            }
            if (IsText(type)) sb.Append(" COLLATE NOCASE");
            elems[i] = sb.ToString();
            WriteTableSql(tname, head, elems, ctx);
        }

        void CreateView(SchemaObjectName name, IList<Identifier> cols, SelectStatement sel, bool replace, Ctx ctx)
        {
            var R = ctx.R;
            string n = R.TableName(name);
            if (!replace && Scalar("SELECT count(*) FROM sqlite_master WHERE name = " + Renderer.Lit(name.BaseIdentifier.Value) + " COLLATE NOCASE", ctx) is long k && k > 0)
                throw new SqlError(2714, $"There is already an object named '{name.BaseIdentifier.Value}' in the database.");
            if (replace) NonQuery("DROP VIEW IF EXISTS " + n, ctx);
            string sql = "CREATE VIEW " + n + (cols != null && cols.Count > 0 ? " (" + string.Join(", ", cols.Select(c => Q(c.Value))) + ")" : "") + " AS " + R.R(sel.WithCtesAndXmlNamespaces) + " " + R.R(sel.QueryExpression);
            NonQuery(sql, ctx);
            // keep the T-SQL types of the view's expression columns, which SQLite does not record
            string vname = name.BaseIdentifier.Value;
            NonQuery("DELETE FROM __viewtypes WHERE view = " + Renderer.Lit(vname), ctx);
            List<string> types = null, names = cols != null && cols.Count > 0 ? cols.Select(c => c.Value).ToList() : Names(sel.QueryExpression);
            try { types = SelectTypes(sel.QueryExpression, ctx); } catch { }
            if (types != null && names != null)
                for (int i = 0; i < Math.Min(types.Count, names.Count); i++)
                    if (types[i] != null) NonQuery("INSERT OR REPLACE INTO __viewtypes(view, col, type) VALUES (" + Renderer.Lit(vname) + ", " + Renderer.Lit(names[i]) + ", " + Renderer.Lit(types[i]) + ")", ctx);
            columnTypes.Clear();
        }

        // ---------------------------------------------------------------- databases

        void CreateDatabase(CreateDatabaseStatement cd, Ctx ctx)
        {
            string name = cd.DatabaseName.Value;
            if (cd.AttachMode != AttachMode.None) throw new SqlError(40517, "CREATE DATABASE ... FOR ATTACH is not supported by this server.");
            // The .mdf and .ldf paths are only recorded in sys_database_files and sysdatabases. No
            // such files are created, and the data lives in the .sqlite file named below, whereas
            // SQL Server creates both files.
            string dataFile = null, dataName = null, logFile = null, logName = null;
            void Read(IEnumerable<FileDeclaration> fds, ref string file, ref string logical)
            {
                foreach (var fd in fds)
                {
                    foreach (var o in fd.Options)
                    {
                        if (o is NameFileDeclarationOption n && logical == null) logical = n.LogicalFileName.Value;
                        if (o is FileNameFileDeclarationOption f && file == null) file = f.OSFileName.Value;
                    }
                    if (file != null) return;
                }
            }
            Read(cd.FileGroups.SelectMany(g => g.FileDeclarations), ref dataFile, ref dataName);
            Read(cd.LogOn, ref logFile, ref logName);
            dataFile ??= Path.Combine(Server.DataDir, name + ".mdf");
            logFile ??= Path.Combine(Server.DataDir, name + "_log.ldf");
            lock (Server.CatalogLock)
            {
                using var m = Server.OpenFile(Server.MasterFile);
                if (Server.DatabaseFile(m, name, out _) != null) throw new SqlError(1801, $"Database '{name}' already exists. Choose a different database name.");
                long dbid = Math.Max(5, (long)(Server.Scalar(m, "SELECT ifnull(max(dbid), 0) + 1 FROM sysdatabases") ?? 5L));
                string safe = new string(name.Select(ch => char.IsLetterOrDigit(ch) || ch == '_' || ch == '-' || ch == ' ' ? ch : '_').ToArray());
                string file = safe + ".sqlite";
                if (File.Exists(Path.Combine(Server.DataDir, file))) file = safe + "_" + dbid + "_" + DateTime.Now.Ticks + ".sqlite";
                using (var c = Server.OpenFile(Path.Combine(Server.DataDir, file)))
                {
                    Server.EnsureDatabaseSchema(c);
                    Server.Exec(c, "INSERT INTO sys_database_files(file_id, type, type_desc, name, physical_name, size) VALUES (1, 0, 'ROWS', @n, @f, 1280), (2, 1, 'LOG', @ln, @lf, 640)",
                        ("@n", dataName ?? name), ("@f", dataFile), ("@ln", logName ?? name + "_log"), ("@lf", logFile));
                }
                lock (ensured) ensured.Add(Path.Combine(Server.DataDir, file));
                Server.Exec(m, "INSERT INTO sysdatabases(name, dbid, crdate, filename, version, cmptlevel, status, collation_name, sqlite_file) VALUES (@n, @id, @d, @f, 904, 150, 65536, @c, @s)",
                    ("@n", name), ("@id", dbid), ("@d", DateTime.Now.ToString(Values.DateFormat)), ("@f", dataFile), ("@c", cd.Collation?.Value ?? "SQL_Latin1_General_CP1_CI_AS"), ("@s", file));
            }
        }

        void DropDatabase(string name, bool ifExists, bool detach)
        {
            lock (Server.CatalogLock)
            {
                using var m = Server.OpenFile(Server.MasterFile);
                string file = name == null ? null : Server.DatabaseFile(m, name, out var real0);
                Server.DatabaseFile(m, name ?? "", out var real);
                if (file == null)
                {
                    if (ifExists) return;
                    if (detach) throw new SqlError(15010, $"The database '{name}' does not exist. Supply a valid database name. To see available databases, use sys.databases.");
                    throw new SqlError(3701, $"Cannot drop the database '{name}', because it does not exist or you do not have permission.", 11);
                }
                if (Server.Scalar(m, "SELECT dbid FROM sysdatabases WHERE name = @n", ("@n", real)) is long id && id <= 4)
                    throw new SqlError(3708, $"Cannot {(detach ? "detach" : "drop")} the database '{real}' because it is a system database.");
                if (real.Equals(Database, StringComparison.OrdinalIgnoreCase) || Server.InUseByOthers(real, this))
                    throw detach ? new SqlError(3703, $"Cannot detach the database '{real}' because it is currently in use.")
                                 : new SqlError(3702, $"Cannot drop database \"{real}\" because it is currently in use.");
                Server.Exec(m, "DELETE FROM sysdatabases WHERE name = @n", ("@n", real));
                if (attached.Contains(real)) { try { Server.Exec(conn, "DETACH DATABASE " + Q(real)); } catch { } attached.Remove(real); }
                SqliteConnection.ClearAllPools();
                if (!detach)
                    foreach (var f in new[] { file, file + "-wal", file + "-shm" }) try { File.Delete(f); } catch { }
                lock (ensured) ensured.Remove(file);
            }
        }

        void AlterDatabase(AlterDatabaseSetStatement ads)
        {
            string name = ads.UseCurrent ? Database : ads.DatabaseName.Value;
            using var m = Server.OpenFile(Server.MasterFile);
            if (Server.DatabaseFile(m, name, out var real) == null) throw new SqlError(5011, $"User does not have permission to alter database '{name}', the database does not exist, or the database is not in a state that allows access checks.", 14);
            foreach (var o in ads.Options)
            {
                // Only SINGLE_USER, RESTRICTED_USER and MULTI_USER take effect here. Every other
                // SET option is skipped without error, whereas SQL Server applies it.
                int access = o.OptionKind switch { DatabaseOptionKind.SingleUser => 1, DatabaseOptionKind.RestrictedUser => 2, DatabaseOptionKind.MultiUser => 0, _ => -1 };
                if (access < 0) continue;
                if (access > 0 && Server.InUseByOthers(real, this))
                {
                    if (ads.Termination == null) throw new SqlError(5070, $"Database state cannot be changed while other users are using the database '{real}'");
                    Server.KillOthers(real, this);
                }
                Server.Exec(m, "UPDATE sysdatabases SET user_access = @a WHERE name = @n", ("@a", access), ("@n", real));
            }
        }
    }
}
