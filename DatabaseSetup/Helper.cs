/*
 * Helpers for the setup tool: finding update scripts in a packaged archive next to the executable,
 * creating a database on the configured server, writing a company title into a database, checking
 * a proposed database name and switching the input language. The SQL helpers each open a
 * ScriptEngine with the server and credentials held in Session. They gather its error messages
 * into the returned string, which stays empty when nothing failed.
 */
using System;
using System.Linq;
using System.IO;
using System.Windows.Forms;

using System.Reflection;
using ICSharpCode.SharpZipLib;
using System.Globalization;
using SMO;
namespace DatabaseSetup
{
    public static class Helper
    {
        public static string ExtractScripts()
        {
            string path = Path.GetDirectoryName(new Uri(Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath);
            DirectoryInfo dir = new DirectoryInfo(path);
            // Only the first .dat archive returned is extracted; with none present the method
            // throws.
            FileInfo[] fi = dir.GetFiles("*.dat");
            if (fi.Length > 0)
            {
                ICSharpCode.SharpZipLib.ZipHelper zip = new ZipHelper();
                string scriptDir = UpdateInstallerHelper.TempFolder;
                zip.ExtractFilesFromZip(fi[0].FullName, scriptDir, "");

                // Subfolder names are compared in lower case, so a DBObjects folder of any casing
                // wins, then SqlScripts; the returned path uses the fixed spelling.
                if (Directory.GetDirectories(scriptDir).Select(p => Path.GetFileName(p).ToLower()).Contains("dbobjects")) return Path.Combine(scriptDir, "DBObjects");
                else if (Directory.GetDirectories(scriptDir).Select(p => Path.GetFileName(p).ToLower()).Contains("sqlscripts")) return Path.Combine(scriptDir, "SqlScripts");
                else
                {
                    // Otherwise the extraction root is used as long as at least one .sql file lies
                    // anywhere beneath it.
                    var allSqlFiles = new DirectoryInfo(scriptDir).GetFiles("*.sql", SearchOption.AllDirectories);
                    if (allSqlFiles.Length == 0)
                    {
                        throw new Exception(RENNOTIA.Framework.DatabaseSetupMessages.NoFilesFound.UITitle);
                    }
                    else
                    {

                        return scriptDir;
                    }

                }

            }
            else throw new Exception(RENNOTIA.Framework.DatabaseSetupMessages.ErrorFindingDatabaseUpdate.UITitle);
        }

        public static string CreateDatabase(string name, string path)
        {
            string msg = "";
            var engine = new ScriptEngine(Session.Server, "master", Session.User, Session.Password, UpdateInstallerHelper.ApplicationName);
            // Brackets are doubled for use inside [..] identifiers and single quotes doubled for
            // string literals; for the name a]b the identifier becomes a]]b.
            string identifierName = (name ?? "").Replace("]", "]]");
            string literalName = (name ?? "").Replace("'", "''");
            string text = "";
            // Data and log files go under path, which the server resolves, as name_data.mdf and
            // name_log.ldf.
            text = string.Format(
        "CREATE DATABASE [{0}]  ON  ( NAME = [{0}_data],     FILENAME = '{1}',     SIZE = 10MB,    FILEGROWTH = 5 ) LOG ON  ( NAME = [{0}_log],     FILENAME = '{2}',     SIZE = 5MB,     MAXSIZE = 1024MB,     FILEGROWTH = 5MB )", identifierName, Path.Combine(path, name + "_data.mdf").Replace("'", "''"), Path.Combine(path, name + "_log.ldf").Replace("'", "''"));
            engine.RunScript(text, "Create Database");

            foreach (var p in engine.ExceptionMessages)
            {
                // Known server errors are matched in lower case and prefixed with a localized
                // explanation; a duplicate name replaces the server text entirely.
                string error = p.ToLower();
                if (error.Contains("Directory lookup for the file".ToLower()))
                {
                    error = RENNOTIA.Framework.DatabaseSetupMessages.InvalidPathOnServer.UITitle + error;
                }
                else if (error.Contains("the file must be decompressed".ToLower()))
                {
                    error = RENNOTIA.Framework.DatabaseSetupMessages.ErrorCreatingFilesOnServer1.UITitle + error;
                }
                else if (error.Contains("Some file names listed could not be created".ToLower()))
                {
                    error = RENNOTIA.Framework.DatabaseSetupMessages.ErrorCreatingFilesOnServer2.UITitle + error;
                }
                else if (error.Contains("already exists".ToLower()))
                {
                    error = RENNOTIA.Framework.DatabaseSetupMessages.DatabaseNameIsRepetetive.UITitle;
                }
                msg += error;
            }
            // Recovery is set to Simple only when creation reported no errors.
            if (engine.ExceptionMessages.Count == 0)
            {

                try
                {
                    engine.RunScript(string.Format("ALTER DATABASE [{0}] SET RECOVERY Simple", identifierName), "Set Recovery Model");
                    foreach (var p in engine.ExceptionMessages)
                    {
                        msg += p + "\r\n";
                    }
                }
                catch (Exception ex)
                {
                    // If the recovery step throws, the new database is cleared of users and
                    // dropped before the exception is passed on.
                    engine.RunScript(string.Format("exec clearDBUsers '{0}'", literalName), "Clear Users");
                    engine.RunScript(string.Format("drop database [{0}]", identifierName), "Drop database");
                    throw ex;
                }

            }
            return msg;
        }

        public static string SetDatabaseTitle(string name, string title)
        {
            string msg = "";
            // Connects to the target database itself rather than master.
            var engine = new ScriptEngine(Session.Server, name, Session.User, Session.Password, UpdateInstallerHelper.ApplicationName);
            string literalTitle = (title ?? "").Replace("'", "''");
            // Runs only when the configuration procedure exists, and stores the same title under
            // both the CompanyName and CompanyName_En keys.
            engine.RunScript(
                string.Format(@"
                if (object_id('FMK.spSetConfiguration') is not null) 
                begin 
                    Exec [FMK].[spSetConfiguration] 'CompanyName','{0}';
                    Exec [FMK].[spSetConfiguration] 'CompanyName_En','{1}';
                end;", literalTitle, literalTitle));
            foreach (var p in engine.ExceptionMessages)
            {
                msg += p + "\r\n";
            }
            return msg;
        }
        public static bool DbNameIsvalid(string name)
        {
            int w = 0;
            // A purely numeric name such as 123 is rejected outright.
            bool wa = int.TryParse(name, out w);
            if (wa)
            {
                SgMessageBox.Show(RENNOTIA.Framework.DatabaseSetupMessages.CompanyNameRule.UITitle);
                return false;
            }
            else
            {
                bool allCharsAreDigitOrLetter = true;
                // Only ASCII letters, characters char.IsDigit accepts (non-Latin digits included)
                // and underscore pass: Co_12 is accepted, a-b is rejected; an empty name has
                // nothing to reject and returns true.
                name.ToCharArray().ToList().ForEach(c => allCharsAreDigitOrLetter &= (char.IsDigit(c) || ((c <= 'z' && c >= 'a') || (c <= 'Z' && c >= 'A')) || c == '_'));

                if (!allCharsAreDigitOrLetter)
                {
                    SgMessageBox.Show(RENNOTIA.Framework.DatabaseSetupMessages.CompanyNameRule.UITitle);
                    return false;
                }
                else
                    return true;
            }
        }
        public static void SetLanguageToFarsi()
        {
            InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(new CultureInfo("fa-IR"));
        }

        public static void SetLanguageToEnglish()
        {
            InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(new CultureInfo("en-US"));
        }

        /// <summary>
        /// Only English is treated as left-to-right; every other value, listed or not, returns
        /// true.
        /// </summary>
        public static bool IsRightToLeftLanguage(Language lang)
        {
            switch (lang)
            {
                case Language.English:
                    return false;
                case Language.Kurdish:
                case Language.Persian:
                case Language.Arabic:
                    break;
            }
            return true;
        }

    }

}
