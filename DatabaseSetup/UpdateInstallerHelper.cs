/*
 * Holds the setup's shared services: reading the language from the command line, setting the UI
 * culture to match, listing the databases on the server, and handing out a temp folder and a
 * registry key. All server access uses the static Session values, so the login has to come first.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Threading;
using Microsoft.Win32;
using SMO;

namespace DatabaseSetup
{
    public static class UpdateInstallerHelper
    {
        public const string ApplicationName = "DatabaseSetup";

        /// <summary>The language named by the first argument that is one (English, Persian/Farsi, Kurdish, Arabic or en, fa, ku, ar).</summary>
        public static void SetLangauge(string[] args)
        {
            var codes = new Dictionary<string, Language>(StringComparer.OrdinalIgnoreCase) { { "en", Language.English }, { "fa", Language.Persian }, { "ku", Language.Kurdish }, { "ar", Language.Arabic } };
            foreach (var a in args ?? new string[0])
            {
                Language l;
                // An argument matches on its part before the first '-', ignoring case, or else on
                // an enum name or number. For example, fa-IR and Farsi both give Persian, while
                // /Auto is skipped. The first match wins; if nothing matches, Session.Language
                // stays as it was.
                if (codes.TryGetValue(a.Split('-')[0], out l) || (!a.Contains("=") && !a.StartsWith("/") && Enum.TryParse(a, true, out l) && Enum.IsDefined(typeof(Language), l)))
                {
                    Session.Language = l;
                    return;
                }
            }
        }

        /// <summary>Messages are read in the session language.</summary>
        public static void RegisterMessages()
        {
            string culture = Session.Language == Language.Persian ? "fa-IR" : Session.Language == Language.Arabic ? "ar-SA" : Session.Language == Language.Kurdish ? "ku-Arab-IQ" : "en-US";
            // A culture name the system cannot create falls back to the invariant culture instead
            // of failing.
            try { Thread.CurrentThread.CurrentUICulture = new CultureInfo(culture); }
            catch (CultureNotFoundException) { Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture; }
        }

        /// <summary>The user databases; with onlyCompanies, only those holding the FMK configuration (a company's).</summary>
        public static List<SgDatabaseInfo> GetSgDatabases(bool onlyCompanies)
        {
            var list = new List<SgDatabaseInfo>();
            using (var c = ScriptEngine.CreateConnection(Session.Server, "master", Session.User, Session.Password, ApplicationName))
            {
                c.Open();
                // All names are read first; the loop then switches the one open connection to each
                // database in turn.
                var names = Query(c, "select name from sys.databases where name not in ('master', 'model', 'tempdb', 'msdb') order by name").Rows.Cast<DataRow>().Select(r => (string)r[0]).ToList();
                foreach (var name in names)
                {
                    var info = new SgDatabaseInfo { Name = name };
                    bool isCompany = true;
                    try
                    {
                        // A DbException at any step, such as a database without the FMK tables or
                        // one the login cannot open, is logged and marks the database as not a
                        // company. Titles read before the failure stay set.
                        c.ChangeDatabase(name);
                        foreach (DataRow r in Query(c, "select [Key], [Value] from FMK.Configuration where [Key] in ('CompanyName', 'CompanyName_En')").Rows)
                            if ((string)r[0] == "CompanyName") info.PersianTitle = r[1] as string; else info.EnglishTitle = r[1] as string;
                        var v = Query(c, "select Major, Minor, Build from FMK.Version");
                        // The first row's Major, Minor and Build are joined with dots, so 3, 1 and
                        // 20 give 3.1.20.
                        if (v.Rows.Count > 0) info.ShortDatabaseVersion = string.Join(".", v.Rows[0].ItemArray);
                    }
                    catch (DbException ex)
                    {
                        LogService.Log(name + ": " + ex.Message);
                        isCompany = false;
                    }
                    // Without onlyCompanies, every listed database is returned, including the ones
                    // that failed.
                    if (isCompany || !onlyCompanies) list.Add(info);
                }
            }
            return list;
        }

        static DataTable Query(DbConnection c, string sql)
        {
            using (var cmd = c.CreateCommand())
            {
                cmd.CommandText = sql;
                var t = new DataTable();
                // The reader is closed before returning, which frees the connection for the next
                // query.
                using (var r = cmd.ExecuteReader()) t.Load(r);
                return t;
            }
        }

        /// <summary>An empty folder of this process for the extracted scripts.</summary>
        public static string TempFolder
        {
            get
            {
                var dir = Path.Combine(Path.GetTempPath(), ApplicationName + Process.GetCurrentProcess().Id);
                // Every read deletes and recreates the folder (for example
                // %TEMP%\DatabaseSetup1234 for process 1234), so a second read wipes any files
                // written after the first.
                if (Directory.Exists(dir)) Directory.Delete(dir, true);
                Directory.CreateDirectory(dir);
                return dir;
            }
        }

        public static RegistryKey RegisteryKey
        {
            // CreateSubKey opens the key or creates it, and each read returns a new RegistryKey
            // for the caller to dispose.
            get { return Registry.CurrentUser.CreateSubKey(@"Software\Nornevel\" + ApplicationName); }
        }
    }
}
