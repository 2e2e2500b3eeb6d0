// Stand-in for SQL Server: the T-SQL statement shapes the project sends (databases, backup/restore, procedures, IF, EXEC); the rest runs as SQL on the database's SQLite file.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace SqlServerStandIn
{
    /// <summary>
    /// Splits each batch with regular expressions and handles the database, backup, restore, login,
    /// procedure, IF and EXEC shapes itself. Anything else is rewritten into SQLite syntax and run
    /// on the current database file. Database and login catalogs are tables in the master file, and
    /// procedures and schemas are tables in each database file. A procedure is stored as text with
    /// its parameter names, and EXEC runs that text through a new Tsql with the parameters bound.
    /// </summary>
    internal class Tsql
    {
        const RegexOptions O = RegexOptions.IgnoreCase | RegexOptions.Singleline;
        const string Name = @"(\[(?:[^\]]|\]\])+\]|[\w#@$]+)";
        const string Value = @"(N?'(?:[^']|'')*'|@\w+)";
        readonly StandInConnection conn;
        readonly Dictionary<string, object> vars;
        DataTable last;
        int rows;

        public Tsql(StandInConnection c, Dictionary<string, object> parameters) { conn = c; vars = parameters; }

        static string Unq(string n)
        {
            n = n.Trim();
            return n.StartsWith("[") ? n.Substring(1, n.Length - 2).Replace("]]", "]") : n;
        }
        static string Lit(string s) { return s.Replace("''", "'"); }
        /// <summary>A string literal's text or a parameter's value.</summary>
        string Val(string v) { return v.StartsWith("@") ? Convert.ToString(vars[v.Substring(1)]) : Lit(v.Substring(v.IndexOf('\'') + 1, v.Length - v.IndexOf('\'') - 2)); }
        static StandInException Err(string m) { return new StandInException(m); }

        public DataTable Batch(string sql, out int affected)
        {
            Run(sql);
            affected = rows;
            return last;
        }

        /// <summary>Splits at ';' outside quotes, brackets, parentheses and BEGIN/CASE…END blocks.</summary>
        static List<KeyValuePair<int, string>> Split(string s)
        {
            var list = new List<KeyValuePair<int, string>>();
            int depth = 0, paren = 0, start = 0;
            for (int i = 0; i < s.Length; i++)
            {
                char ch = s[i];
                if (ch == '\'') { i = s.IndexOf('\'', i + 1); while (i >= 0 && i + 1 < s.Length && s[i + 1] == '\'') i = s.IndexOf('\'', i + 2); if (i < 0) break; }
                else if (ch == '[') { i = s.IndexOf(']', i); if (i < 0) break; }
                else if (ch == '-' && i + 1 < s.Length && s[i + 1] == '-') { i = s.IndexOf('\n', i); if (i < 0) break; }
                else if (ch == '(') paren++;
                else if (ch == ')') paren--;
                else if (char.IsLetter(ch) && (i == 0 || !char.IsLetterOrDigit(s[i - 1]) && s[i - 1] != '_'))
                {
                    var m = Regex.Match(s.Substring(i, Math.Min(24, s.Length - i)), @"^(begin(\s+tran)?|case|end)\b", RegexOptions.IgnoreCase);
                    if (m.Success && !m.Groups[2].Success) depth += m.Value.ToLower() == "end" ? -1 : 1;
                }
                else if (ch == ';' && depth <= 0 && paren <= 0) { list.Add(new KeyValuePair<int, string>(start, s.Substring(start, i - start))); start = i + 1; }
            }
            if (start < s.Length) list.Add(new KeyValuePair<int, string>(start, s.Substring(start)));
            return list.Where(p => Regex.Replace(p.Value, @"--[^\n]*", "").Trim().Length > 0).ToList();
        }

        void Run(string batch)
        {
            if (Regex.IsMatch(batch, @"cursor\s+for\s+select\s+name\s+from\s+sysusers", O)) return; // no database users here, so no orphaned user to fix
            foreach (var part in Split(batch))
            {
                string st = Regex.Replace(part.Value, @"^(\s|--[^\n]*)+", "").TrimEnd();
                if (Regex.IsMatch(st, @"^(create|alter)\s+(proc|procedure|function|view|trigger)\b", O)) { CreateObject(Regex.Replace(batch.Substring(part.Key), @"^(\s|--[^\n]*)+", "").Trim()); return; }
                Statement(st);
            }
        }

        void Statement(string st)
        {
            Match m;
            if ((m = Regex.Match(st, @"^use\s+" + Name + "$", O)).Success) conn.ChangeDatabase(Unq(m.Groups[1].Value));
            else if ((m = Regex.Match(st, @"^begin\s+(.*)\bend$", O)).Success) Run(m.Groups[1].Value);
            else if (Regex.IsMatch(st, @"^(set\s+(nocount|ansi_nulls|quoted_identifier|xact_abort)\b|print\b|begin\s+tran|commit\b|rollback\b)", O)) { }
            else if ((m = Regex.Match(st, @"^if\s+(.*)$", O)).Success) If(m.Groups[1].Value);
            else if ((m = Regex.Match(st, @"^create\s+database\s+" + Name + @"(.*)$", O)).Success) CreateDatabase(Unq(m.Groups[1].Value), m.Groups[2].Value);
            else if ((m = Regex.Match(st, @"^alter\s+database\s+" + Name + @"\s+set\s+(.*)$", O)).Success) AlterDatabase(Unq(m.Groups[1].Value), m.Groups[2].Value.Trim());
            else if ((m = Regex.Match(st, @"^drop\s+database\s+" + Name + "$", O)).Success) DropDatabase(Unq(m.Groups[1].Value));
            else if ((m = Regex.Match(st, @"^backup\s+database\s+" + Name + @"\s+to\s+disk\s*=\s*N?'((?:[^']|'')*)'(.*)$", O)).Success) Backup(Unq(m.Groups[1].Value), Lit(m.Groups[2].Value), m.Groups[3].Value);
            else if ((m = Regex.Match(st, @"^restore\s+filelistonly\s+from\s+disk\s*=\s*" + Value, O)).Success) last = FileList(Val(m.Groups[1].Value));
            else if ((m = Regex.Match(st, @"^restore\s+database\s+" + Name + @"\s+from\s+disk\s*=\s*" + Value + "(.*)$", O)).Success) Restore(Unq(m.Groups[1].Value), Val(m.Groups[2].Value), m.Groups[3].Value);
            else if ((m = Regex.Match(st, @"^create\s+schema\s+" + Name, O)).Success) Sql("INSERT INTO [sys.schemas] VALUES (@p0)", "There is already an object named '{0}' in the database.", Unq(m.Groups[1].Value));
            else if ((m = Regex.Match(st, @"^drop\s+(proc|procedure|function|view)\s+" + Name + @"(\s*\.\s*" + Name + ")?$", O)).Success) { if (Server.Exec(conn.Inner, "DELETE FROM [sys.objects] WHERE name = @p0", ObjName(m.Groups[2].Value + m.Groups[3].Value)) == 0) throw Err("Cannot drop the procedure '" + ObjName(m.Groups[2].Value + m.Groups[3].Value) + "', because it does not exist or you do not have permission."); }
            else if ((m = Regex.Match(st, @"^create\s+login\s+" + Name + @"\s+with\s+password\s*=\s*N?'((?:[^']|'')*)'", O)).Success) Master(c => Sql(c, "INSERT INTO [sys.syslogins](name, password) VALUES (@p0, @p1)", "The server principal '{0}' already exists.", Unq(m.Groups[1].Value), Lit(m.Groups[2].Value)));
            else if ((m = Regex.Match(st, @"^alter\s+login\s+" + Name + @"\s+(enable|disable)$", O)).Success) Master(c => { if (Server.Exec(c, "UPDATE [sys.syslogins] SET is_disabled = @p1 WHERE name = @p0", Unq(m.Groups[1].Value), m.Groups[2].Value.ToLower() == "disable" ? 1 : 0) == 0) throw Err("Cannot alter the login '" + Unq(m.Groups[1].Value) + "', because it does not exist or you do not have permission."); });
            else if ((m = Regex.Match(st, @"^exec(?:ute)?\s*\(\s*N?'((?:[^']|'')*)'\s*\)$", O)).Success) Run(Lit(m.Groups[1].Value));
            else if ((m = Regex.Match(st, @"^exec(?:ute)?\s+(?:@\w+\s*=\s*)?((?:" + Name + @"\s*\.\s*){0,2}" + Name + @")\s*(.*)$", O)).Success) Exec(ObjName(m.Groups[1].Value), Args(m.Groups[m.Groups.Count - 1].Value));
            else Generic(st);
        }

        /// <summary>"[FMK].[sp]" → "FMK.sp", "dbo.x" → "x", "master.sys.xp" → "sys.xp".</summary>
        static string ObjName(string n)
        {
            var parts = Regex.Matches(n, Name).Cast<Match>().Select(x => Unq(x.Value)).ToList();
            if (parts.Count == 3) parts.RemoveAt(0);
            if (parts.Count == 2 && parts[0].Equals("dbo", StringComparison.OrdinalIgnoreCase)) parts.RemoveAt(0);
            return string.Join(".", parts);
        }

        static List<KeyValuePair<string, object>> Args(string s)
        {
            var list = new List<KeyValuePair<string, object>>();
            foreach (Match a in Regex.Matches(s, @"\s*(?:@(\w+)\s*=\s*)?(N?'(?:[^']|'')*'|@\w+|[-\d.]+|null|\w+)\s*(?:,|$)", O))
            {
                string v = a.Groups[2].Value; object val;
                if (v.StartsWith("'") || v.StartsWith("N'")) val = Lit(v.Substring(v.IndexOf('\'') + 1, v.Length - v.IndexOf('\'') - 2));
                else if (v.Equals("null", StringComparison.OrdinalIgnoreCase)) val = DBNull.Value;
                else if (v.StartsWith("@")) val = "@" + v.Substring(1);
                else { long l; decimal d; val = long.TryParse(v, out l) ? (object)l : decimal.TryParse(v, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture, out d) ? (object)d : v; }
                list.Add(new KeyValuePair<string, object>(a.Groups[1].Success ? a.Groups[1].Value : null, val));
            }
            return list;
        }

        void Exec(string name, List<KeyValuePair<string, object>> args)
        {
            for (int i = 0; i < args.Count; i++)
            {
                var s = args[i].Value as string;
                if (s != null && s.StartsWith("@") && vars.ContainsKey(s.Substring(1))) args[i] = new KeyValuePair<string, object>(args[i].Key, vars[s.Substring(1)]);
            }
            Func<string, int, object> arg = (n, i) => { var a = args.FirstOrDefault(x => n.Equals(x.Key, StringComparison.OrdinalIgnoreCase)); return a.Key != null ? a.Value : i < args.Count && args[i].Key == null ? args[i].Value : null; };
            string bare = name.Contains('.') ? name.Substring(name.LastIndexOf('.') + 1) : name;
            switch (bare.ToLower())
            {
                case "cleardbusers": Server.KillSessions(Convert.ToString(arg("dbname", 0)), conn); return;
                // Only the property's name and value are kept. The level arguments, which in SQL
                // Server attach the property to a schema, table or column, are ignored.
                case "sp_addextendedproperty": Server.Exec(conn.Inner, "INSERT INTO [sys.extended_properties](name, value) VALUES (@p0, @p1)", arg("name", 0), arg("value", 1)); return;
                case "sp_addsrvrolemember":
                    Master(c => { if (Server.Exec(c, "UPDATE [sys.syslogins] SET roles = roles || ' ' || @p1 WHERE name = @p0", arg("loginame", 0), arg("rolename", 1)) == 0) throw Err("'" + arg("loginame", 0) + "' is not a valid login or you do not have permission."); });
                    return;
                case "xp_dirtree": last = DirTree(Convert.ToString(arg("path", 0)), args.Count > 2 && Convert.ToInt64(args[2].Value) == 1); return;
            }
            var t = Server.Query(conn.Inner, "SELECT params, body FROM [sys.objects] WHERE name = @p0 AND type = 'P'", name);
            if (t.Rows.Count == 0) throw Err("Could not find stored procedure '" + name + "'.");
            var pars = ((string)t.Rows[0][0]).Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            var inner = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            // A parameter the call leaves out becomes NULL here. SQL Server would instead use the
            // parameter's declared default or raise an error, and this stub never reads declared
            // defaults or types.
            for (int i = 0; i < pars.Length; i++) inner[pars[i]] = arg(pars[i], i) ?? DBNull.Value;
            var sub = new Tsql(conn, inner);
            sub.Run((string)t.Rows[0][1]);
            last = sub.last ?? last; rows = sub.rows;
        }

        /// <summary>CREATE PROCEDURE name @a type, @b type AS body: kept in sys.objects, run by EXEC with its parameters bound.</summary>
        void CreateObject(string text)
        {
            var m = Regex.Match(text, @"^(create|alter)\s+(proc|procedure|function|view|trigger)\s+((?:" + Name + @"\s*\.\s*)?" + Name + @")(.*?)\bas\b(.*)$", O);
            if (!m.Success) throw Err("Incorrect syntax near '" + text.Split(' ').Take(3).LastOrDefault() + "'.");
            string name = ObjName(m.Groups[3].Value), kind = m.Groups[2].Value.ToLower();
            // Functions and triggers are only recorded in sys.objects. EXEC looks up type P alone,
            // and no trigger ever fires on data changes as it would in SQL Server.
            string type = kind.StartsWith("proc") ? "P" : kind == "function" ? "FN" : kind == "view" ? "V" : "TR";
            var pars = Regex.Matches(m.Groups[6].Value, @"@(\w+)").Cast<Match>().Select(x => x.Groups[1].Value);
            string body = Regex.Replace(m.Groups[7].Value.Trim(), @"^begin\b(.*)\bend\s*;?$", "$1", O);
            if (type == "V") Generic("CREATE VIEW " + name + " AS " + body);
            Sql("INSERT " + (m.Groups[1].Value.ToLower() == "alter" ? "OR REPLACE " : "") + "INTO [sys.objects](name, type, params, body) VALUES (@p0, @p1, @p2, @p3)", "There is already an object named '{0}' in the database.", name, type, string.Join(",", pars), body);
        }

        void If(string rest)
        {
            int i = 0;
            bool value = Condition(rest, ref i);
            string body = rest.Substring(i).Trim();
            // IF cond stmt ELSE stmt is not sent by the project; the body is the statement (or BEGIN…END block) after the condition
            if (value) Run(body);
        }

        bool Condition(string s, ref int i)
        {
            Skip(s, ref i);
            if (Word(s, ref i, "not")) return !Condition(s, ref i);
            if (Word(s, ref i, "exists"))
            {
                string q = Paren(s, ref i);
                var t = Select(q);
                return t != null && t.Rows.Count > 0;
            }
            Match m = Regex.Match(s.Substring(i), @"^(object_id|schema_id|db_id)\s*", O);
            if (m.Success)
            {
                i += m.Length;
                string a = Paren(s, ref i).Trim();
                var name = Lit(Regex.Match(a, @"N?'((?:[^']|'')*)'").Groups[1].Value);
                bool exists = m.Groups[1].Value.ToLower() == "object_id" ? ObjectExists(name) : m.Groups[1].Value.ToLower() == "db_id" ? Server.FileOf(name) != null
                    : Server.Query(conn.Inner, "SELECT 1 FROM [sys.schemas] WHERE name = @p0", Unq(name)).Rows.Count > 0;
                Skip(s, ref i);
                var isn = Regex.Match(s.Substring(i), @"^is\s+(not\s+)?null\b", O);
                if (!isn.Success) throw Err("Incorrect syntax near '" + m.Groups[1].Value + "'.");
                i += isn.Length;
                return isn.Groups[1].Success ? exists : !exists;
            }
            if (i < s.Length && s[i] == '(')
            {
                string inner = Paren(s, ref i); int j = 0;
                return Condition(inner, ref j);
            }
            throw Err("Incorrect syntax near 'IF'.");
        }

        static void Skip(string s, ref int i) { while (i < s.Length && char.IsWhiteSpace(s[i])) i++; }
        static bool Word(string s, ref int i, string w)
        {
            Skip(s, ref i);
            var m = Regex.Match(s.Substring(i), "^" + w + @"\b", O);
            if (m.Success) i += m.Length;
            return m.Success;
        }
        static string Paren(string s, ref int i)
        {
            Skip(s, ref i);
            int depth = 0, start = i + 1;
            for (; i < s.Length; i++)
            {
                if (s[i] == '\'') i = s.IndexOf('\'', i + 1);
                else if (s[i] == '(') depth++;
                else if (s[i] == ')' && --depth == 0) { i++; return s.Substring(start, i - start - 1); }
            }
            throw Err("Incorrect syntax near '('.");
        }

        bool ObjectExists(string name)
        {
            var parts = Regex.Matches(name, Name).Cast<Match>().Select(x => Unq(x.Value)).ToList();
            string db = parts.Count == 3 ? parts[0] : null, obj = ObjName(name);
            if (db != null && !db.Equals(conn.Database, StringComparison.OrdinalIgnoreCase))
            {
                var f = Server.FileOf(db);
                if (f == null) return false;
                using (var c = Server.OpenFile(f)) return Exists(c, obj);
            }
            return Exists(conn.Inner, obj);
        }
        static bool Exists(SqliteConnection c, string obj)
        {
            return Server.Query(c, "SELECT 1 FROM [sys.objects] WHERE name = @p0 UNION SELECT 1 FROM sqlite_master WHERE name = @p0 COLLATE NOCASE", obj).Rows.Count > 0;
        }

        DataTable Select(string q)
        {
            var saved = last; last = null;
            Generic(q.Trim());
            var t = last; last = saved;
            return t;
        }

        /// <summary>Plain SQL: schema names become part of the table name ([FMK].[X] → [FMK.X]), db.schema.x attaches that database's file, TOP n becomes LIMIT n.</summary>
        void Generic(string st)
        {
            var attach = new List<string>();
            var sb = new StringBuilder();
            var segs = Regex.Split(st, @"(N?'(?:[^']|'')*')");
            var schemas = new HashSet<string>(Server.Query(conn.Inner, "SELECT name FROM [sys.schemas]").Rows.Cast<DataRow>().Select(r => (string)r[0]), StringComparer.OrdinalIgnoreCase);
            string top = null;
            for (int k = 0; k < segs.Length; k++)
            {
                string s = segs[k];
                if (k % 2 == 1) { sb.Append(s.StartsWith("N") ? s.Substring(1) : s); continue; }
                s = Regex.Replace(s, Name + @"\s*\.\s*" + Name + @"(?:\s*\.\s*" + Name + ")?", x =>
                {
                    string a = Unq(x.Groups[1].Value), b = Unq(x.Groups[2].Value);
                    if (x.Groups[3].Success)
                    {
                        string c = Unq(x.Groups[3].Value), obj = b.Equals("dbo", StringComparison.OrdinalIgnoreCase) ? c : b + "." + c;
                        if (a.Equals(conn.Database, StringComparison.OrdinalIgnoreCase)) return "[" + obj + "]";
                        if (!attach.Contains(a, StringComparer.OrdinalIgnoreCase)) attach.Add(a);
                        return "[" + a + "].[" + obj + "]";
                    }
                    if (a.Equals("dbo", StringComparison.OrdinalIgnoreCase)) return "[" + b + "]";
                    return schemas.Contains(a) ? "[" + a + "." + b + "]" : x.Value;
                });
                s = Regex.Replace(s, @"\(\s*max\s*\)", "", O);
                s = Regex.Replace(s, @"\bgetdate\s*\(\s*\)", "CURRENT_TIMESTAMP", O);
                s = Regex.Replace(s, @"\bisnull\s*\(", "IFNULL(", O);
                s = Regex.Replace(s, @"^(\s*select\s+)top\s*\(?\s*(\d+)\s*\)?", x => { top = x.Groups[2].Value; return x.Groups[1].Value; }, O);
                sb.Append(s);
            }
            string sql = sb.ToString() + (top != null ? " LIMIT " + top : "");
            foreach (var a in attach)
            {
                var f = Server.FileOf(a);
                if (f == null) throw Err("Database '" + a + "' does not exist. Make sure that the name is entered correctly.");
                Server.Exec(conn.Inner, "ATTACH DATABASE @p0 AS [" + a.Replace("]", "]]") + "]", f);
            }
            try
            {
                using (var cmd = conn.Inner.CreateCommand())
                {
                    cmd.CommandText = sql;
                    foreach (var v in vars) if (Regex.IsMatch(sql, "@" + v.Key + @"\b", RegexOptions.IgnoreCase)) cmd.Parameters.AddWithValue("@" + v.Key, v.Value);
                    using (var r = cmd.ExecuteReader())
                    {
                        var t = Server.Load(r);
                        if (t != null) last = t; else rows = Math.Max(r.RecordsAffected, 0);
                    }
                }
            }
            catch (SqliteException e)
            {
                var no = Regex.Match(e.Message, @"no such table: (\S+)");
                // Only a missing table is turned into SQL Server's message. Every other SQLite
                // error keeps SQLite's own text.
                throw Err(no.Success ? "Invalid object name '" + no.Groups[1].Value + "'." : e.Message);
            }
            finally { foreach (var a in attach) Server.Exec(conn.Inner, "DETACH DATABASE [" + a.Replace("]", "]]") + "]"); }
        }

        void Sql(string sql, string duplicate, params object[] args) { Sql(conn.Inner, sql, duplicate, args); }
        static void Sql(SqliteConnection c, string sql, string duplicate, params object[] args)
        {
            try { Server.Exec(c, sql, args); }
            catch (SqliteException e) when (e.Message.Contains("UNIQUE") || e.Message.Contains("unique")) { throw Err(string.Format(duplicate, args)); }
        }
        static void Master(Action<SqliteConnection> a) { using (var c = Server.OpenFile(Server.MasterFile)) a(c); }

        string Need(string db)
        {
            var f = Server.FileOf(db);
            if (f == null) throw Err("Database '" + db + "' does not exist. Make sure that the name is entered correctly.");
            return f;
        }

        static void CheckFolder(string file)
        {
            if (!Directory.Exists(Path.GetDirectoryName(file)))
                throw Err("Directory lookup for the file \"" + file + "\" failed with the operating system error 3(The system cannot find the path specified.).");
        }

        void CreateDatabase(string db, string options)
        {
            var files = Regex.Matches(options, @"filename\s*=\s*N?'((?:[^']|'')*)'", O).Cast<Match>().Select(x => Lit(x.Groups[1].Value)).ToList();
            string data = files.Count > 0 ? files[0] : Path.Combine(Server.DataFolder, db + ".mdf");
            string log = files.Count > 1 ? files[1] : Path.ChangeExtension(data, null) + "_log.ldf";
            if (Server.FileOf(db) != null) throw Err("Database '" + db + "' already exists. Choose a different database name.");
            CheckFolder(data); CheckFolder(log);
            Master(c =>
            {
                var used = Server.Query(c, "SELECT name FROM [sys.databases] WHERE filename = @p0 OR logfile = @p0 OR filename = @p1 OR logfile = @p1", data, log);
                if (used.Rows.Count > 0 || File.Exists(data)) throw Err("Cannot create file '" + data + "' because it already exists. Change the file path or the file name, and retry the operation. CREATE DATABASE failed. Some file names listed could not be created. Check related errors.");
                Server.Create(data);
                // The log file is created empty and is never written, whereas SQL Server keeps the
                // transaction log in it.
                File.WriteAllBytes(log, new byte[0]);
                Server.Exec(c, "INSERT INTO [sys.databases](name, filename, logfile) VALUES (@p0, @p1, @p2)", db, data, log);
            });
        }

        void AlterDatabase(string db, string set)
        {
            Need(db);
            // Any word after RECOVERY is accepted and stored in upper case, where SQL Server
            // allows only FULL, BULK_LOGGED or SIMPLE.
            var m = Regex.Match(set, @"^(recovery\s+(\w+)|(single_user|multi_user|restricted_user)(\s+with\s+rollback\s+immediate)?|(online|offline))\s*$", O);
            if (!m.Success) throw Err("Incorrect syntax near '" + set + "'.");
            if (m.Groups[4].Success || m.Groups[5].Value.ToLower() == "offline") Server.KillSessions(db, conn);
            else if (m.Groups[3].Value.ToLower() == "single_user" && Server.InUse(db, conn)) throw Err("ALTER DATABASE failed because a lock could not be placed on database '" + db + "'. Try again later.");
            string col = m.Groups[2].Success ? "recovery_model_desc" : m.Groups[3].Success ? "user_access_desc" : "state_desc";
            string val = (m.Groups[2].Success ? m.Groups[2].Value : m.Groups[3].Success ? m.Groups[3].Value : m.Groups[5].Value).ToUpper();
            Master(c => Server.Exec(c, "UPDATE [sys.databases] SET " + col + " = @p1 WHERE name = @p0", db, val));
        }

        void DropDatabase(string db)
        {
            if (db.Equals("master", StringComparison.OrdinalIgnoreCase)) throw Err("Cannot drop the database 'master' because it is a system database.");
            Need(db);
            if (Server.InUse(db, conn)) throw Err("Cannot drop database \"" + db + "\" because it is currently in use.");
            Master(c =>
            {
                var t = Server.Query(c, "SELECT filename, logfile FROM [sys.databases] WHERE name = @p0", db);
                foreach (var f in t.Rows[0].ItemArray.OfType<string>()) File.Delete(f);
                Server.Exec(c, "DELETE FROM [sys.databases] WHERE name = @p0", db);
            });
        }

        /// <summary>A backup is a copy of the database file with a [backup.files] table naming its files (logical name, path, type) and the set's name.</summary>
        void Backup(string db, string disk, string with)
        {
            string file = Need(db);
            if (!Directory.Exists(Path.GetDirectoryName(disk))) throw Err("Cannot open backup device '" + disk + "'. Operating system error 3(The system cannot find the path specified.). BACKUP DATABASE is terminating abnormally.");
            if (File.Exists(disk) && !Regex.IsMatch(with, @"\binit\b", O)) File.Delete(disk); // one backup set per file here: NOINIT keeps only the newest
            string log = null;
            Master(c => log = (string)Server.Query(c, "SELECT logfile FROM [sys.databases] WHERE name = @p0", db).Rows[0][0]);
            // WITH options other than NAME and INIT, such as DIFFERENTIAL or COMPRESSION, are
            // ignored, so every backup is a plain full copy of the data file.
            File.Copy(file, disk, true);
            var name = Regex.Match(with, @"\bname\s*=\s*N?'((?:[^']|'')*)'", O);
            using (var c = Server.OpenFile(disk))
            {
                Server.Exec(c, "CREATE TABLE [backup.files](LogicalName TEXT, PhysicalName TEXT, Type TEXT, BackupName TEXT, DatabaseName TEXT)");
                Server.Exec(c, "INSERT INTO [backup.files] VALUES (@p0, @p1, 'D', @p3, @p4), (@p2, @p5, 'L', @p3, @p4)", db + "_data", file, db + "_log", name.Success ? Lit(name.Groups[1].Value) : "", db, log);
            }
        }

        static DataTable FileList(string disk)
        {
            if (!File.Exists(disk)) throw Err("Cannot open backup device '" + disk + "'. Operating system error 2(The system cannot find the file specified.).");
            try { using (var c = Server.OpenFile(disk)) return Server.Query(c, "SELECT LogicalName, PhysicalName, Type FROM [backup.files]"); }
            catch (SqliteException) { throw Err("The media family on device '" + disk + "' is incorrectly formed. SQL Server cannot process this media family."); }
        }

        void Restore(string db, string disk, string with)
        {
            var list = FileList(disk);
            var moves = Regex.Matches(with, @"move\s+" + Value + @"\s+to\s+" + Value, O).Cast<Match>().ToDictionary(x => Val(x.Groups[1].Value), x => Val(x.Groups[2].Value), StringComparer.OrdinalIgnoreCase);
            Func<string, string> target = type => { var r = list.Rows.Cast<DataRow>().First(x => (string)x["Type"] == type); string p; return moves.TryGetValue((string)r["LogicalName"], out p) ? p : (string)r["PhysicalName"]; };
            string data = target("D"), log = target("L");
            bool exists = Server.FileOf(db) != null;
            if (exists && !Regex.IsMatch(with, @"\breplace\b", O)) throw Err("The backup set holds a backup of a database other than the existing '" + db + "' database. RESTORE DATABASE is terminating abnormally.");
            CheckFolder(data); CheckFolder(log);
            Master(c =>
            {
                foreach (var f in new[] { data, log })
                {
                    var other = Server.Query(c, "SELECT name FROM [sys.databases] WHERE (filename = @p0 OR logfile = @p0) AND name <> @p1", f, db);
                    if (other.Rows.Count > 0) throw Err("The file '" + f + "' cannot be overwritten.  It is being used by database '" + other.Rows[0][0] + "'. File '" + Path.GetFileNameWithoutExtension(f) + "' cannot be restored to '" + f + "'. Use WITH MOVE to identify a valid location for the file.");
                }
                if (exists)
                {
                    if (Server.InUse(db, conn)) throw Err("Exclusive access could not be obtained because the database is in use.");
                    foreach (var f in Server.Query(c, "SELECT filename, logfile FROM [sys.databases] WHERE name = @p0", db).Rows[0].ItemArray.OfType<string>()) File.Delete(f);
                }
                File.Copy(disk, data, true);
                using (var d = Server.OpenFile(data)) Server.Exec(d, "DROP TABLE [backup.files]");
                File.WriteAllBytes(log, new byte[0]);
                Server.Exec(c, "INSERT OR REPLACE INTO [sys.databases](name, filename, logfile) VALUES (@p0, @p1, @p2)", db, data, log);
            });
        }

        static DataTable DirTree(string path, bool files)
        {
            var t = new DataTable();
            t.Columns.Add("subdirectory"); t.Columns.Add("depth", typeof(int)); t.Columns.Add("file", typeof(int));
            if (!Directory.Exists(path)) return t;
            // Lists only the folder's direct children, each at depth 1, whatever depth argument is
            // given. In SQL Server a depth of 0 makes xp_dirtree walk all subfolders.
            foreach (var d in Directory.GetDirectories(path).OrderBy(x => x)) t.Rows.Add(Path.GetFileName(d), 1, 0);
            if (files) foreach (var f in Directory.GetFiles(path).OrderBy(x => x)) t.Rows.Add(Path.GetFileName(f), 1, 1);
            return t;
        }
    }
}
