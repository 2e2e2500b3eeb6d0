/*
 * Runs the accounting components against a real database that is rebuilt before every test. The
 * constructor drops and recreates the database through the setup tool's helper, applies the update
 * scripts, and adds sample account, invoice and wrong-date rows. It then resets the static
 * session, security, shell and configuration services. The test class acts as the shell, so any
 * control the code opens is collected in shown. Stored, Store and InvoiceDate read and write
 * single values through DatabaseHelper. WrongDatesSheet feeds the to-do review with the wrong-date
 * rows.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using System.Data.Common;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DatabaseSetup;
using RENNOTIA.Accounting.AccountManagement.Common;
using RENNOTIA.Accounting.General.Business;
using RENNOTIA.Accounting.General.Common;
using RENNOTIA.Accounting.General.UI;
using RENNOTIA.Accounting.VoucherManagement.Controls;
using RENNOTIA.Framework.Configuration;
using RENNOTIA.Framework.DAL;
using RENNOTIA.Framework.Eventing;
using RENNOTIA.Framework.Exceptions;
using RENNOTIA.Framework.Licensing;
using RENNOTIA.Framework.Security;
using RENNOTIA.Framework.Service;
using RENNOTIA.Framework.ToDoList;
using RENNOTIA.Framework.UI;
using RENNOTIA.General.Review.Common;
using RENNOTIA.General.Review.Controls;
using RENNOTIA.General.ToDoList.UI;
using RENNOTIA.General.UpdateDate1400.Common;
using Xunit;

namespace CsTests
{
    public class RennotiaTests : IShellService
    {
        /// <summary>
        /// Collects every control passed to ShowControlInMainArea, in call order, for the startup
        /// to-do test to inspect.
        /// </summary>
        readonly List<Control> shown = new List<Control>();
        public void ShowControlInMainArea(Control control) { shown.Add(control); }

        public RennotiaTests()
        {
            // the company database as DatabaseSetup's new-company (and /Auto) path makes it, then the sample rows
            Session.Server = "."; Session.User = ""; Session.Password = "";
            var setting = ConfigurationManager.ConnectionStrings[DatabaseHelper.ConnectionStringName];
            var factory = DbProviderFactories.GetFactory(setting.ProviderName);
            // The drop runs against master, reached by swapping the database name in the
            // connection string, because a database cannot be dropped while it is the one
            // connected to.
            Exec(factory, setting.ConnectionString.Replace("RennotiaTests", "master"), "IF DB_ID('RennotiaTests') IS NOT NULL DROP DATABASE RennotiaTests");
            // files left by a run against another data folder would stop the server from creating them
            var folder = Path.Combine(Path.GetTempPath(), "RennotiaTests");
            if (Directory.Exists(folder)) Directory.Delete(folder, true);
            Directory.CreateDirectory(folder);
            // CreateDatabase must return an empty string here, so any other return fails the
            // constructor before a test runs.
            Assert.Equal("", Helper.CreateDatabase("RennotiaTests", folder));
            new uscUpdateDatabase().Update("RennotiaTests", false, "", Helper.ExtractScripts());
            // The ACC schema and the Invoice table are created after the update scripts. The last
            // insert targets ItemWithWrongDate, which is not created here and so must already
            // exist. Each of its sample rows names the table, date column and ID column to
            // correct.
            Exec(factory, setting.ConnectionString, "CREATE SCHEMA ACC",
                "CREATE TABLE [ACC].[Account] (ID int, Title nvarchar(100), FullCode nvarchar(50), [Level] int, HasDL bit)",
                "INSERT INTO [ACC].[Account] VALUES (11, N'Sales', '6101', 3, 0), (12, N'Analysis', '1105', 3, 1)",
                "CREATE TABLE Invoice (ID int, InvoiceDate datetime)",
                "INSERT INTO Invoice VALUES (1, '2020-03-21'), (2, '2020-03-22')",
                "INSERT INTO ItemWithWrongDate VALUES (1, N'Invoice', '17', '2020-03-21', 1, 'InvoiceDate', 'Invoice', '2021-03-21', 1, 'ID'), (2, N'Invoice', '18', '2020-03-22', 1, 'InvoiceDate', 'Invoice', '2021-03-22', 2, 'ID')");
            SecurityService.CurrentUser = "tester";
            // GrantedKeys is static, so it is emptied for every test; the licence test adds its
            // key and removes it in finally.
            SecurityService.GrantedKeys.Clear();
            ServiceManager.ShellService = this;
            // Running the job queue drains anything queued by earlier tests, so later RunJobs
            // counts start from zero.
            JobQueueService.RunJobs();
            ConfigurationService.RefreshConfiguration();
        }

        /// <summary>
        /// Opens one connection for all the statements and runs them in the given order, so each
        /// statement can rely on the ones before it.
        /// </summary>
        static void Exec(DbProviderFactory factory, string connectionString, params string[] statements)
        {
            using (var connection = factory.CreateConnection())
            {
                connection.ConnectionString = connectionString;
                connection.Open();
                foreach (var sql in statements)
                    using (var command = connection.CreateCommand()) { command.CommandText = sql; command.ExecuteNonQuery(); }
            }
        }

        /// <summary>
        /// The as cast turns a missing row or a non-string value into null, which the basic edition
        /// test uses to show that nothing was stored. An empty user selects application-level
        /// settings.
        /// </summary>
        static string Stored(string key, string user = "")
        {
            return DatabaseHelper.ExecuteScalar("SELECT [Value] FROM [FMK].[Configuration] WHERE [Key] = @Key AND UserName = @UserName",
                new Dictionary<string, object> { { "Key", key }, { "UserName", user } }) as string;
        }

        /// <summary>
        /// Always inserts a new row. The refresh afterwards is what lets ConfigurationService
        /// return the new value.
        /// </summary>
        static void Store(string key, string value, string user = "")
        {
            DatabaseHelper.ExecuteNonQuery("INSERT INTO [FMK].[Configuration] ([Key], [Value], UserName) VALUES (@Key, @Value, @UserName)",
                new Dictionary<string, object> { { "Key", key }, { "Value", value }, { "UserName", user } });
            ConfigurationService.RefreshConfiguration();
        }

        static DateTime InvoiceDate(int id)
        {
            return Convert.ToDateTime(DatabaseHelper.ExecuteScalar("SELECT InvoiceDate FROM Invoice WHERE ID = @ID", new Dictionary<string, object> { { "ID", id } }));
        }

        [Fact]
        public void ToDoList_RegistersLinkActionResource_AndStoresFalseWhereUnset()
        {
            // The counts are taken before Initialize because the report lists are static and may
            // already hold entries from earlier tests. Only the increase of one is checked.
            int links = SubSystem.Reports.UILists.Count(l => l.Name == "ToDoList" && l.Order == 10);
            int resources = SubSystem.Reports.LogicalResources.Count(r => r.Name == "ToDoList");
            var initializer = new ComponentInitializer();
            initializer.Initialize();

            Assert.Equal(links + 1, SubSystem.Reports.UILists.Count(l => l.Name == "ToDoList" && l.Order == 10));
            Assert.Equal(resources + 1, SubSystem.Reports.LogicalResources.Count(r => r.Name == "ToDoList"));
            var action = Assert.Single(initializer.EntityActions);
            Assert.Equal("Todo List", action.TitleEnglish);
            Assert.Equal("General.ToDoList.ToDoList", action.SecurityKey.Key);
            Assert.NotNull(action.Icon);
            // With no stored choice, Initialize writes False for the current user. With that value
            // no startup job is queued, so RunJobs finds none.
            Assert.Equal("False", Stored("ShowToDoListOnStartup", "tester"));
            Assert.Equal("False", ConfigurationService.GetConfigurationValue("ShowToDoListOnStartup"));
            Assert.Equal(0, JobQueueService.RunJobs());
        }

        [Fact]
        public void ToDoList_ShowsAtStartWhenTheUserAskedForIt_AndItsCheckBoxSavesTheChoice()
        {
            // Registering this sheet gives the to-do review one tab, whose grid shows the two
            // wrong-date rows.
            ToDoListService.AddToDoSheet(typeof(WrongDatesSheet));
            Store("ShowToDoListOnStartup", "True", "tester");
            new ComponentInitializer().Initialize();

            // The stored True makes Initialize queue one job, and running that job opens the
            // review through this class as the shell.
            Assert.Equal(1, JobQueueService.RunJobs());
            var review = Assert.IsType<FrmReview>(Assert.Single(shown));
            var header = Assert.IsType<ToDoHeaderControl>(review.Filter);
            Assert.True(header.chbShowToDoListOnStartup.Checked);
            var grid = review.Controls.OfType<TabControl>().Single().TabPages[0].Controls.OfType<DataGridView>().Single();
            Assert.Equal(2, grid.Rows.Count);

            // Unticking the box writes the new choice straight to the per-user setting.
            header.chbShowToDoListOnStartup.Checked = false;
            Assert.Equal("False", Stored("ShowToDoListOnStartup", "tester"));
        }

        [Fact]
        public void SoftwareUsageReport_OpensWhenNoEntityHasRows()
        {
            // Both tables are emptied, so the report has to cope with every entity having no rows.
            DatabaseHelper.ExecuteNonQuery("DELETE FROM [ACC].[Account]", new Dictionary<string, object>());
            DatabaseHelper.ExecuteNonQuery("DELETE FROM ItemWithWrongDate", new Dictionary<string, object>());
            var info = new ReviewInfo("", "Software Usage Report");
            info.Parameters["FromDate"] = -1;
            info.Parameters["ToDate"] = -1;
            var sheet = new EntityUsageReport();
            info.Sheets.Add(sheet);
            Assert.Empty(sheet.GetData(info.Parameters).Rows);
        }

        [Fact]
        public void BasicPOSEdition_HasNoToDoList()
        {
            // The basic edition's initializer must leave both static lists at their earlier sizes
            // and must store no startup setting.
            int links = SubSystem.Reports.UILists.Count, resources = SubSystem.Reports.LogicalResources.Count;
            var initializer = new BasicPOSComponentInitializer();
            initializer.Initialize();

            Assert.Equal(links, SubSystem.Reports.UILists.Count);
            Assert.Equal(resources, SubSystem.Reports.LogicalResources.Count);
            Assert.Empty(initializer.EntityActions);
            Assert.Null(Stored("ShowToDoListOnStartup", "tester"));
        }

        [Fact]
        public void VoucherSettings_LoadIntoSelectorsAndCheckBox_AndSaveBack()
        {
            // SaleOfGoodsSl is stored as account ID 11 and AllDiscountVouchers as True. Loading
            // should therefore select account 11 and tick the box, while selectors with no stored
            // value stay empty.
            Store("SaleOfGoodsSl", "11");
            Store("AllDiscountVouchers", "True");
            var page = new VoucherConfigurations();
            page.InitializeUI();
            ConfigurationService.LoadApplicationLevelConfigurations(page.ViewPresenter);

            Assert.Equal(11, page.SltSlSaleOfGoods.SelectedID);
            Assert.Null(page.SltSlInventory.SelectedID);
            Assert.True(page.ChbAllDiscountVouchers.Checked);

            page.SltSlInventory.SelectedID = 12;
            page.SltSldifferenceBetweenReturnAmountCostPrice.SelectedID = 11;
            page.ChbAllDiscountVouchers.Checked = false;
            ConfigurationService.SaveApplicationLevelConfigurations(page.ViewPresenter);

            // After saving, 50 application-level rows exist, and a selector left unset, such as
            // VATPaidSl, is saved as an empty string.
            Assert.Equal(50, DatabaseHelper.GetDataTable("SELECT [Key] FROM [FMK].[Configuration] WHERE UserName = ''", null).Rows.Count);
            Assert.Equal("12", Stored("InventorySl"));
            Assert.Equal("11", Stored("DifferenceBetweenReturnAmountCostPriceSl"));
            Assert.Equal("11", Stored("SaleOfGoodsSl"));
            Assert.Equal("", Stored("VATPaidSl"));
            Assert.Equal("False", Stored("AllDiscountVouchers"));
        }

        [Fact]
        public void VoucherSettings_HiddenWithoutTheAccountManagementLicence_EditableOnlyWithItsKey()
        {
            var page = new VoucherConfigurations();
            // Without the licence, the page reports order -1 and is read-only; granting the edit
            // key alone makes it editable.
            Assert.Equal(-1, page.OrderInSetting);
            Assert.True(page.ReadOnly);
            SecurityService.GrantedKeys.Add("Configuration.Configurations.VoucherEdit");
            try
            {
                Assert.False(page.ReadOnly);
            }
            finally
            {
                SecurityService.GrantedKeys.Remove("Configuration.Configurations.VoucherEdit");
            }
        }

        [Fact]
        public void UpdateDate1400_FetchesTheWrongDates_WritesTheNewOnes_AndListsOnlyWhatIsStillWrong()
        {
            var business = ServiceFactory.Create<IItemWithWrongDateBusiness>();
            // Each wrong-date row names the source table, the date field and the ID, so Update can
            // write the new date into the matching Invoice row.
            var items = business.FetchAllItems().ItemWithWrongDate;

            Assert.Equal(2, items.Rows.Count);
            Assert.Equal(new DateTime(2020, 3, 21), items[0].Date);
            Assert.Equal("InvoiceDate", items[0].FieldName);
            business.Update(new[] { items[0] });
            Assert.Equal(new DateTime(2021, 3, 21), InvoiceDate(1));
            Assert.Equal(new DateTime(2020, 3, 22), InvoiceDate(2));
            // After item 1 is corrected, only item 2 is still returned by the fetch.
            Assert.Equal(2, Assert.Single(business.FetchAllItems().ItemWithWrongDate).ItemID);
        }

        [Fact]
        public void UpdateDate1400_UpdateRollsBackWhenAnItemFails()
        {
            var business = ServiceFactory.Create<IItemWithWrongDateBusiness>();
            var items = business.FetchAllItems().ItemWithWrongDate;
            // Pointing the second item at a table that does not exist makes its update fail. The
            // first invoice keeping its old date, and both items still being listed, show that the
            // whole batch was rolled back.
            items[1].TableName = "NoSuchTable";

            Assert.ThrowsAny<DbException>(() => business.Update(items.ToArray()));
            Assert.Equal(new DateTime(2020, 3, 21), InvoiceDate(1));
            Assert.Equal(2, business.FetchAllItems().ItemWithWrongDate.Rows.Count);
        }

        /// <summary>
        /// Builds the event arguments that the delete handler receives: a one-row account set that
        /// carries only ID and Title.
        /// </summary>
        static EntityEventArgs<DsAccount> Deleting(int id, string title)
        {
            var accounts = new DsAccount();
            var row = accounts.Account.NewRow();
            row.ID = id; row.Title = title;
            accounts.Account.Rows.Add(row);
            return new EntityEventArgs<DsAccount>(accounts);
        }

        [Fact]
        public void DeletingAccount_ClearsTheAnalysisSettingOnlyForThatAccount_WhenAnalysisIsNotLicensed()
        {
            Store("AccountAnalysisSl", "12");
            var service = ServiceFactory.Create<IAccountingGeneralService>();

            // Deleting account 11 leaves the setting, which holds 12, untouched; deleting account
            // 12 clears it to an empty string.
            service.BeforeDeleteingAccountHandler(null, Deleting(11, "Sales"));
            Assert.Equal("12", ConfigurationService.GetConfigurationValue("AccountAnalysisSl"));
            service.BeforeDeleteingAccountHandler(null, Deleting(12, "Analysis"));
            Assert.Equal("", ConfigurationService.GetConfigurationValue("AccountAnalysisSl"));
        }

        [Fact]
        public void MessageCatalogues_RegisterTheirKeys_WithTitlesFromTheComponentResources()
        {
            // Each of the four control messages must get a title from the resources that differs
            // from its key, which shows that the lookup found a text.
            var controls = new ControlsMessages().GetMessages();
            Assert.Equal(4, controls.Count);
            Assert.All(controls, m => Assert.NotEqual(m.Value.Key, m.Value.UITitle));
            Assert.Equal("صدور سند حسابداري با خطا روبرو شد", ControlsMessages.IssueVoucherHadProblem.UITitle);
            Assert.Single(new BusinessMessages().GetMessages());
            Assert.Contains("{0}", BusinessMessages.AccountIsUsedInAccountingSettings.UITitle);
            var table = new ItemWithWrongDateDataTable();
            // Column titles and entity titles also come from the component resources.
            Assert.Equal("تاريخ جديد", table.GetColumns().Single(c => c.Name == "NewDate").Title);
            Assert.Equal("اقلام با تاريخ نادرست", table.EntityName);
        }
    }

    /// <summary>
    /// Supplies the to-do review with one tab of wrong-date items. Its columns come from the item
    /// table, and its data comes from a new fetch on every call.
    /// </summary>
    public class WrongDatesSheet : ReviewSheet
    {
        protected override string SheetTitlePersian { get { return "Wrong dates"; } }
        protected override string SheetTitleEnglish { get { return "Wrong dates"; } }
        public override string IDColumnName { get { return "DummyID"; } }
        public override string TitleColumnName { get { return "Title"; } }
        public override void GetColumns(List<RENNOTIA.Framework.Common.ColumnInfo> columns) { columns.AddRange(new ItemWithWrongDateDataTable().GetColumns()); }
        public override DataTable GetData(Dictionary<string, object> parameters) { return ServiceFactory.Create<IItemWithWrongDateBusiness>().FetchAllItems().ItemWithWrongDate; }
    }
}
