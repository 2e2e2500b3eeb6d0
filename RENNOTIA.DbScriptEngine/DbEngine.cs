/*
 * Each public method opens a new connection via ScriptEngine.CreateConnection, runs one SQL text
 * and disposes command and connection before returning; nothing stays open between calls.
 */
using System.Data;
using System.Data.Common;
using SMO;

namespace RENNOTIA.DbScriptEngine
{
    /// <summary>Runs single commands on the master database of the local Nornevel instance (Windows login).</summary>
    public class DbEngine
    {
        private const string SERVER = ".\\Nornevel";

        private DbConnection Open()
        {
            var c = ScriptEngine.CreateConnection(SERVER, "master", null, null, "DbScriptEngine");
            c.Open();
            return c;
        }

        private DbCommand Command(DbConnection c, string sql)
        {
            var cmd = c.CreateCommand();
            cmd.CommandText = sql;
            // Zero removes the time limit, so long-running statements are never cut off by a
            // timeout.
            cmd.CommandTimeout = 0;
            return cmd;
        }

        public int ExecuteNoneQuery(string sql)
        {
            using (var c = Open())
            using (var cmd = Command(c, sql))
                return cmd.ExecuteNonQuery();
        }

        /// <summary>
        /// The table is filled before the using blocks dispose the reader and connection, so it
        /// stays usable after the method returns.
        /// </summary>
        public DataTable GetDataTable(string sql)
        {
            using (var c = Open())
            using (var cmd = Command(c, sql))
            using (var r = cmd.ExecuteReader())
            {
                var t = new DataTable();
                t.Load(r);
                return t;
            }
        }

        /// <summary>
        /// ExecuteScalar gives the first column of the first row, or null when there is no row.
        /// </summary>
        public object ExecuteScaler(string sql)
        {
            using (var c = Open())
            using (var cmd = Command(c, sql))
                return cmd.ExecuteScalar();
        }
    }
}
