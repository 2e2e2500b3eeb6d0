using System;
using System.Collections.Generic;

namespace RENNOTIA.Framework.ManagementReports
{
    public class ManagementReportInfo
    {
        public ManagementReportInfo(Type sheetType) { SheetType = sheetType; }
        public Type SheetType { get; private set; }
    }

    /// <summary>The review sheets that components give for the management reports.</summary>
    public static class ManagementReportService
    {
        static readonly List<ManagementReportInfo> sheets = new List<ManagementReportInfo>();
        public static void AddManagementReportSheet(Type sheetType) { sheets.Add(new ManagementReportInfo(sheetType)); }
        public static List<ManagementReportInfo> GetManagementReportSheets() { return new List<ManagementReportInfo>(sheets); }
    }
}
