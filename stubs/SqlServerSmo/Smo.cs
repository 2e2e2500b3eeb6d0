// Stand-in for SQL Server Management Objects (Server, Database, Restore, RelocateFile, ServerConnection): each call is sent as T-SQL, its values as parameters, to the server of the DbProvider setting.
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.Common;
using System.Linq;

namespace Microsoft.SqlServer.Management.Common
{
    public class ServerConnection
    {
        public ServerConnection(string serverInstance, string login, string password)
        {
            ServerInstance = serverInstance; Login = login; Password = password;
        }
        public string ServerInstance { get; private set; }
        public string Login { get; private set; }
        public string Password { get; private set; }

        /// <summary>Runs sql on master with values as the parameters @p0, @p1, ….</summary>
        internal DataTable Execute(string sql, params object[] values)
        {
            // Opens a new connection for each call and closes it before returning. SMO's
            // ServerConnection keeps one connection open across calls.
            var factory = DbProviderFactories.GetFactory(ConfigurationManager.AppSettings["DbProvider"] ?? "System.Data.SqlClient");
            var b = factory.CreateConnectionStringBuilder() ?? new DbConnectionStringBuilder();
            b["Data Source"] = ServerInstance; b["Initial Catalog"] = "master";
            if (string.IsNullOrEmpty(Login)) b["Integrated Security"] = true; else { b["User ID"] = Login; b["Password"] = Password ?? ""; }
            using (var c = factory.CreateConnection())
            {
                c.ConnectionString = b.ConnectionString;
                c.Open();
                using (var cmd = c.CreateCommand())
                {
                    cmd.CommandText = sql;
                    cmd.CommandTimeout = 0;
                    for (int i = 0; i < values.Length; i++)
                    {
                        var p = cmd.CreateParameter();
                        p.ParameterName = "@p" + i;
                        p.Value = values[i];
                        cmd.Parameters.Add(p);
                    }
                    var t = new DataTable();
                    using (var r = cmd.ExecuteReader()) t.Load(r);
                    return t;
                }
            }
        }
    }
}

namespace Microsoft.SqlServer.Management.Smo
{
    using Microsoft.SqlServer.Management.Common;

    internal static class Q
    {
        public static string Name(string n) { return "[" + (n ?? "").Replace("]", "]]") + "]"; }
        /// <summary>Adds value to the statement's values and names its parameter.</summary>
        public static string Param(List<object> values, object value) { values.Add(value); return "@p" + (values.Count - 1); }
    }

    public class Server
    {
        public Server(ServerConnection connection) { ConnectionContext = connection; Databases = new DatabaseCollection(this); }
        public ServerConnection ConnectionContext { get; private set; }
        public DatabaseCollection Databases { get; private set; }

        /// <summary>Ends every session on the database.</summary>
        public void KillAllProcesses(string databaseName)
        {
            ConnectionContext.Execute("ALTER DATABASE " + Q.Name(databaseName) + " SET SINGLE_USER WITH ROLLBACK IMMEDIATE");
            ConnectionContext.Execute("ALTER DATABASE " + Q.Name(databaseName) + " SET MULTI_USER");
        }
    }

    public class DatabaseCollection
    {
        readonly Server server;
        internal DatabaseCollection(Server server) { this.server = server; }

        /// <summary>The database of that name, or null.</summary>
        public Database this[string name]
        {
            // Queries sys.databases on every read, so a database created or dropped since the last
            // read shows at once. SMO fills its collection once and keeps it until Refresh.
            get
            {
                var t = server.ConnectionContext.Execute("SELECT name FROM sys.databases WHERE name = @p0", name);
                return t.Rows.Count == 0 ? null : new Database(server, (string)t.Rows[0][0]);
            }
        }
    }

    public class Database
    {
        readonly Server server;
        internal Database(Server server, string name) { this.server = server; Name = name; }
        public string Name { get; private set; }
        public void SetOnline() { server.ConnectionContext.Execute("ALTER DATABASE " + Q.Name(Name) + " SET ONLINE"); }
    }

    public enum DeviceType { LogicalDevice, Tape, File, Pipe, VirtualDevice, Url }

    public class BackupDeviceItem
    {
        public BackupDeviceItem(string name, DeviceType type) { Name = name; DeviceType = type; }
        public string Name { get; private set; }
        public DeviceType DeviceType { get; private set; }
    }

    public class BackupDeviceList : List<BackupDeviceItem>
    {
        public void AddDevice(string name, DeviceType deviceType) { Add(new BackupDeviceItem(name, deviceType)); }
    }

    public class RelocateFile
    {
        public RelocateFile(string logicalFileName, string physicalFileName) { LogicalFileName = logicalFileName; PhysicalFileName = physicalFileName; }
        public string LogicalFileName { get; set; }
        public string PhysicalFileName { get; set; }
    }

    public class Restore
    {
        public Restore() { Devices = new BackupDeviceList(); RelocateFiles = new List<RelocateFile>(); }
        public string Database { get; set; }
        public bool ReplaceDatabase { get; set; }
        public int PercentCompleteNotification { get; set; }
        public BackupDeviceList Devices { get; private set; }
        public List<RelocateFile> RelocateFiles { get; private set; }

        string From(List<object> values) { return string.Join(", ", Devices.Select(d => (d.DeviceType == DeviceType.File ? "DISK = " : "TAPE = ") + Q.Param(values, d.Name))); }

        /// <summary>The backup's files: LogicalName, PhysicalName, Type.</summary>
        public DataTable ReadFileList(Server server)
        {
            var values = new List<object>();
            return server.ConnectionContext.Execute("RESTORE FILELISTONLY FROM " + From(values), values.ToArray());
        }

        public void SqlRestore(Server server)
        {
            var values = new List<object>();
            string from = From(values);
            var with = RelocateFiles.Select(r => "MOVE " + Q.Param(values, r.LogicalFileName) + " TO " + Q.Param(values, r.PhysicalFileName)).ToList();
            if (ReplaceDatabase) with.Add("REPLACE");
            // PercentCompleteNotification only becomes the statement's STATS option, and no
            // progress is reported back. SMO's Restore raises its PercentComplete event at each
            // such step.
            if (PercentCompleteNotification > 0) with.Add("STATS = " + PercentCompleteNotification);
            server.ConnectionContext.Execute("RESTORE DATABASE " + Q.Name(Database) + " FROM " + from + (with.Count > 0 ? " WITH " + string.Join(", ", with) : ""), values.ToArray());
        }
    }
}
