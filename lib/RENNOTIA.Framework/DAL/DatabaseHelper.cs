/*
 * Runs SQL through provider-neutral ADO.NET objects. A call made outside a transaction opens its
 * own connection and disposes it after the command. BeginTransaction and EndTransaction must be
 * called in pairs on one thread. Between them, every call on that thread shares one connection and
 * transaction, held in thread-static fields. Parameter names get '@' and null values become
 * DBNull.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.Common;

namespace RENNOTIA.Framework.DAL
{
    /// <summary>
    /// The framework's data access: connections come from DbProviderFactories with the provider and connection
    /// string of the "RENNOTIA" connection string setting; a transaction opened by a [Transactional] call is used
    /// by every command of that thread until it ends.
    /// </summary>
    public static class DatabaseHelper
    {
        public const string ConnectionStringName = "RENNOTIA";

        [ThreadStatic] static DbConnection transactionConnection;
        [ThreadStatic] static DbTransaction transaction;
        /// <summary>
        /// Counts the BeginTransaction calls not yet ended. Only the first of them opens the
        /// connection.
        /// </summary>
        [ThreadStatic] static int transactionDepth;
        /// <summary>
        /// Set by any EndTransaction(false) at any depth and kept until the outermost end.
        /// </summary>
        [ThreadStatic] static bool transactionFailed;

        static DbConnection OpenConnection()
        {
            var setting = ConfigurationManager.ConnectionStrings[ConnectionStringName];
            // Fails early with a clear message instead of a null reference.
            if (setting == null) throw new ConfigurationErrorsException("The connection string setting '" + ConnectionStringName + "' is missing.");
            var connection = DbProviderFactories.GetFactory(setting.ProviderName).CreateConnection();
            connection.ConnectionString = setting.ConnectionString;
            connection.Open();
            return connection;
        }

        public static void BeginTransaction()
        {
            // Nested calls only add to the count. Example: going from depth 0 to 1 opens the
            // connection and transaction, while going from 1 to 2 returns at once.
            if (transactionDepth++ > 0) return;
            transactionConnection = OpenConnection();
            transaction = transactionConnection.BeginTransaction();
        }

        /// <summary>Ends a transactional call; the outermost one commits, unless any call within it failed.</summary>
        public static void EndTransaction(bool commit)
        {
            if (!commit) transactionFailed = true;
            // Example: ending at depth 2 leaves depth 1 and returns. The next end reaches 0 and
            // commits or rolls back.
            if (--transactionDepth > 0) return;
            try
            {
                if (transactionFailed) transaction.Rollback(); else transaction.Commit();
            }
            finally
            {
                // Runs even when Commit or Rollback throws, so the thread's next BeginTransaction
                // starts clean.
                transactionConnection.Dispose();
                transaction = null;
                transactionConnection = null;
                transactionFailed = false;
            }
        }

        static T Run<T>(string sql, IDictionary<string, object> parameters, Func<DbCommand, T> work)
        {
            // Inside a transaction the shared connection is used and left open. Outside one, a new
            // connection is opened.
            var connection = transactionConnection ?? OpenConnection();
            try
            {
                using (var command = connection.CreateCommand())
                {
                    command.CommandText = sql;
                    // This is null outside a transaction.
                    command.Transaction = transaction;
                    if (parameters != null)
                        foreach (var pair in parameters)
                        {
                            var parameter = command.CreateParameter();
                            // A key of 'Key' or '@Key' becomes '@Key' either way.
                            parameter.ParameterName = pair.Key.StartsWith("@") ? pair.Key : "@" + pair.Key;
                            parameter.Value = pair.Value ?? DBNull.Value;
                            command.Parameters.Add(parameter);
                        }
                    return work(command);
                }
            }
            finally
            {
                // Only a connection opened by this call is disposed.
                if (connection != transactionConnection) connection.Dispose();
            }
        }

        public static DataTable GetDataTable(string sql, IDictionary<string, object> parameters, bool readUncommitted = false)
        {
            return Fill(new DataTable(), sql, parameters);
        }

        public static T Fill<T>(T table, string sql, IDictionary<string, object> parameters) where T : DataTable
        {
            return Run(sql, parameters, command =>
            {
                // The reader is closed before Run disposes the connection.
                using (var reader = command.ExecuteReader()) table.Load(reader);
                return table;
            });
        }

        public static object ExecuteScalar(string sql, IDictionary<string, object> parameters)
        {
            return Run(sql, parameters, command => command.ExecuteScalar());
        }

        public static int ExecuteNonQuery(string sql, IDictionary<string, object> parameters)
        {
            return Run(sql, parameters, command => command.ExecuteNonQuery());
        }

        /// <summary>Puts a table, view or column name in brackets.</summary>
        public static string QuoteName(string name)
        {
            // A ']' inside the name is doubled, so 'a]b' becomes '[a]]b]'.
            return "[" + name.Replace("]", "]]") + "]";
        }
    }
}
