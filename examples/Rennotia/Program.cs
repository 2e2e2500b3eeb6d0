using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.Common;
using System.Linq;
using System.Windows.Forms;
using RENNOTIA.Accounting.AccountManagement.Common;
using RENNOTIA.Accounting.General.Common;
using RENNOTIA.Accounting.General.UI;
using RENNOTIA.Accounting.VoucherManagement.Controls;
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

namespace RennotiaExample
{
    /// <summary>The shell's part: the main window, the edition's component initializers, the start-up jobs, the settings host and the account events.</summary>
    class Program : Form, IShellService
    {
        readonly Panel mainArea = new Panel { Dock = DockStyle.Fill };

        Program() { Text = "RENNOTIA"; Width = 1000; Height = 700; Controls.Add(mainArea); }

        public void ShowControlInMainArea(Control control)
        {
            mainArea.Controls.Clear();
            control.Dock = DockStyle.Fill;
            mainArea.Controls.Add(control);
            Console.WriteLine("main area shows " + control.GetType().Name + " (" + control.Text + ")");
        }

        [STAThread]
        static void Main(string[] args)
        {
            var edition = args.Contains("/BasicPOS") ? AssociationType.BasicPOS : AssociationType.Core2Client;
            PrepareDatabase();
            var shell = new Program();
            ServiceManager.ShellService = shell;
            SecurityService.CurrentUser = "admin";
            SecurityService.GrantedKeys.Add("General.ToDoList.ToDoList");
            ToDoListService.AddToDoSheet(typeof(WrongDatesSheet));
            if (args.Contains("/ShowToDoList"))
                ServiceFactory.Create<IConfigurationService>().SaveUserConfigurationValue("ShowToDoListOnStartup", "True", SecurityService.CurrentUser);

            // J1-J3: the edition's initializers of the to-do list component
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
                    if (SecurityService.HasAccess(action.SecurityKey.Key)) action.Execute(null);
                }
            }

            // J4: the settings host
            var page = new VoucherConfigurations();
            Console.WriteLine("settings page " + page.TitlePersian.Trim() + ": OrderInSetting " + page.OrderInSetting + (page.OrderInSetting < 0 ? " (hidden: AccountManagement not licensed)" : ""));
            if (page.OrderInSetting >= 0)
            {
                page.InitializeUI();
                ConfigurationService.LoadApplicationLevelConfigurations(page.ViewPresenter);
                ConfigurationService.SaveApplicationLevelConfigurations(page.ViewPresenter);
            }

            // J5: UpdateDate1400
            var business = ServiceFactory.Create<IItemWithWrongDateBusiness>();
            var items = business.FetchAllItems().ItemWithWrongDate;
            foreach (var row in items)
                Console.WriteLine("wrong date: " + row.Title + " " + row.HeaderNumber + " " + row.Date.ToShortDateString() + " -> " + row.NewDate.ToShortDateString());
            business.Update(items.ToArray());
            foreach (DataRow row in DatabaseHelper.GetDataTable("SELECT ID, Number, InvoiceDate FROM Invoice", null).Rows)
                Console.WriteLine("invoice " + row["Number"] + " date now " + Convert.ToDateTime(row["InvoiceDate"]).ToShortDateString());

            // J6: the account-deleting event
            var accounts = new DsAccount();
            var account = accounts.Account.NewRow();
            account.ID = 12; account.Title = "تحليل"; account.FullCode = "1105";
            accounts.Account.Rows.Add(account);
            ServiceFactory.Create<IAccountingGeneralService>().BeforeDeleteingAccountHandler(null, new EntityEventArgs<DsAccount>(accounts));
            Console.WriteLine("after deleting account 12: AccountAnalysisSl = '" + ConfigurationService.GetConfigurationValue("AccountAnalysisSl") + "'");

            // J7: message catalogues
            foreach (var message in new ControlsMessages().GetMessages().Concat(new RENNOTIA.Accounting.General.Business.BusinessMessages().GetMessages()))
                Console.WriteLine("message " + message.Key + ": " + message.Value.UITitle);

            if (args.Contains("/ui")) Application.Run(shell);
        }

        /// <summary>The company database of this example, made afresh: configuration, accounts, an invoice with a wrong date and the list of wrong dates.</summary>
        static void PrepareDatabase()
        {
            var setting = ConfigurationManager.ConnectionStrings[DatabaseHelper.ConnectionStringName];
            var factory = DbProviderFactories.GetFactory(setting.ProviderName);
            var builder = new DbConnectionStringBuilder { ConnectionString = setting.ConnectionString };
            string database = (string)builder["Initial Catalog"];
            builder["Initial Catalog"] = "master";
            Run(factory, builder.ConnectionString, "IF DB_ID('" + database + "') IS NOT NULL DROP DATABASE " + database, "CREATE DATABASE " + database);
            Run(factory, setting.ConnectionString,
                "CREATE SCHEMA FMK", "CREATE SCHEMA ACC",
                "CREATE TABLE [FMK].[Configuration] (Name nvarchar(100), Value nvarchar(max), UserName nvarchar(100))",
                "INSERT INTO [FMK].[Configuration] (Name, Value, UserName) VALUES ('AccountAnalysisSl', '12', '')",
                "CREATE TABLE [ACC].[Account] (ID int, Title nvarchar(100), FullCode nvarchar(50), [Level] int, HasDL bit)",
                "INSERT INTO [ACC].[Account] (ID, Title, FullCode, [Level], HasDL) VALUES (11, N'فروش كالا', '6101', 3, 0)",
                "INSERT INTO [ACC].[Account] (ID, Title, FullCode, [Level], HasDL) VALUES (12, N'تحليل', '1105', 3, 1)",
                "CREATE TABLE Invoice (ID int, Number nvarchar(20), InvoiceDate datetime)",
                "INSERT INTO Invoice (ID, Number, InvoiceDate) VALUES (1, '1400-17', '2020-03-21')",
                "CREATE TABLE ItemWithWrongDate (DummyID int, Title nvarchar(100), HeaderNumber nvarchar(20), [Date] datetime, ShouldAdd bit, FieldName nvarchar(100), TableName nvarchar(100), NewDate datetime, ItemID int, IDName nvarchar(100))",
                "INSERT INTO ItemWithWrongDate VALUES (1, N'فاكتور فروش', '1400-17', '2020-03-21', 1, 'InvoiceDate', 'Invoice', '2021-03-21', 1, 'ID')");
        }

        static void Run(DbProviderFactory factory, string connectionString, params string[] statements)
        {
            using (var connection = factory.CreateConnection())
            {
                connection.ConnectionString = connectionString;
                connection.Open();
                foreach (var sql in statements)
                    using (var command = connection.CreateCommand()) { command.CommandText = sql; command.ExecuteNonQuery(); }
            }
        }
    }

    /// <summary>A to-do sheet: the items whose dates UpdateDate1400 will correct.</summary>
    public class WrongDatesSheet : ReviewSheet
    {
        protected override string SheetTitlePersian { get { return "اقلام با تاريخ نادرست"; } }
        protected override string SheetTitleEnglish { get { return "Items with wrong dates"; } }
        public override string IDColumnName { get { return ItemWithWrongDateDataTable.DummyIDColumnName; } }
        public override string TitleColumnName { get { return ItemWithWrongDateDataTable.TitleColumnName; } }
        public override void GetColumns(List<ColumnInfo> columns) { columns.AddRange(new ItemWithWrongDateDataTable().GetColumns()); }
        public override DataTable GetData(Dictionary<string, object> parameters) { return ServiceFactory.Create<IItemWithWrongDateBusiness>().FetchAllItems().ItemWithWrongDate; }
    }
}
