using System.Collections.Generic;
using RENNOTIA.Framework.DAL;

namespace RENNOTIA.Framework.Common
{
    /// <summary>Where a table is read from and saved to in the database, and how its columns map.</summary>
    public class TableInfo
    {
        public TableInfo() { ColumnInfos = new List<DBColumnInfo>(); }
        public string ReadFromDBObject { get; set; }
        public string SaveToDBObject { get; set; }
        public string PKColumn { get; set; }
        public List<DBColumnInfo> ColumnInfos { get; private set; }
    }
}
