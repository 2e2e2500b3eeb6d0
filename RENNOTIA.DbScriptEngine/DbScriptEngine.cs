/*
 * Creates, lists and updates SQL Server databases. Single statements go through a DbEngine, and
 * batches of script files go through a ScriptEngine. CreateDatabase builds a database, marks it
 * with the IsSgDB extended property and makes sure a fixed sysadmin login exists; GetSgDatabases
 * later finds databases by that marker. UpdateDatabase extracts a zipped script archive to a
 * temporary folder and relinks database users to logins. It then runs the archive's subfolders in
 * a fixed order inside one transaction scope and records the version. The extraction folder and
 * target database name live in fields between these steps, so two updates running at once on one
 * instance would share them.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Transactions;
using RENNOTIA.DbScriptEngine.Exceptions;
using SMO;

namespace RENNOTIA.DbScriptEngine
{

    /// <summary>
    /// موتور عملیات مربوطه به اسکریپت‌های بانک اطلاعاتی
    /// </summary>
    public class DbScriptEngine
    {
        /// <summary>
        /// الزام حداقل فضای خالی داخل هارد دیسک
        /// </summary>
        private const ulong MIN_REQUIREMENT_SPACE = 100000000;
        /// <summary>
        /// نام کاربر ویژه
        /// </summary>
        private const string USER_NAME = "damavand";
        /// <summary>
        /// نام فایل اسکریپت‌‌ها
        /// </summary>
        public const string SCRIPT_FILE_NAME = "SqlScripts.dat";
        /// <summary>
        /// نام نمونه سرور بانک اطلاعاتی
        /// </summary>
        private const string NORNEVEL_INSTANCE = ".\\Nornevel";
        /// <summary>
        /// مسیر فایل اسکریپت‌ها
        /// </summary>
        public string ScriptsFilePath { get; set; }

        /// <summary>
        /// رخدادگرداننده شروع اجرای اسکریپت‌ها
        /// </summary>
        public event EventHandler<InitRunEventArgs> EngineInitRun;

        /// <summary>
        /// رخدادگردان اجرای پرس و جو بعدی
        /// </summary>
        public event EventHandler<NextScriptRunningEventArgs> EngineNextScriptRunning;

        /// <summary>
        /// رخدادگردان اجرای موفق پرس و جو
        /// </summary>
        public event EventHandler<ScriptExecutionSucceededEventArgs> EngineScriptExecutionSucceeded;

        /// <summary>
        /// رخدادگردان شکست پرس و جو
        /// </summary>
        public event EventHandler<ScriptExecutionFailedEventArgs> EngineScriptExecutionFailed;

        /// <summary>
        /// رخدادگردان لغو عملیات
        /// </summary>
        public event EventHandler EngineOperationCanceled;

        /// <summary>
        /// موتور بانک اطلاعاتی
        /// </summary>
        private DbEngine _dbEngine;

        /// <summary>
        /// Root folder of the latest extraction. ExtractScripts sets it, and UpdateDatabase's
        /// finally block reads and clears it.
        /// </summary>
        private string _extractionFolder;

        /// <summary>
        /// Database that CorrectUsers switches to. Only UpdateDatabase sets it, just before calling
        /// CorrectUsers, and it stays set after the update.
        /// </summary>
        private string _targetDbName;

        /// <summary>
        /// ایجاد نمونه جدید
        /// </summary>
        public DbScriptEngine()
        {
            _dbEngine = new DbEngine();
        }

        /// <summary>
        /// Wraps a name in brackets and doubles any closing bracket, e.g. a]b becomes [a]]b]; null
        /// yields [].
        /// </summary>
        private static string QuoteIdentifier(string value)
        {
            return "[" + (value ?? "").Replace("]", "]]") + "]";
        }

        /// <summary>
        /// Doubles single quotes for use inside a T-SQL string literal, e.g. O'Neil becomes
        /// O''Neil; null yields an empty string. The caller supplies the surrounding quotes.
        /// </summary>
        private static string EscapeLiteral(string value)
        {
            return (value ?? "").Replace("'", "''");
        }

        /// <summary>
        /// Loops over every database user except the built-in ones and runs sp_change_users_login
        /// 'Auto_fix' with a fresh GUID as the password. This links each user to the server login
        /// of the same name and creates that login when none exists.
        /// </summary>
        private void CorrectUsers()
        {

            string script =
                 @"
                        Declare 
                          @UserName varchar(100),
                          @GUID varchar(1001)
                         
                        declare MyUserCR cursor for
                        select Name from sysUsers
                        where Name not in ('public' , 'Sys' , 'DBO' , 'Information_Schema','Guest')

                        OPEN MyUserCR 

                        FETCH NEXT FROM  MyUserCR Into @UserName 
                        while @@Fetch_Status = 0 
                        begin 
                          set @GUID = NewId()
                          declare @x nvarchar(500)
                          Set @x = 'exec sp_change_users_login ''Auto_fix'' ,'''+@UserName+''',Null,'''+@GUID+''''
                          Exec Sp_ExecuteSql @x
                          FETCH NEXT FROM MyUserCR Into @UserName 
                        end

                        Close MyUserCR 
                        deallocate MyUserCR ";

            try
            {
                // Without a target name the batch runs in whatever database the DbEngine
                // connection is using. With one, the bracket-quoted name switches context first,
                // e.g. target a]b gives use [a]]b];.
                _dbEngine.ExecuteNoneQuery(string.IsNullOrEmpty(_targetDbName) ? script : "use " + QuoteIdentifier(_targetDbName) + "; " + script);
            }
            catch (Exception exc)
            {
                LogService.Log(exc);
                throw exc;
            }
        }

        /// <summary>
        /// ایجاد پایگاه‌داده جدید
        /// </summary>
        /// <param name="name">نام پایگاه‌داده جدید</param>
        /// <param name="path">مسیر ایجاد پایگاه‌داده</param>
        public void CreateDatabase(string name, string path)
        {

            LogService.Log("Creating database '" + name + "' in '" + path + "'");                 

            // A null or empty path falls back to a fixed folder, which is created below if absent.
            if (string.IsNullOrEmpty(path))
                path =  "C:\\\\nornevel";

            try
            {
                if (!Directory.Exists(path))
                    Directory.CreateDirectory(path);

                // Files go to <path>\<name>_data.mdf and <path>\<name>_log.ldf, with logical names
                // <name>_data and <name>_log. For name Sales and path D:\db the data file is
                // D:\db\Sales_data.mdf, starting at 10 MB; the log starts at 5 MB and is capped at
                // 100 MB.
                string createDb =
                    string.Format("CREATE DATABASE {0} "
                                  + " ON "
                                  + " ( NAME = {3}, "
                                  + "    FILENAME = '{1}', "
                                  + "    SIZE = 10MB, "
                                  + "    FILEGROWTH = 5 ) "
                                  + " LOG ON "
                                  + " ( NAME = {4}, "
                                  + "    FILENAME = '{2}', "
                                  + "    SIZE = 5MB, "
                                  + "    MAXSIZE = 100MB, "
                                  + "    FILEGROWTH = 5MB )",
                                  QuoteIdentifier(name),
                                  EscapeLiteral(Path.Combine(path, name + "_data.mdf")),
                                  EscapeLiteral(Path.Combine(path, name + "_log.ldf")),
                                  QuoteIdentifier(name + "_data"),
                                  QuoteIdentifier(name + "_log"));
                _dbEngine.ExecuteNoneQuery(createDb);

                LogService.Log("Database '" + name + "' created");
            }
            catch (Exception exc)
            {
                LogService.Log(exc);
                throw exc;
            }
           
            // Configuration runs only after the database exists. The IsSgDB property written here
            // is what GetSgDatabases checks, so a database without it would not be listed.
            try
            {
                _dbEngine.ExecuteNoneQuery(string.Format("ALTER DATABASE {0} SET RECOVERY Simple", QuoteIdentifier(name)));

                _dbEngine.ExecuteNoneQuery("use " + QuoteIdentifier(name) + "; exec sp_addextendedproperty @name=N'IsSgDB', @value='1'");

                AddDamavandLogin();
            }
            catch (Exception exc)
            {
                // Any configuration failure removes the new database: clearDBUsers receives the
                // name as a string literal, then the database is dropped. If either cleanup call
                // throws, that exception replaces the original one.
                LogService.Log(exc);
                _dbEngine.ExecuteNoneQuery(string.Format("exec clearDBUsers '{0}'", EscapeLiteral(name)));
                _dbEngine.ExecuteNoneQuery(string.Format("drop database {0}", QuoteIdentifier(name)));
                throw exc;
            }
        }

        /// <summary>
        /// Creates the fixed login only when no login of that name exists. The sysadmin role and
        /// enable statements run on every call, even when the login already existed. Any failure
        /// here makes CreateDatabase drop the new database.
        /// </summary>
        private void AddDamavandLogin()
        {
            string addLogin =
    @"
IF NOT EXISTS(SELECT TOP 1 1 FROM sys.syslogins WHERE name LIKE 'damavand')
CREATE LOGIN [damavand] WITH PASSWORD=N'<PASSWORD>', DEFAULT_DATABASE=[master], DEFAULT_LANGUAGE=[us_english], CHECK_EXPIRATION=OFF, CHECK_POLICY=OFF
";

            _dbEngine.ExecuteNoneQuery(addLogin);

            addLogin = "EXEC sys.sp_addsrvrolemember @loginame = N'damavand', @rolename = N'sysadmin'";
            _dbEngine.ExecuteNoneQuery(addLogin);
            addLogin = "ALTER LOGIN [damavand] ENABLE";
            _dbEngine.ExecuteNoneQuery(addLogin);
        }

        /// <summary>
        /// محاسبه و بازگرداندن اطلاعات پایگاه‌داده‌ها
        /// </summary>
        /// <returns></returns>
        public IEnumerable<DatabaseInformation> GetSgDatabases()
        {
            var dbs = new List<DatabaseInformation>();

            const string query = "select name from sys.databases " +
                                 "where name not in ('master', 'model', 'tempdb', 'msdb')";
            // Takes every database except master, model, tempdb and msdb. Each one is then checked
            // in its own sys.extended_properties for IsSgDB, using a three-part bracket-quoted
            // name, and only marked databases become results.
            var matched = from r in _dbEngine.GetDataTable(query).Rows.OfType<DataRow>() select (string)r[0];

            foreach (var db in matched)
            {
                if ((int)_dbEngine.ExecuteScaler(
                        "select case when exists(select * from " + QuoteIdentifier(db) + ".sys.extended_properties where name='IsSgDB') then 1 else 0 end") == 1)
                {
                    string title = "";
                    // A marked database whose fmk.configuration query throws is still listed, with
                    // an empty title; the error is only logged.
                    try
                    {
                        title =
                            (string)
                            _dbEngine.ExecuteScaler("select value from " + QuoteIdentifier(db) + ".fmk.configuration where [key] = 'CompanyName'");
                    }
                    catch (Exception exc)
                    {
                        LogService.Log(exc);
                    }
                    dbs.Add(new DatabaseInformation(db, title));
                }
            }

            return dbs;
        }

        /// <summary>
        /// اکسترکت اسکریپت‌ها
        /// </summary>
        /// <returns>مسیر فولدر حاوی اسکریپت‌های اکسترکت شده</returns>
        private string ExtractScripts(string filePath)
        {
            LogService.Log(" ExtractScripts");
            
            // A missing archive raises DbScriptFileNotFoundException before any temporary folder
            // exists, so there is nothing to clean up.
            if (!File.Exists(filePath))
            {
                LogService.Log(filePath + " not found");
                throw new DbScriptFileNotFoundException();
            }
            LogService.Log(" ZipHelper");
            var zipHelper = new ICSharpCode.SharpZipLib.ZipHelper();
            LogService.Log(" GetExtractionTempFolder");
            string tempFolderPath = GetExtractionTempFolder();
            // Stored before extraction so UpdateDatabase can delete the whole temporary tree. This
            // holds even when extraction or a later check throws, and even when a subfolder path
            // is returned.
            _extractionFolder = tempFolderPath;
            LogService.Log(" ExtractFilesFromZip");
            zipHelper.ExtractFilesFromZip(filePath, tempFolderPath, "");
            LogService.Log(" GetDirectories-DBObjects");
            // Top-level folder names are compared case-insensitively, and DBObjects wins over
            // SqlScripts when both exist. When either folder is found, it is returned without
            // checking for .sql files.
            if (Directory.GetDirectories(tempFolderPath).Select(p => Path.GetFileName(p).ToLower()).Contains("dbobjects"))
                return Path.Combine(tempFolderPath, "DBObjects");
            LogService.Log(" GetDirectories-SqlScripts");
            if (Directory.GetDirectories(tempFolderPath).Select(p => Path.GetFileName(p).ToLower()).Contains("sqlscripts"))
                return Path.Combine(tempFolderPath, "SqlScripts");
            // Otherwise the extraction root itself is the script folder and must contain at least
            // one .sql file at any depth.
            if (new DirectoryInfo(tempFolderPath).GetFiles("*.sql", SearchOption.AllDirectories).Length == 0)
            {
                LogService.Log("No sql file found in \"" + tempFolderPath + "\"");
                throw new DbScriptEmptyArchiveException();
            }
            LogService.Log("Scripts extracted into '" + tempFolderPath + "'");
            return tempFolderPath;
        }

        /// <summary>
        /// دریافت مسیر فولدر موقت
        /// </summary>
        /// <returns></returns>
        private string GetExtractionTempFolder()
        {
            var result = Path.GetTempPath();
            
            var root = Path.GetPathRoot(result);


            root.Replace(Path.DirectorySeparatorChar.ToString(), "");

            // The folder name joins Nornevel, a 14-digit local timestamp to the second and a
            // non-negative random integer. Two extractions in the same second therefore get
            // different folders unless the random values match.
            var folderPath = Path.Combine(result,
                                          "Nornevel" + DateTime.Now.ToString("yyyyMMddHHmmss") + new Random().Next());

            if (!Directory.Exists(folderPath))
                Directory.CreateDirectory(folderPath);

            return folderPath;
        }

        /// <summary>
        /// محاسبة نسخه پوسته نصب
        /// </summary>
        /// <param name="major"></param>
        /// <param name="minor"></param>
        /// <param name="build"></param>
        public void GetShellVersion(out int major, out int minor, out int build)
        {
            major = 0;
            minor = 0;
            build = 0;
        }

        private IEnumerable<string> InternalRunScript(ScriptEngine engine, string path)
        {
            LogService.Log(" Before Query Run  ");
            // A cancelled engine skips the folder entirely and contributes an empty error list.
            if (engine.Cancelled) return new List<string>();

            engine.ResetFileList();

            if (Directory.Exists(path))
            {
                // Only files directly in the folder are queued, not files in subfolders. A missing
                // folder queues nothing but still returns the engine's error list.
                var files = new DirectoryInfo(path).GetFiles();

                var filesList = new List<string>();
                foreach (FileInfo file in files)
                {
                    // Files with the .SqlEn extension, in any letter case, are skipped. Every
                    // other extension, not only .sql, is passed to the engine.
                    if (string.Compare(Path.GetExtension(file.FullName), ".SqlEn", true) != 0)
                    {
                        filesList.Add(file.FullName);
                        LogService.Log(" Query Run  " + file.FullName);
                    }
                }
                engine.AddFiles(filesList);
                engine.Execute(false, true);
            }

            // Select is lazy, so the names are read when the caller enumerates; UpdateDatabase's
            // AddRange does that at once, before the next folder resets the engine.
            return engine.ErrorList.Select(i => i.FullName);
        }

        /// <summary>
        /// Each Run wrapper maps one fixed subfolder name under the script root. UpdateDatabase
        /// calls them in this order: BeforeInstall, Table, View, Function, StoredProcedure,
        /// Trigger, StaticData, AfterInstall.
        /// </summary>
        private IEnumerable<string> RunAfterInstall(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "AfterInstall"));
        }

        private IEnumerable<string> RunBeforeInstall(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "BeforeInstall"));
        }

        private IEnumerable<string> RunFunction(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "Function"));
        }

        private IEnumerable<string> RunStoredProcedure(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "StoredProcedure"));
        }
        
        private IEnumerable<string> RunTables(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "Table"));
        }

        private IEnumerable<string> RunTrigger(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "Trigger"));
        }

        private IEnumerable<string> RunViews(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "View"));
        }

        private IEnumerable<string> RunStaticData(ScriptEngine engine, string path)
        {
            return InternalRunScript(engine, Path.Combine(path, "StaticData"));
        }

        /// <summary>
        /// Runs all collected failed files again as one batch, without the cancellation check that
        /// InternalRunScript makes. An empty list still calls Execute.
        /// </summary>
        private IEnumerable<string> RunFinalErrors(ScriptEngine engine, List<string> errorFiles)
        {
            engine.ResetFileList();
            engine.AddFiles(errorFiles);
            engine.Execute(false, true);
            return engine.ErrorList.Select(i => i.FullName);
        }

        /// <summary>
        /// بروزرسانی نام شرکت پایگاه داده
        /// </summary>
        public void SetCompanyNames(string dbName, string companyName)
        {
            // The company name is embedded as an escaped literal, e.g. O'Neil becomes 'O''Neil'.
            // If FMK.spSetConfiguration does not exist, the batch does nothing. This uses its own
            // ScriptEngine, outside any update transaction.
            string script = string.Format(@"
                if (object_id('FMK.spSetConfiguration') is not null) 
                begin 
                    Exec [FMK].[spSetConfiguration] 'CompanyName','{0}';
                end;", EscapeLiteral(companyName));

            var se = new ScriptEngine(NORNEVEL_INSTANCE, dbName);

            se.RunScript(script);

            LogService.Log("Company Name Set to " + companyName);

        }

        /// <summary>
        /// بروزرسانی پایگاه‌داده
        /// </summary>
        public void UpdateDatabase(string dbName, string scriptPath, Version version)
        {

            string path = null;
            ScriptEngine se = null;

            try
            {
                LogService.Log("Creating ScriptEngine " + dbName);
                se = new ScriptEngine(NORNEVEL_INSTANCE, dbName);
                LogService.Log("ScriptEngine Created " + dbName);

                // Each line adds the delegate that this instance's event holds at this moment.
                // Handlers subscribed to this instance afterwards never reach the ScriptEngine,
                // and an event with no subscribers adds nothing.
                se.InitRun += EngineInitRun;
                se.NextScriptRunning += EngineNextScriptRunning;
                se.ScriptExecutionSucceeded += EngineScriptExecutionSucceeded;
                se.ScriptExecutionFailed += EngineScriptExecutionFailed;
                se.OperationCanceled += EngineOperationCanceled;
                path = ExtractScripts(scriptPath);
                LogService.Log(" path  dbName " + path + " " + dbName);
                // Set before CorrectUsers so its batch switches to this database. CorrectUsers
                // runs before the transaction scope opens, so its user fixes are not rolled back
                // if the scripts fail.
                _targetDbName = dbName;
                CorrectUsers();
                LogService.Log(" CorrectUsers dbname :" + dbName);

                var errorFiles = new List<string>();
                // RequiresNew starts a fresh ambient transaction regardless of any caller's, with
                // a ten-minute timeout. Leaving the block without reaching Complete rolls back
                // whatever work enlisted in it.
                using (
                    TransactionScope scope = new TransactionScope(TransactionScopeOption.RequiresNew,
                                                                  new TimeSpan(0, 10, 0)))
                {
                    LogService.Log("Running BeforeInstall scripts dbName " +dbName);
                    errorFiles.AddRange(RunBeforeInstall(se, path));
                    LogService.Log("Running Tables scripts " + dbName);
                    errorFiles.AddRange(RunTables(se, path));
                    LogService.Log("Running Views scripts " + dbName);
                    errorFiles.AddRange(RunViews(se, path));
                    LogService.Log("Running Functions scripts " + dbName);
                    errorFiles.AddRange(RunFunction(se, path));
                    LogService.Log("Running StoredProcedures scripts " + dbName);
                    errorFiles.AddRange(RunStoredProcedure(se, path));
                    LogService.Log("Running Triggers scripts " + dbName);
                    errorFiles.AddRange(RunTrigger(se, path));
                    LogService.Log("Running StaticData scripts " + dbName);
                    errorFiles.AddRange(RunStaticData(se, path));
                    LogService.Log("Running AfterInstall scripts " + dbName);
                    errorFiles.AddRange(RunAfterInstall(se, path));
                    LogService.Log("Running FinalErrors scripts " + dbName);
                    // Files that failed in any folder get one more run, so a script that needed an
                    // object created by a later folder can succeed now. The returned list is not
                    // used; failure is judged from ExceptionMessages below.
                    RunFinalErrors(se, errorFiles);
                    LogService.Log("Before Has Eror  " + dbName);

                    // Any message the engine has collected aborts the update before the version is
                    // written and before Complete, so the scope rolls back.
                    if (se.ExceptionMessages.Count > 0)
                    {
                        int i = 0;
                        foreach (var m in se.ExceptionMessages)
                        {
                            LogService.Log("Has Eror " + dbName);
                            LogService.Log((i++).ToString() + ":" + m);
                        }
                        throw new DbScriptUpdateException();
                    }

                    LogService.Log("Set data verstion to '" + version.Major + "." + version.Minor + "." + version.Build +
                                   "'");
                    // The arguments are major, minor and build, then a fixed 0 and 1. For example,
                    // version 2.5.17 produces Exec [FMK].[SpSetVersion] 2, 5, 17, 0, 1.
                    se.RunScript(
                        string.Format("Exec [FMK].[SpSetVersion] {0}, {1}, {2}, {3}, {4}",
                                      version.Major, version.Minor, version.Build, 0, "1"));

                    // Reached only when no exception was thrown and no script message was
                    // recorded; disposing the scope after this commits.
                    scope.Complete();
                    LogService.Log("After Scope Compelete  " + dbName);
                }
            }
            catch (Exception exc)
            {
                LogService.Log(exc);
                // Every failure, including a missing or empty archive, is logged with its details
                // and then replaced by DbScriptUpdateException.
                throw new DbScriptUpdateException();
            }
            finally
            {
                try
                {
                    // The path variable may point to the DBObjects or SqlScripts subfolder, so the
                    // stored root folder is preferred to remove the whole temporary tree. Clearing
                    // the field stops a later call from deleting it again. If extraction never
                    // started, the path is null and nothing is deleted.
                    if (!string.IsNullOrEmpty(_extractionFolder))
                        path = _extractionFolder;
                    _extractionFolder = null;
                    if (!string.IsNullOrEmpty(path))
                    {
                        DirectoryDeleter.DeleteFoldrtWhenUnlocked(path); 
                        LogService.Log("After Delete");
                    }
                }
                catch(Exception exc)
                {
                    LogService.Log("Exception In delete");
                    LogService.Log(exc);
                }
            }
        }
    }
}
