/*
 * Describes one column of a table's mapping: the name used in code, the database column, its
 * direction, size and SQL type, and whether import and export show it.
 */
namespace RENNOTIA.Framework.DAL
{
    public enum ColumnDirection { Input, Output, Both }

    public class DBColumnInfo
    {
        public DBColumnInfo(string columnName, string dbColumnName, ColumnDirection direction, int size, System.Data.SqlDbType dbType)
        {
            ColumnName = columnName; DBColumnName = dbColumnName; Direction = direction; Size = size; DbType = dbType;
        }
        public string ColumnName { get; private set; }
        public string DBColumnName { get; private set; }
        public ColumnDirection Direction { get; private set; }
        public int Size { get; private set; }
        public System.Data.SqlDbType DbType { get; private set; }
        public bool VisibleInImport { get; set; }
        public bool VisibleInExport { get; set; }
    }
}
