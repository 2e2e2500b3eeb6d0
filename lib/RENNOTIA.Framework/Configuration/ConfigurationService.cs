/*
 * Keeps configuration values in one database table and hands them out as strings:
 * application-level values, stored under an empty user name, and per-user values for the signed-in
 * user. Reads go through two static dictionaries that RefreshConfiguration builds together and
 * replaces whole, and the first read fills them. Each write updates the row for its key and user,
 * or inserts a row when none matched. Settings pages are read and stored through their public
 * properties that carry ApplicationLevelConfigurationAttribute.
 */
using System.Collections.Generic;
using System.Data;
using System.Reflection;
using RENNOTIA.Framework.DAL;
using RENNOTIA.Framework.Security;

namespace RENNOTIA.Framework.Configuration
{
    public interface IConfigurationService
    {
        void SaveUserConfigurationValue(string key, string value, string user);
        string GetUserConfigurationValue(string key, string user);
        void SaveConfigurations(Dictionary<string, string> configurations);
    }

    /// <summary>
    /// Configuration values live in [FMK].[Configuration] as the company database's scripts make it ([Key], [Value],
    /// UserName; UserName '' for the application-level values). Reads go through a cache that RefreshConfiguration
    /// reloads, as a user value's save does; a user's own value stands before the application's.
    /// </summary>
    public class ConfigurationService : IConfigurationService
    {
        const string Table = "[FMK].[Configuration]";
        /// <summary>
        /// Both are null until the first refresh. Each refresh swaps in new dictionaries rather
        /// than changing these in place.
        /// </summary>
        static Dictionary<string, string> applicationValues, userValues;

        public static void RefreshConfiguration()
        {
            var application = new Dictionary<string, string>();
            var user = new Dictionary<string, string>();
            var table = DatabaseHelper.GetDataTable("SELECT [Key], [Value], UserName FROM " + Table, null);
            foreach (DataRow row in table.Rows)
            {
                // A NULL UserName counts as '' and so as an application value. Rows of other users
                // are skipped.
                string userName = row["UserName"] as string ?? "";
                // When a key appears in more than one row, the last row read wins.
                if (userName == "") application[(string)row["Key"]] = row["Value"] as string;
                else if (userName == SecurityService.CurrentUser) user[(string)row["Key"]] = row["Value"] as string;
            }
            applicationValues = application;
            userValues = user;
        }

        public static string GetConfigurationValue(string key)
        {
            // Only applicationValues is checked because a refresh always sets both dictionaries
            // together.
            if (applicationValues == null) RefreshConfiguration();
            string value;
            // A user value wins even when it is null, so a user's stored NULL hides the
            // application value.
            if (userValues.TryGetValue(key, out value)) return value;
            return applicationValues.TryGetValue(key, out value) ? value : null;
        }

        static void Save(string key, string value, string user)
        {
            var parameters = new Dictionary<string, object> { { "Key", key }, { "Value", value }, { "UserName", user } };
            // The update runs first, and a row is inserted only when it changed no rows. Example:
            // saving ('Theme', 'Dark', '') twice inserts the row on the first call and updates it
            // on the second.
            if (DatabaseHelper.ExecuteNonQuery("UPDATE " + Table + " SET [Value] = @Value WHERE [Key] = @Key AND UserName = @UserName", parameters) == 0)
                DatabaseHelper.ExecuteNonQuery("INSERT INTO " + Table + " ([Key], [Value], UserName) VALUES (@Key, @Value, @UserName)", parameters);
        }

        public void SaveUserConfigurationValue(string key, string value, string user)
        {
            Save(key, value, user);
            // Reloads both dictionaries so that the next GetConfigurationValue sees the new value.
            RefreshConfiguration();
        }

        public string GetUserConfigurationValue(string key, string user)
        {
            // Reads the table directly for any named user and bypasses the cache. It returns null
            // when there is no row or the value is NULL.
            return DatabaseHelper.ExecuteScalar("SELECT [Value] FROM " + Table + " WHERE [Key] = @Key AND UserName = @UserName",
                new Dictionary<string, object> { { "Key", key }, { "UserName", user } }) as string;
        }

        public void SaveConfigurations(Dictionary<string, string> configurations)
        {
            // Saves every pair as an application value with user ''. The cache is not reloaded
            // here, so callers refresh afterwards.
            foreach (var pair in configurations) Save(pair.Key, pair.Value, "");
        }

        /// <summary>The settings host's part: sets each [ApplicationLevelConfiguration] property of a settings presenter from its stored value (or its default).</summary>
        public static void LoadApplicationLevelConfigurations(object presenter)
        {
            // A null from GetConfigurationValue, whether the key is missing or its value is NULL,
            // falls back to the attribute's DefaultValue. A property that does not take a string
            // makes SetValue throw.
            foreach (var pair in ApplicationLevelProperties(presenter))
                pair.Value.SetValue(presenter, GetConfigurationValue(pair.Key.Key) ?? pair.Key.DefaultValue, null);
        }

        /// <summary>The settings host's part: stores each [ApplicationLevelConfiguration] property of a settings presenter and reloads the cache.</summary>
        public static void SaveApplicationLevelConfigurations(object presenter)
        {
            var values = new Dictionary<string, string>();
            foreach (var pair in ApplicationLevelProperties(presenter))
                values[pair.Key.Key] = (string)pair.Value.GetValue(presenter, null);
            // The cast above needs each marked property to be a string. RefreshConfiguration
            // follows because SaveConfigurations does not reload the cache.
            new ConfigurationService().SaveConfigurations(values);
            RefreshConfiguration();
        }

        static IEnumerable<KeyValuePair<ApplicationLevelConfigurationAttribute, PropertyInfo>> ApplicationLevelProperties(object presenter)
        {
            // Only public properties are looked at.
            foreach (var property in presenter.GetType().GetProperties())
                foreach (ApplicationLevelConfigurationAttribute attribute in property.GetCustomAttributes(typeof(ApplicationLevelConfigurationAttribute), true))
                    yield return new KeyValuePair<ApplicationLevelConfigurationAttribute, PropertyInfo>(attribute, property);
        }
    }
}
