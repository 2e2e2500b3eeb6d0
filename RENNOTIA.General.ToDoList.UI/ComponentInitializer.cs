namespace RENNOTIA.General.ToDoList.UI
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Linq;
    using System.Windows.Forms;

    using RENNOTIA.General.Review.Common;
    using RENNOTIA.General.Review.Controls;

    using RENNOTIA.Framework.Association;
    using RENNOTIA.Framework.Common;
    using RENNOTIA.Framework.Configuration;
    using RENNOTIA.Framework.DAL;

    using RENNOTIA.Framework.Helper;
    using RENNOTIA.Framework.MetaData;
    using RENNOTIA.Framework.UI;
    using RENNOTIA.Framework.Security;
    using RENNOTIA.Framework.Service;
    using RENNOTIA.Framework.ToDoList;
    using RENNOTIA.Framework.Utility;
    using RENNOTIA.Framework.ManagementReports;

    [Association(AssociationType.Core2Client, VersionLevelType.FinalVersion)]
    [Association(AssociationType.FillingAppSystemMenuItemCommandMap)]
    public class ComponentInitializer : ComponentInitializerBase
    {
        private const string ShowToDoListOnStartup = "ShowToDoListOnStartup";

        protected override void AddUILinks()
        {
            AddToDoListUILinks();
        }

        protected virtual void AddToDoListUILinks()
        {
            SubSystem.Reports.UILists.AddCustomUILink("ToDoList", 10);

            // A value that converts to null is taken as never set and handled by the next branch.
            bool? showOnStartup = ConfigurationService.GetConfigurationValue(ShowToDoListOnStartup).AsBool();

            //اگر ستاپ اجراي صفحه کارها در شروع نرم افزار تنظيم نشده باشد
            if (showOnStartup == null)
            {
                // Saving false for the current user means later starts find a value; setting the
                // local as well keeps this run from showing the form.
                IConfigurationService configurationService = ServiceFactory.Create<IConfigurationService>();
                configurationService.SaveUserConfigurationValue(ShowToDoListOnStartup, false.ToString(), SecurityService.CurrentUser);
                showOnStartup = false;
            }

            // The form is shown through the job queue rather than directly from this registration
            // step.
            if (showOnStartup == true)
                JobQueueService.EnqueueJob(ShowToDoListForm);
        }

        protected override ComponentInfo GetComponentInfo()
        {
            return new ComponentInfo("فعاليتهاي روز", "Today activities");
        }

        protected override void GetEntityActions(EntityActionCollection actions)
        {
            AddToDoListEntityActions(actions);
        }

        protected virtual void AddToDoListEntityActions(EntityActionCollection actions)
        {
            actions.AddCustomEntityAction("ToDoList", "فعاليتهاي روز", "Todo List", ResourceFile.Todo, _ => { ShowToDoListForm(); return null; }, SecurityKey.Of(ComponentName + ".ToDoList"));
        }

        public string ComponentName
        {
            // Derived from the runtime type, so a subclass such as BasicPOSComponentInitializer
            // yields its own name.
            get { return FrameworkHelper.GetComponentName(GetType()); }
        }

        protected override void AddLogicalResources()
        {
            // Base resources are added first, then the to-do resource, which subclasses may
            // suppress by overriding the hook.
            base.AddLogicalResources();
            AddToDoListLogicalResources();
        }

        protected virtual void AddToDoListLogicalResources()
        {
            SubSystem.Reports.LogicalResources.Add(new LogicalResource("ToDoList", "فعاليتهاي روز", "Todo List"));
        }

        private void ShowToDoListForm()
        {
            // Nothing is shown when no to-do sheets are registered.
            if (ToDoListService.GetToDoSheets().Count > 0)
            {
                var reportInfo = new ReviewInfo("فعاليتهاي روز", "Todo List");
                List<ToDoInfo> lstSheetInfos = ToDoListService.GetToDoSheets();
                foreach (var item in lstSheetInfos)
                {
                    // Each sheet type needs a public parameterless constructor; instances that are
                    // not ReviewSheet are dropped without notice.
                    var obj = Activator.CreateInstance(item.SheetType);
                    if (obj is ReviewSheet)
                        reportInfo.Sheets.Add(obj as ReviewSheet);
                }

                // The header's checkbox is set from the user's saved value, falling back to
                // unchecked when that value converts to null.
                ToDoHeaderControl Header = new ToDoHeaderControl();

                IConfigurationService configurationService = ServiceFactory.Create<IConfigurationService>();

                //تنظيم فيلد نمايش صفحه کارها در شروع نرم افزار
                Header.chbShowToDoListOnStartup.Checked = configurationService.GetUserConfigurationValue(ShowToDoListOnStartup, SecurityService.CurrentUser).AsBool() ?? false;


                // The last sheet added is passed as the third argument, so at least one registered
                // type must have produced a ReviewSheet for Last() to succeed.
                ServiceManager.ShellService.ShowControlInMainArea(new FrmReview(reportInfo, Header, reportInfo.Sheets.Last()));
            }
        }

        private void ShowManagementReports()
        {
            // Same pattern as the to-do form, but with a date filter header and no sheet passed as
            // the third argument.
            if (ManagementReportService.GetManagementReportSheets().Count > 0)
            {
                var reportInfo = new ReviewInfo("گزارشها و نمودارهاي مديريتي", "Management Charts & Reports");
                List<ManagementReportInfo> lstSheetInfos = ManagementReportService.GetManagementReportSheets();
                foreach (var item in lstSheetInfos)
                {
                    var obj = Activator.CreateInstance(item.SheetType);
                    if (obj is ReviewSheet)
                        reportInfo.Sheets.Add(obj as ReviewSheet);
                }

                ServiceManager.ShellService.ShowControlInMainArea(new FrmReview(reportInfo, new SgReviewDateFilter(reportInfo)));

            }
        }

        private object ShowSoftwareUsageReport(IIterator iterator)
        {
            // Builds a one-sheet review of EntityUsageReport under a date filter that supplies the
            // FromDate and ToDate parameters.
            var reportInfo = new ReviewInfo("گزارش استفاده از نرم افزار", "Software Usage Report");
            reportInfo.Sheets.Add(new EntityUsageReport());
            ServiceManager.ShellService.ShowControlInMainArea(new FrmReview(reportInfo, new SgReviewDateFilter(reportInfo)));
            return null;
        }

    }

    /// <summary>
    /// Empty overrides suppress the to-do link, the startup display, the entity action and the
    /// logical resource for BasicPOS.
    /// </summary>
    [Association(AssociationType.BasicPOS)]
    public class BasicPOSComponentInitializer : ComponentInitializer
    {
        protected override void AddToDoListEntityActions(EntityActionCollection actions)
        {
        }
        protected override void AddToDoListLogicalResources()
        {
        }
        protected override void AddToDoListUILinks()
        {
        }
    }

    /// <summary>
    /// Review sheet counting rows per entity; GetData must run before GetColumns, because the day
    /// columns are read from the pivoted table that GetData stores.
    /// </summary>
    public class EntityUsageReport : ReviewSheet
    {
        protected override string SheetTitlePersian { get { return "گزارش تاريخي"; } }
        protected override string SheetTitleEnglish { get { return "Date Report"; } }
        public override string IDColumnName { get { return null; } }
        public override string TitleColumnName { get { return "EntityName"; } }

        /// <summary>
        /// Written by GetData and read by GetColumns.
        /// </summary>
        private DataTable data;

        public override void FillParamMapper()
        {

        }

        public override void GetColumns(List<RENNOTIA.Framework.Common.ColumnInfo> columns)
        {
            columns.Add(new TextColumnInfo("SystemName", "سيستم", "System"));
            columns.Add(new TextColumnInfo("EntityName", "نام موجوديت", "Entity Name"));
            columns.Add(new TextColumnInfo("Total", "جمع", "Total"));
            // Each pivoted day column gets a currency column; the fixed columns were added above,
            // and EntityName_En is given no column.
            foreach (DataColumn item in data.Columns)
            {
                if (item.ColumnName != "EntityName" &&
                    item.ColumnName != "EntityName_En" &&
                   item.ColumnName != "SystemName" &&
                   item.ColumnName != "Total")
                    columns.Add(new CurrencyColumnInfo(item.ColumnName, item.ColumnName, item.ColumnName));
            }

        }

        public override DataTable GetData(Dictionary<string, object> parameters)
        {
            var startDate = ReviewInfo.Parameters["FromDate"];
            var endDate = ReviewInfo.Parameters["ToDate"];

            // Floors CreationDate to midnight through a float conversion and counts rows per day;
            // -1 for either parameter disables that bound, and {0} becomes the entity's read
            // table.
            string strSql = @"
SELECT CreationDate,Count(*) AS [Count]
FROM(
    SELECT CONVERT(DateTime,Floor(CONVERT(Float,CreationDate))) AS CreationDate
    FROM {0}) AS DT
WHERE (CreationDate>=@FromDate OR @FromDate=-1) AND (CreationDate<=@ToDate OR @ToDate=-1)
GROUP BY CreationDate";
            // Used for untracked rows, which have no creation date, giving a single overall count.
            string strSql2 = "SELECT Count(*) AS [Count] FROM {0}";

            // Long-format table holding one row per entity and day, pivoted on CreationDate
            // afterwards.
            DataTable t = new DataTable();

            t.Columns.Add("EntityName", typeof(string));
            t.Columns.Add("EntityName_En", typeof(string));
            t.Columns.Add("SystemName", typeof(string));
            t.Columns.Add("CreationDate", typeof(string));
            t.Columns.Add("Total", typeof(int));
            t.Columns.Add("Count", typeof(int));


            // Running row count per entity type name, copied into the pivoted Total column at the
            // end.
            Dictionary<string, int> dataModel = new Dictionary<string, int>();

            foreach (Type item in MetaDataService.EntityMap)
            {
                if (item.IsSubclassOf(typeof(BaseDataSet)))
                {
                    var DataContext = Activator.CreateInstance(item) as BaseDataSet;
                    var DMTable = DataContext.MasterDataTable as IBaseDataTable;

                    //جدولي که عمليات ذخيره و واکشي به آن آدرس داده مي شود
                    string forceNoLock = DMTable.TableInfo.ReadFromDBObject;

                    Type dtType = DataContext.MasterDataTable.GetType();

                    // Set to 0 so every entity that reaches this point has a key, even when its
                    // query fails or returns nothing.
                    dataModel[item.Name] = 0;

                    // Walks up from the table type's base to the first generic type and takes its
                    // first type argument as the row type, which is then tested for
                    // ITrackedDataRow.
                    Type tempDataRowType = dtType.BaseType;
                    while (tempDataRowType != null && !tempDataRowType.IsGenericType)
                    {
                        tempDataRowType = tempDataRowType.BaseType;
                    }

                    if (tempDataRowType != null)
                    {
                        var dataRowType = tempDataRowType.GetGenericArguments()[0];

                        var isTrackedDataRow = Array.IndexOf(dataRowType.GetInterfaces(), typeof(ITrackedDataRow)) >= 0;
                        string cmd;
                        if (isTrackedDataRow)
                        {
                            cmd = string.Format(strSql, forceNoLock);
                        }
                        else
                        {
                            cmd = string.Format(strSql2, forceNoLock);
                        }

                        // A failing query skips this entity, leaving its total at 0 and adding no
                        // rows.
                        DataTable dt;
                        try
                        {
                            dt = DatabaseHelper.GetDataTable(cmd, parameters, true);
                        }
                        catch 
                        {                           
                            continue;
                        }
                        
                        foreach (DataRow dr in dt.Rows)
                        {

                            var cnt = dr.Field<int>("Count");
                            // Zero counts add no row, so an entity with nothing in range does not
                            // appear in the result.
                            if (cnt != 0)
                            {
                                var tr = t.NewRow();

                                if (!string.IsNullOrEmpty(DMTable.EntityName))
                                    tr["EntityName"] = DMTable.EntityName;
                                else
                                    tr["EntityName"] = item.Name;

                                // Only the first system kind supplies the system name.
                                if (DataContext.SystemsKind.Count > 0)
                                    tr["SystemName"] = RENNOTIA.Framework.Helper.DeveloperHelper.GetLookupTitle<SubSystemsKind>(DataContext.SystemsKind[0]);

                                tr["EntityName_En"] = item.Name;

                                if (isTrackedDataRow)
                                    tr["CreationDate"] = dr.Field<DateTime>("CreationDate").ToShortDateString();
                                else tr["CreationDate"] = "Empty";

                                tr["Count"] = cnt;
                                t.Rows.Add(tr);

                                dataModel[item.Name] += dr.Field<int>("Count");
                            }

                        }
                    }
                }

            }


            // Pivots on CreationDate, one column per distinct date string, keeping the four listed
            // columns as row keys with Count in each cell; GetColumnTypes gives each new column's
            // type.
            data = t.GetCrossTabDataTable(
                                "CreationDate",
                                GetColumnTypes,
                                new List<string> { "SystemName", "EntityName", "EntityName_En", "Total" },
                                 "Count"
                                , true
                                );
            if (data.Columns.Contains("Empty"))
                data.Columns.Remove("Empty");

            foreach (DataRow item in data.Rows)
            {
                // Total is the sum of counts added for that entity, e.g. 3 on one day plus 5 on
                // another gives 8; for tracked tables only days within the date range count.
                item["Total"] = dataModel[item.Field<string>("EntityName_En")];
            }


            return data;
        }

        private Type GetColumnTypes(string colName)
        {
            // Key and date columns are strings; every other column, including each day column, is
            // int.
            if (colName == "SystemName" ||
                colName == "EntityName" ||
                colName == "EntityName_En" ||
                colName == "CreationDate") return typeof(string);
            else return typeof(int);
        }

        public override ColumnSet DefaultSortColumns
        {
            get
            {
                return ColumnSet.By("SystemName").ThenBy("EntityName");
            }
        }

        public override bool AllowSaveUserPreferences
        {
            get
            {
                return false;
            }
        }

    }

}
