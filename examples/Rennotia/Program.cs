/*
 * Demo host that acts as the shell for the RENNOTIA modules: it rebuilds the company database with
 * sample rows, registers itself as the shell service, sets the current user and a granted key, and
 * adds a to-do sheet. It then runs every component initializer in ComponentInitializer's assembly
 * that is tagged for the chosen edition, with its start-up jobs and permitted actions. Afterwards
 * it exercises a settings page, the wrong-date correction, the account-deleting handler and two
 * message catalogues, printing each result. The form's message loop runs only with /ui.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.Common;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using RENNOTIA.Accounting.AccountManagement.Common;
using RENNOTIA.Accounting.General.Common;
using RENNOTIA.Accounting.General.UI;
using RENNOTIA.Accounting.VoucherManagement.Controls;
using RENNOTIA.DbScriptEngine;
using RENNOTIA.Framework.Association;
using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.Configuration;
using RENNOTIA.Framework.DAL;
using RENNOTIA.Framework.Eventing;
using RENNOTIA.Framework.Security;
using RENNOTIA.Framework.Service;
using RENNOTIA.Framework.ToDoList;
using RENNOTIA.Framework.UI;
using RENNOTIA.General.Review.Common;
using RENNOTIA.General.ToDoList.UI;
using RENNOTIA.General.UpdateDate1400.Common;
using SMO;

namespace RennotiaExample
{
    /// <summary>The shell's part: the main window, the edition's component initializers, the start-up jobs, the settings host and the account events.</summary>
    class Program : Form, IShellService
    {
        readonly Panel mainArea = new Panel { Dock = DockStyle.Fill };

        Program() { Text = "RENNOTIA"; Width = 1000; Height = 700; Controls.Add(mainArea); }

        public void ShowControlInMainArea(Control control)
        {
            // Clearing first keeps exactly one control in the area, replacing whatever was shown
            // before.
            mainArea.Controls.Clear();
            control.Dock = DockStyle.Fill;
            mainArea.Controls.Add(control);
            Console.WriteLine("main area shows " + control.GetType().Name + " (" + control.Text + ")");
        }

        [STAThread]
        static void Main(string[] args)
        {
            // Only an argument exactly equal to /BasicPOS selects that edition, so /basicpos still
            // gives Core2Client.
            var edition = args.Contains("/BasicPOS") ? AssociationType.BasicPOS : AssociationType.Core2Client;
            // The database is rebuilt before any service is used, since the later steps read and
            // change its rows.
            PrepareDatabase();
            var shell = new Program();
            ServiceManager.ShellService = shell;
            SecurityService.CurrentUser = "admin";
            SecurityService.GrantedKeys.Add("General.ToDoList.ToDoList");
            ToDoListService.AddToDoSheet(typeof(WrongDatesSheet));
            // The user-level value is stored before the initializers run, so the printout in the
            // loop can show it beside the application-level value.
            if (args.Contains("/ShowToDoList"))
                ServiceFactory.Create<IConfigurationService>().SaveUserConfigurationValue("ShowToDoListOnStartup", "True", SecurityService.CurrentUser);

            // the edition's initializers of the to-do list component
            foreach (var type in typeof(ComponentInitializer).Assembly.GetTypes().Where(t => typeof(ComponentInitializerBase).IsAssignableFrom(t)
                && t.GetCustomAttributes(typeof(AssociationAttribute), false).Cast<AssociationAttribute>().Any(a => a.AssociationType == edition)))
            {
                var initializer = (ComponentInitializerBase)Activator.CreateInstance(type);
                initializer.Initialize();
                Console.WriteLine(edition + ": " + type.Name + " " + initializer.ComponentInfo.TitleEnglish);
                Console.WriteLine("  links: " + string.Join(", ", SubSystem.Reports.UILists.Select(l => l.Name + "@" + l.Order)));
                Console.WriteLine("  logical resources: " + string.Join(", ", SubSystem.Reports.LogicalResources.Select(r => r.Name)));
                Console.WriteLine("  ShowToDoListOnStartup = " + ConfigurationService.GetConfigurationValue("ShowToDoListOnStartup") + " (stored for " + SecurityService.CurrentUser + ": "
                    + ServiceFactory.Create<IConfigurationService>().GetUserConfigurationValue("ShowToDoListOnStartup", SecurityService.CurrentUser) + ")");
                Console.WriteLine("  start-up jobs run: " + JobQueueService.RunJobs());
                foreach (var action in initializer.EntityActions)
                {
                    Console.WriteLine("  action " + action.Name + " (" + action.TitleEnglish + ", key " + action.SecurityKey + ")");
                    // Actions whose key the current user lacks are listed but not executed; each
                    // permitted one runs with a null argument.
                    if (SecurityService.HasAccess(action.SecurityKey.Key)) action.Execute(null);
                }
            }

            // the settings host
            var page = new VoucherConfigurations();
            // A negative OrderInSetting marks the page as hidden, and then it is neither built nor
            // loaded.
            Console.WriteLine("settings page " + page.TitlePersian.Trim() + ": OrderInSetting " + page.OrderInSetting + (page.OrderInSetting < 0 ? " (hidden: AccountManagement not licensed)" : ""));
            if (page.OrderInSetting >= 0)
            {
                page.InitializeUI();
                // Load and save run after InitializeUI and round-trip the application-level
                // settings through the page's ViewPresenter.
                ConfigurationService.LoadApplicationLevelConfigurations(page.ViewPresenter);
                ConfigurationService.SaveApplicationLevelConfigurations(page.ViewPresenter);
            }

            // UpdateDate1400
            var business = ServiceFactory.Create<IItemWithWrongDateBusiness>();
            var items = business.FetchAllItems().ItemWithWrongDate;
            foreach (var row in items)
                Console.WriteLine("wrong date: " + row.Title + " " + row.HeaderNumber + " " + row.Date.ToShortDateString() + " -> " + row.NewDate.ToShortDateString());
            // Traced through DsItemWithWrongDateBaseDAO.Update, the one sample row sets
            // Invoice.InvoiceDate to its NewDate where ID is 1 and then deletes the list entry
            // with DummyID 1, so the invoice printout shows the new date and the final count would
            // be 0.
            business.Update(items.ToArray());
            foreach (DataRow row in DatabaseHelper.GetDataTable("SELECT ID, Number, InvoiceDate FROM Invoice", null).Rows)
                Console.WriteLine("invoice " + row["Number"] + " date now " + Convert.ToDateTime(row["InvoiceDate"]).ToShortDateString());
            Console.WriteLine("items still listed with wrong dates: " + business.FetchAllItems().ItemWithWrongDate.Rows.Count);

            // the account-deleting event
            var accounts = new DsAccount();
            var account = accounts.Account.NewRow();
            // Account 12 is the ID saved as AccountAnalysisSl in PrepareDatabase, so the printout
            // shows what the deleting handler does to a setting that names the account.
            account.ID = 12; account.Title = "تحليل"; account.FullCode = "1105";
            accounts.Account.Rows.Add(account);
            // Only the handler is called, with a null sender; no row is deleted from the database
            // here.
            ServiceFactory.Create<IAccountingGeneralService>().BeforeDeleteingAccountHandler(null, new EntityEventArgs<DsAccount>(accounts));
            Console.WriteLine("after deleting account 12: AccountAnalysisSl = '" + ConfigurationService.GetConfigurationValue("AccountAnalysisSl") + "'");

            // message catalogues
            foreach (var message in new ControlsMessages().GetMessages().Concat(new RENNOTIA.Accounting.General.Business.BusinessMessages().GetMessages()))
                Console.WriteLine("message " + message.Key + ": " + message.Value.UITitle);

            if (args.Contains("/ui")) Application.Run(shell);
        }

        /// <summary>The company database of this example, made afresh as DatabaseSetup makes one (DbScriptEngine with its scripts), then the
        /// sample rows: a setting, accounts, an invoice with a wrong date and its entry in the list of wrong dates. The accounts and invoices
        /// tables belong to accounting modules that are not here, so the example makes them too.</summary>
        static void PrepareDatabase()
        {
            // The database name is the Initial Catalog of the configured connection string, so
            // that string must name one.
            string database = (string)new DbConnectionStringBuilder { ConnectionString = ConfigurationManager.ConnectionStrings[DatabaseHelper.ConnectionStringName].ConnectionString }["Initial Catalog"];
            // The check and the drop run on master because SQL Server cannot drop a database that
            // a session is using.
            using (var master = ScriptEngine.CreateConnection(".", "master", null, null, null))
            {
                master.Open();
                // The name is a parameter in the existence check but is quoted into DROP DATABASE,
                // where an identifier cannot be a parameter; an existing database is dropped so
                // each run starts from scratch.
                if (Convert.ToInt32(Command(master, "SELECT COUNT(*) FROM sys.databases WHERE name = @p0", database).ExecuteScalar()) > 0)
                    Command(master, "DROP DATABASE " + DatabaseHelper.QuoteName(database)).ExecuteNonQuery();
            }
            var engine = new DbScriptEngine();
            engine.CreateDatabase(database, SqlServerStandIn.Server.DataFolder);
            engine.UpdateDatabase(database, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DbScriptEngine.SCRIPT_FILE_NAME), new Version(1, 0, 0));
            engine.SetCompanyNames(database, "RENNOTIA example");

            // AccountAnalysisSl is saved as 12, the ID of the account that Main later passes to
            // the deleting handler.
            new ConfigurationService().SaveConfigurations(new Dictionary<string, string> { { "AccountAnalysisSl", "12" } });
            Run("CREATE SCHEMA ACC");
            Run("CREATE TABLE [ACC].[Account] (ID int, Title nvarchar(100), FullCode nvarchar(50), [Level] int, HasDL bit)");
            Run("INSERT INTO [ACC].[Account] (ID, Title, FullCode, [Level], HasDL) VALUES (@p0, @p1, @p2, @p3, @p4)", 11, "فروش كالا", "6101", 3, false);
            Run("INSERT INTO [ACC].[Account] (ID, Title, FullCode, [Level], HasDL) VALUES (@p0, @p1, @p2, @p3, @p4)", 12, "تحليل", "1105", 3, true);
            Run("CREATE TABLE Invoice (ID int, Number nvarchar(20), InvoiceDate datetime)");
            // Invoice 1 carries the date that the list entry below calls wrong; the entry's
            // TableName, FieldName, IDName and ItemID point Update at this row and column.
            Run("INSERT INTO Invoice (ID, Number, InvoiceDate) VALUES (@p0, @p1, @p2)", 1, "1400-17", new DateTime(2020, 3, 21));
            // ItemWithWrongDate is not created in this method, so it has to exist already when
            // this insert runs; DummyID 1 is the key by which the entry is later deleted.
            Run("INSERT INTO ItemWithWrongDate (DummyID, Title, HeaderNumber, [Date], ShouldAdd, FieldName, TableName, NewDate, ItemID, IDName) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)",
                1, "فاكتور فروش", "1400-17", new DateTime(2020, 3, 21), true, "InvoiceDate", "Invoice", new DateTime(2021, 3, 21), 1, "ID");
        }

        static DbCommand Command(DbConnection connection, string sql, params object[] values)
        {
            var command = connection.CreateCommand();
            command.CommandText = sql;
            for (int i = 0; i < values.Length; i++)
            {
                var parameter = command.CreateParameter();
                parameter.ParameterName = "@p" + i;
                parameter.Value = values[i];
                command.Parameters.Add(parameter);
            }
            return command;
        }

        static void Run(string sql, params object[] values)
        {
            DatabaseHelper.ExecuteNonQuery(sql, values.Select((v, i) => new { v, i }).ToDictionary(p => "p" + p.i, p => p.v));
        }
    }

    /// <summary>A to-do sheet: the items whose dates UpdateDate1400 will correct.</summary>
    public class WrongDatesSheet : ReviewSheet
    {
        protected override string SheetTitlePersian { get { return "اقلام با تاريخ نادرست"; } }
        protected override string SheetTitleEnglish { get { return "Items with wrong dates"; } }
        public override string IDColumnName { get { return ItemWithWrongDateDataTable.DummyIDColumnName; } }
        public override string TitleColumnName { get { return ItemWithWrongDateDataTable.TitleColumnName; } }
        /// <summary>
        /// Columns come from a fresh ItemWithWrongDateDataTable, so the sheet shows whatever
        /// columns that table defines.
        /// </summary>
        public override void GetColumns(List<ColumnInfo> columns) { columns.AddRange(new ItemWithWrongDateDataTable().GetColumns()); }
        /// <summary>
        /// Parameters are ignored and each call fetches the whole list again, so entries removed by
        /// Update no longer appear.
        /// </summary>
        public override DataTable GetData(Dictionary<string, object> parameters) { return ServiceFactory.Create<IItemWithWrongDateBusiness>().FetchAllItems().ItemWithWrongDate; }
    }
}
