using System;
using System.Collections.Generic;

namespace RENNOTIA.Framework.ManagementReports
{
    public class ManagementReportInfo
    {
        public ManagementReportInfo(Type sheetType) { SheetType = sheetType; }
        public Type SheetType { get; private set; }
    }

    /// <summary>The review sheets that components give for the management reports: none of the components here gives one.</summary>
    public static class ManagementReportService
    {
        public static List<ManagementReportInfo> GetManagementReportSheets() { return new List<ManagementReportInfo>(); }
    }
}
