/*
 * Checks whether the local Nornevel SQL Server instance accepts a login and returns a SqlError. It
 * tries the fixed credentials of the first connection string, then sa with the given password,
 * each with a 5 second timeout.
 */
using System.Data.SqlClient;
using PridaNix.Constant;
using SqlError = PridaNix.Constant.SqlError;

namespace PridaNix.Helper
{
    static class DatabaseHelper
    {
        public static SqlError CanConnectToLocalNornevelInstance(string password)
        {
            var windowsAuthenticationConnectionString = "Data Source=.\\Nornevel;User ID=<USER_ID>;Password=<PASSWORD>;Connect Timeout=5;Encrypt=False;TrustServerCertificate=True";
            var sqlAuthenticationConnectionString =   "Data Source=.\\Nornevel;User ID=sa;Connect Timeout=5;Encrypt=False;TrustServerCertificate=True";
            // The builder stores the password as its own keyword value, so semicolons or quotes in
            // it cannot change other settings; null becomes an empty password.
            sqlAuthenticationConnectionString = new SqlConnectionStringBuilder(sqlAuthenticationConnectionString) { Password = password ?? string.Empty }.ConnectionString;

            SqlConnection connection2 = null;

            var connection1 = new SqlConnection(windowsAuthenticationConnectionString);
            try
            {
                connection1.Open();
                return SqlError.Success;
            }
            catch (System.Exception)
            {
                // Any failure of the first login, of any exception type, falls through to the sa
                // attempt.
                try
                {
                    connection2 = new SqlConnection(sqlAuthenticationConnectionString);
                    connection2.Open();
                    return SqlError.Success;
                }
                catch (SqlException ex)
                {
                    // The error number is cast straight to SqlError, for example a rejected sa
                    // login gives 18456, InvalidSAPassword; exceptions other than SqlException are
                    // not caught and leave the method.
                    return (SqlError) ex.Number;
                }
            }
            finally
            {
                // Both connections are closed whichever attempt returned or threw.
                connection1.Close();
                if (connection2 != null) 
                    connection2.Close();
            }
        }
    }
}
