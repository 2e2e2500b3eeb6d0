// Stand-in for SQL Server (System.Data.SqlClient): an ADO.NET provider whose databases are SQLite files, catalogued in master.db under the data folder.
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.Common;
using System.IO;
using System.Linq;
using Mono.Data.Sqlite;

namespace SqlServerStandIn
{
    public sealed class StandInFactory : DbProviderFactory
    {
        public static readonly StandInFactory Instance = new StandInFactory();
        public override DbConnection CreateConnection() { return new StandInConnection(); }
        public override DbCommand CreateCommand() { return new StandInCommand(); }
        /// <summary>
        /// Gives a SqliteParameter, where SqlClientFactory gives a SqlParameter.
        /// </summary>
        public override DbParameter CreateParameter() { return new SqliteParameter(); }
        public override DbDataAdapter CreateDataAdapter() { return new StandInDataAdapter(); }
        /// <summary>
        /// Gives a plain DbConnectionStringBuilder, where SqlClientFactory gives a
        /// SqlConnectionStringBuilder with typed keys.
        /// </summary>
        public override DbConnectionStringBuilder CreateConnectionStringBuilder() { return new DbConnectionStringBuilder(); }
    }

    public class StandInDataAdapter : DbDataAdapter { }

    /// <summary>
    /// Raised where SqlClient raises SqlException, so a handler that catches SqlException does not
    /// see these errors.
    /// </summary>
    public class StandInException : DbException
    {
        public StandInException(string message) : base(message) { }
    }

    /// <summary>A session on the stand-in server: the login is checked on Open, the current database is an SQLite file.</summary>
    public class StandInConnection : DbConnection
    {
        internal static readonly List<StandInConnection> Open_ = new List<StandInConnection>();
        string connectionString = "", database = "master";
        ConnectionState state = ConnectionState.Closed;
        internal SqliteConnection Inner;

        public StandInConnection() { }
        public StandInConnection(string cs) { ConnectionString = cs; }

        public override string ConnectionString
        {
            get { return connectionString; }
            set { connectionString = value ?? ""; database = Get("Initial Catalog", "Database") ?? "master"; }
        }
        string Get(params string[] keys)
        {
            var b = new DbConnectionStringBuilder { ConnectionString = connectionString };
            foreach (var k in keys) if (b.ContainsKey(k)) return Convert.ToString(b[k]);
            return null;
        }
        public override string Database { get { return database; } }
        public override string DataSource { get { return Get("Data Source", "Server") ?? "."; } }
        /// <summary>
        /// A fixed string, where SqlConnection reports the version of the server it is connected
        /// to.
        /// </summary>
        public override string ServerVersion { get { return "10.50.0.0"; } }
        public override ConnectionState State { get { return state; } }

        /// <summary>
        /// Does not check the current state, so a second Open opens another SQLite file and lists
        /// the session twice. SqlConnection.Open throws InvalidOperationException when the
        /// connection is not closed.
        /// </summary>
        public override void Open()
        {
            string user = Get("User ID", "UID", "User"), pwd = Get("Password", "PWD") ?? "";
            bool integrated = (Get("Integrated Security", "Trusted_Connection") ?? "").Length > 0 && !"false".Equals(Get("Integrated Security", "Trusted_Connection"), StringComparison.OrdinalIgnoreCase);
            if (!integrated && !string.IsNullOrEmpty(user) && !Server.CheckLogin(user, pwd))
                throw new StandInException("Login failed for user '" + user + "'.");
            Inner = Server.OpenFile(Server.FileOf(database) ?? throw new StandInException("Cannot open database \"" + database + "\" requested by the login. The login failed."));
            state = ConnectionState.Open;
            lock (Open_) Open_.Add(this);
        }

        public override void Close()
        {
            if (Inner != null) { Inner.Dispose(); Inner = null; }
            state = ConnectionState.Closed;
            lock (Open_) Open_.Remove(this);
        }

        /// <summary>
        /// Also works on a closed connection, changing only the name that Open will use.
        /// SqlConnection.ChangeDatabase throws InvalidOperationException unless the connection is
        /// open.
        /// </summary>
        public override void ChangeDatabase(string name)
        {
            var file = Server.FileOf(name);
            if (file == null) throw new StandInException("Database '" + name + "' does not exist. Make sure that the name is entered correctly.");
            database = name;
            if (Inner != null) { Inner.Dispose(); Inner = Server.OpenFile(file); }
        }

        /// <summary>
        /// Ignores the isolation level, unlike SqlConnection.BeginTransaction, which starts the
        /// transaction at the level asked for.
        /// </summary>
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) { return Inner.BeginTransaction(); }
        protected override DbCommand CreateDbCommand() { return new StandInCommand { Connection = this }; }
        protected override void Dispose(bool disposing) { if (disposing) Close(); base.Dispose(disposing); }
    }

    public class StandInCommand : DbCommand
    {
        readonly SqliteCommand parameters = new SqliteCommand();
        public override string CommandText { get; set; }
        /// <summary>
        /// Stored but never passed to the batch runner, so no command times out. SqlCommand
        /// defaults to 30 seconds and fails a command that runs longer.
        /// </summary>
        public override int CommandTimeout { get; set; }
        public override CommandType CommandType { get; set; }
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; }
        protected override DbConnection DbConnection { get; set; }
        protected override DbParameterCollection DbParameterCollection { get { return parameters.Parameters; } }
        protected override DbTransaction DbTransaction { get; set; }
        /// <summary>
        /// Cancel and Prepare do nothing here. SqlCommand sends a cancel request or prepares the
        /// statement on the server.
        /// </summary>
        public override void Cancel() { }
        public override void Prepare() { }
        protected override DbParameter CreateDbParameter() { return new SqliteParameter(); }

        DataTable Run(out int rows)
        {
            var c = (StandInConnection)Connection;
            if (c == null || c.State != ConnectionState.Open) throw new InvalidOperationException("The connection is not open.");
            var ps = parameters.Parameters.Cast<SqliteParameter>().ToDictionary(p => p.ParameterName.TrimStart('@'), p => p.Value, StringComparer.OrdinalIgnoreCase);
            string text = CommandType == CommandType.StoredProcedure ? "EXEC " + CommandText + " " + string.Join(", ", ps.Keys.Select(k => "@" + k + "=@" + k)) : CommandText;
            return new Tsql(c, ps).Batch(text, out rows);
        }
        public override int ExecuteNonQuery() { int rows; Run(out rows); return rows; }
        public override object ExecuteScalar()
        {
            int rows; var t = Run(out rows);
            return t == null || t.Rows.Count == 0 || t.Columns.Count == 0 ? null : t.Rows[0][0];
        }
        /// <summary>
        /// Ignores the behavior flags, so CommandBehavior.CloseConnection does not close the
        /// connection when the reader closes, as it does with SqlCommand.
        /// </summary>
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            int rows; var t = Run(out rows);
            return (t ?? new DataTable()).CreateDataReader();
        }
    }

    /// <summary>The server's store: master.db (catalogue of databases and logins) under the data folder setting.</summary>
    public static class Server
    {
        public static string DataFolder
        {
            get
            {
                var f = Environment.GetEnvironmentVariable("SqlServerStandIn_DataFolder") ?? ConfigurationManager.AppSettings["SqlServerStandIn.DataFolder"] ?? "SqlServerData";
                f = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f);
                Directory.CreateDirectory(f);
                return f;
            }
        }

        public static string MasterFile
        {
            get
            {
                var file = Path.Combine(DataFolder, "master.db");
                if (!File.Exists(file))
                {
                    Create(file);
                    using (var c = OpenFile(file))
                    {
                        Exec(c, "CREATE TABLE [sys.databases](name TEXT PRIMARY KEY COLLATE NOCASE, filename TEXT, logfile TEXT, recovery_model_desc TEXT DEFAULT 'FULL', user_access_desc TEXT DEFAULT 'MULTI_USER', state_desc TEXT DEFAULT 'ONLINE')");
                        Exec(c, "CREATE TABLE [sys.syslogins](name TEXT PRIMARY KEY COLLATE NOCASE, password TEXT, roles TEXT DEFAULT '', is_disabled INT DEFAULT 0)");
                        Exec(c, "INSERT INTO [sys.databases](name, filename) VALUES ('master', @p0)", file);
                        var sa = ConfigurationManager.AppSettings["SqlServerStandIn.SaPassword"];
                        if (sa != null) Exec(c, "INSERT INTO [sys.syslogins](name, password, roles) VALUES ('sa', @p0, 'sysadmin')", sa);
                    }
                }
                return file;
            }
        }

        /// <summary>A new database file with the per-database catalogue tables.</summary>
        internal static void Create(string file)
        {
            using (var c = OpenFile(file))
            {
                Exec(c, "CREATE TABLE [sys.objects](name TEXT PRIMARY KEY COLLATE NOCASE, type TEXT, params TEXT, body TEXT)");
                Exec(c, "CREATE TABLE [sys.schemas](name TEXT PRIMARY KEY COLLATE NOCASE)");
                Exec(c, "INSERT INTO [sys.schemas] VALUES ('dbo'), ('sys')");
                Exec(c, "CREATE TABLE [sys.extended_properties](name TEXT, value TEXT)");
            }
        }

        public static SqliteConnection OpenFile(string file)
        {
            var c = new SqliteConnection("Data Source=" + file + ";Version=3;Pooling=False;Enlist=N");
            c.Open();
            return c;
        }

        internal static int Exec(SqliteConnection c, string sql, params object[] args)
        {
            using (var cmd = c.CreateCommand())
            {
                cmd.CommandText = sql;
                for (int i = 0; i < args.Length; i++) cmd.Parameters.AddWithValue("@p" + i, args[i]);
                return cmd.ExecuteNonQuery();
            }
        }

        internal static DataTable Query(SqliteConnection c, string sql, params object[] args)
        {
            using (var cmd = c.CreateCommand())
            {
                cmd.CommandText = sql;
                for (int i = 0; i < args.Length; i++) cmd.Parameters.AddWithValue("@p" + i, args[i]);
                using (var r = cmd.ExecuteReader()) return Load(r);
            }
        }

        /// <summary>Reads a result set; integer columns come back as int where SQL Server's would (not declared bigint, values in range).</summary>
        internal static DataTable Load(IDataReader r)
        {
            var t = new DataTable();
            if (r.FieldCount == 0) return null;
            var rows = new List<object[]>();
            while (r.Read()) { var v = new object[r.FieldCount]; r.GetValues(v); rows.Add(v); }
            for (int i = 0; i < r.FieldCount; i++)
            {
                var vals = rows.Select(v => v[i]).Where(v => v != null && v != DBNull.Value).ToList();
                Type type = vals.Count > 0 ? vals[0].GetType() : typeof(string);
                if (type == typeof(long) && !"bigint".Equals(r.GetDataTypeName(i), StringComparison.OrdinalIgnoreCase) && vals.All(v => v is long && (long)v >= int.MinValue && (long)v <= int.MaxValue)) type = typeof(int);
                if (vals.Any(v => v.GetType() != vals[0].GetType())) type = typeof(object);
                string name = r.GetName(i); int n = 1;
                while (t.Columns.Contains(name)) name = r.GetName(i) + n++;
                t.Columns.Add(name, type);
            }
            foreach (var v in rows) t.Rows.Add(v.Select((x, i) => x == null || x == DBNull.Value ? DBNull.Value : Convert.ChangeType(x, t.Columns[i].DataType == typeof(object) ? x.GetType() : t.Columns[i].DataType)).ToArray());
            return t;
        }

        public static string FileOf(string db)
        {
            using (var c = OpenFile(MasterFile))
            {
                var t = Query(c, "SELECT filename FROM [sys.databases] WHERE name = @p0", db);
                return t.Rows.Count == 0 ? null : (string)t.Rows[0][0];
            }
        }

        public static bool CheckLogin(string user, string pwd)
        {
            using (var c = OpenFile(MasterFile))
                return Query(c, "SELECT 1 FROM [sys.syslogins] WHERE name = @p0 AND password = @p1 AND is_disabled = 0", user, pwd).Rows.Count > 0;
        }

        /// <summary>Closes the other sessions on a database (KILL), as clearDBUsers and SINGLE_USER WITH ROLLBACK IMMEDIATE do.</summary>
        public static void KillSessions(string db, StandInConnection except)
        {
            List<StandInConnection> list;
            lock (StandInConnection.Open_) list = StandInConnection.Open_.Where(c => c != except && string.Equals(c.Database, db, StringComparison.OrdinalIgnoreCase)).ToList();
            list.ForEach(c => c.Close());
        }

        public static bool InUse(string db, StandInConnection except)
        {
            lock (StandInConnection.Open_) return StandInConnection.Open_.Any(c => c != except && string.Equals(c.Database, db, StringComparison.OrdinalIgnoreCase));
        }
    }
}
