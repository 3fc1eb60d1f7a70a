// Stand-in for SQL Server: the server-level catalog (master) kept in a SQLite file, one SQLite file per database.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn
{
    public static class Server
    {
        public static string DataDir;
        public static readonly object CatalogLock = new object();
        public static readonly List<TdsSession> Sessions = new List<TdsSession>();

        public static string MasterFile => Path.Combine(DataDir, "master.sqlite");

        public static SqliteConnection OpenFile(string file)
        {
            var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Pooling = false, DefaultTimeout = 30 }.ToString());
            c.Open();
            // A locked SQLite file is waited on for up to 30 seconds before the call fails,
            // whereas SQL Server by default waits for a lock without limit (LOCK_TIMEOUT -1).
            Exec(c, "PRAGMA busy_timeout = 30000");
            return c;
        }

        public static void Exec(SqliteConnection c, string sql, params (string, object)[] ps)
        {
            using var cmd = c.CreateCommand();
            cmd.CommandText = sql;
            foreach (var (n, v) in ps) cmd.Parameters.AddWithValue(n, v ?? DBNull.Value);
            cmd.ExecuteNonQuery();
        }

        public static object Scalar(SqliteConnection c, string sql, params (string, object)[] ps)
        {
            using var cmd = c.CreateCommand();
            cmd.CommandText = sql;
            foreach (var (n, v) in ps) cmd.Parameters.AddWithValue(n, v ?? DBNull.Value);
            var r = cmd.ExecuteScalar();
            return r is DBNull ? null : r;
        }

        /// <summary>Creates master (and the other system databases) on first start; clears the session list.</summary>
        public static void Init()
        {
            Directory.CreateDirectory(DataDir);
            using var c = OpenFile(MasterFile);
            Exec(c, "PRAGMA journal_mode = WAL");
            Exec(c, @"CREATE TABLE IF NOT EXISTS sysdatabases(name nvarchar(128) COLLATE NOCASE NOT NULL UNIQUE, dbid smallint PRIMARY KEY,
                sid varbinary(85), mode smallint DEFAULT 0, status int DEFAULT 0, status2 int DEFAULT 0, crdate datetime, reserved datetime,
                category int DEFAULT 0, cmptlevel tinyint DEFAULT 150, filename nvarchar(260), version smallint DEFAULT 904,
                user_access tinyint DEFAULT 0, is_cdc_enabled bit DEFAULT 0, collation_name nvarchar(128), sqlite_file nvarchar(260))");
            Exec(c, @"CREATE TABLE IF NOT EXISTS sysprocesses(spid smallint PRIMARY KEY, kpid smallint DEFAULT 0, blocked smallint DEFAULT 0,
                dbid smallint, uid smallint DEFAULT 1, cpu int DEFAULT 0, physical_io bigint DEFAULT 0, memusage int DEFAULT 0,
                login_time datetime, last_batch datetime, open_tran smallint DEFAULT 0, status nchar(30), hostname nchar(128),
                program_name nchar(128), hostprocess nchar(10), cmd nchar(16), nt_domain nchar(128), nt_username nchar(128), loginame nchar(128))");
            Exec(c, @"CREATE TABLE IF NOT EXISTS configurations(configuration_id int, name nvarchar(35) COLLATE NOCASE PRIMARY KEY, value int,
                minimum int, maximum int, value_in_use int, description nvarchar(255), is_advanced bit DEFAULT 0)");
            // is_read_only, state and state_desc are fixed at 0, 0 and ONLINE for every database,
            // whereas SQL Server reports each database's actual state.
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_databases AS SELECT name, dbid AS database_id, sid AS owner_sid, crdate AS create_date,
                cmptlevel AS compatibility_level, collation_name, user_access, CASE user_access WHEN 1 THEN 'SINGLE_USER' ELSE 'MULTI_USER' END AS user_access_desc,
                0 AS is_read_only, 0 AS state, 'ONLINE' AS state_desc, is_cdc_enabled FROM sysdatabases");
            // Each database gets one data-file row and no log-file row, unlike SQL Server, where
            // every database also has at least one log file.
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_master_files AS SELECT dbid AS database_id, 1 AS file_id, 0 AS type, name AS name, filename AS physical_name FROM sysdatabases");
            Exec(c, @"CREATE TABLE IF NOT EXISTS tran_locks(request_session_id smallint, resource_type nvarchar(60), resource_database_id smallint,
                resource_associated_entity_id bigint, request_mode nvarchar(60), request_status nvarchar(60))");
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_dm_tran_locks AS SELECT * FROM tran_locks");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_dm_exec_sessions AS SELECT spid AS session_id, login_time, hostname AS host_name, program_name,
                loginame AS login_name, status, dbid AS database_id, open_tran AS open_transaction_count FROM sysprocesses");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_dm_exec_requests AS SELECT spid AS session_id, status, cmd AS command, dbid AS database_id,
                blocked AS blocking_session_id FROM sysprocesses WHERE status = 'running'");
            Exec(c, "DELETE FROM sysprocesses");
            Exec(c, "DELETE FROM tran_locks");
            string now = DateTime.Now.ToString(Values.DateFormat);
            foreach (var (name, id) in new[] { ("master", 1), ("tempdb", 2), ("model", 3), ("msdb", 4) })
                if (Scalar(c, "SELECT count(*) FROM sysdatabases WHERE dbid = @id", ("@id", id)) is long n && n == 0)
                    Exec(c, "INSERT INTO sysdatabases(name, dbid, crdate, filename, sqlite_file, status) VALUES (@n, @id, @d, @f, @s, 65544)",
                        ("@n", name), ("@id", id), ("@d", now), ("@f", Path.Combine(DataDir, name + ".mdf")), ("@s", name + ".sqlite"));
            // Only these five options are seeded, with value_in_use equal to value, while SQL
            // Server's sys.configurations lists far more options.
            foreach (var (id, name, val, min, max, desc) in new[] {
                (1536, "max text repl size (B)", 65536, -1, int.MaxValue, "Maximum size of a text field in replication."),
                (518, "show advanced options", 0, 0, 1, "show advanced options"),
                (1562, "clr enabled", 0, 0, 1, "CLR user code execution enabled in the server"),
                (16390, "xp_cmdshell", 0, 0, 1, "Enable or disable command shell"),
                (16391, "Ad Hoc Distributed Queries", 0, 0, 1, "Enable or disable Ad Hoc Distributed Queries") })
                Exec(c, "INSERT OR IGNORE INTO configurations VALUES (@i, @n, @v, @mi, @ma, @v, @d, 0)", ("@i", id), ("@n", name), ("@v", val), ("@mi", min), ("@ma", max), ("@d", desc));
        }

        /// <summary>The SQLite file of a database, or null when the catalog has no such database.</summary>
        public static string DatabaseFile(SqliteConnection master, string name, out string realName)
        {
            realName = null;
            using var cmd = master.CreateCommand();
            cmd.CommandText = "SELECT name, sqlite_file FROM " + MasterPrefix(master) + "sysdatabases WHERE name = @n";
            cmd.Parameters.AddWithValue("@n", name);
            using var r = cmd.ExecuteReader();
            if (!r.Read()) return null;
            realName = r.GetString(0);
            return Path.Combine(DataDir, r.GetString(1));
        }

        public static string MasterPrefix(SqliteConnection c) => Path.GetFileName(c.DataSource) == "master.sqlite" ? "main." : "master.";

        /// <summary>Tables and views that every database carries for the T-SQL catalog views.</summary>
        public static void EnsureDatabaseSchema(SqliteConnection c)
        {
            Exec(c, "PRAGMA journal_mode = WAL");
            Exec(c, @"CREATE TABLE IF NOT EXISTS __modules(name nvarchar(128) COLLATE NOCASE PRIMARY KEY, type char(2), definition ntext, create_date datetime)");
            Exec(c, @"CREATE TABLE IF NOT EXISTS __viewtypes(view nvarchar(128) COLLATE NOCASE, col nvarchar(128) COLLATE NOCASE, type nvarchar(128), PRIMARY KEY (view, col))");
            Exec(c, @"CREATE TABLE IF NOT EXISTS sys_database_files(file_id int, type tinyint, type_desc nvarchar(60), name nvarchar(128), physical_name nvarchar(260), state tinyint DEFAULT 0, size int DEFAULT 0)");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_objects AS
                SELECT rowid AS object_id, name, CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' WHEN 'trigger' THEN 'TR' ELSE 'IX' END AS type,
                  CASE type WHEN 'table' THEN 'USER_TABLE' WHEN 'view' THEN 'VIEW' WHEN 'trigger' THEN 'SQL_TRIGGER' ELSE 'INDEX' END AS type_desc,
                  1 AS schema_id, 0 AS parent_object_id, 0 AS is_ms_shipped
                FROM sqlite_master WHERE type IN ('table','view','trigger') AND name NOT LIKE 'sqlite!_%' ESCAPE '!' AND name NOT LIKE '!_!_%' ESCAPE '!' AND name NOT LIKE 'sys!_%' ESCAPE '!'
                UNION ALL SELECT 1000000 + rowid, name, trim(type),
                  CASE trim(type) WHEN 'P' THEN 'SQL_STORED_PROCEDURE' WHEN 'FN' THEN 'SQL_SCALAR_FUNCTION' WHEN 'IF' THEN 'SQL_INLINE_TABLE_VALUED_FUNCTION' ELSE 'SQL_TABLE_VALUED_FUNCTION' END,
                  1, 0, 0 FROM __modules");
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_tables AS SELECT * FROM sys_objects WHERE type = 'U'");
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_views AS SELECT * FROM sys_objects WHERE type = 'V'");
            Exec(c, "CREATE VIEW IF NOT EXISTS sys_procedures AS SELECT * FROM sys_objects WHERE type = 'P'");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_sysobjects AS SELECT name, object_id AS id, type AS xtype, type, 1 AS uid, parent_object_id AS parent_obj FROM sys_objects");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_columns AS SELECT m.rowid AS object_id, p.name AS name, p.cid + 1 AS column_id, p.type AS type_name,
                CASE WHEN p.""notnull"" THEN 0 ELSE 1 END AS is_nullable, CASE WHEN p.pk AND lower(p.type) = 'integer' THEN 1 ELSE 0 END AS is_identity
                FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sys!_%' ESCAPE '!' AND m.name NOT LIKE '!_!_%' ESCAPE '!'");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_syscolumns AS SELECT name, object_id AS id, column_id AS colid FROM sys_columns");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_is_tables AS SELECT 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE
                FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite!_%' ESCAPE '!' AND name NOT LIKE '!_!_%' ESCAPE '!' AND name NOT LIKE 'sys!_%' ESCAPE '!'");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_is_columns AS SELECT 'dbo' AS TABLE_SCHEMA, t.TABLE_NAME, c.name AS COLUMN_NAME, c.column_id AS ORDINAL_POSITION,
                replace(lower(CASE WHEN instr(c.type_name, '(') > 0 THEN substr(c.type_name, 1, instr(c.type_name, '(') - 1) ELSE c.type_name END), 'integer', 'int') AS DATA_TYPE,
                CASE c.is_nullable WHEN 1 THEN 'YES' ELSE 'NO' END AS IS_NULLABLE
                FROM sys_is_tables t JOIN sys_columns c ON c.object_id = (SELECT rowid FROM sqlite_master WHERE name = t.TABLE_NAME)");
            Exec(c, @"CREATE VIEW IF NOT EXISTS sys_is_routines AS SELECT 'dbo' AS ROUTINE_SCHEMA, name AS ROUTINE_NAME, CASE trim(type) WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE, definition AS ROUTINE_DEFINITION FROM __modules");
        }

        /// <summary>Disconnects the other sessions that use a database (SET SINGLE_USER WITH ROLLBACK IMMEDIATE, DROP).</summary>
        public static void KillOthers(string db, Session me)
        {
            lock (Sessions)
                foreach (var s in Sessions.ToList())
                    if (s.Sql != me && string.Equals(s.Sql.Database, db, StringComparison.OrdinalIgnoreCase)) s.Kill();
            // After at most 50 waits of 100 ms (about five seconds) this returns even if other
            // sessions still use the database, while SQL Server's ROLLBACK IMMEDIATE waits until
            // they are gone.
            for (int i = 0; i < 50 && InUseByOthers(db, me); i++) System.Threading.Thread.Sleep(100);
        }

        public static bool InUseByOthers(string db, Session me)
        {
            lock (Sessions)
                return Sessions.Any(s => s.Sql != me && string.Equals(s.Sql.Database, db, StringComparison.OrdinalIgnoreCase));
        }
    }
}
