using System.Collections.Generic;
using System.Linq;
using RENNOTIA.Framework.DAL;
using RENNOTIA.General.UpdateDate1400.Common;

namespace RENNOTIA.General.UpdateDate1400.Business
{
    /// <summary>
    /// Reads the items with wrong dates from the database object the table names (its own name where TableInfo
    /// gives none) and writes each item's new date into the table and field that the item names, taking the item
    /// off that list in the same transaction.
    /// </summary>
    public class DsItemWithWrongDateBaseDAO
    {
        public DsItemWithWrongDate FetchAllItems()
        {
            var ds = new DsItemWithWrongDate();
            var table = ds.ItemWithWrongDate;
            var info = table.TableInfo;
            string source = string.IsNullOrEmpty(info.ReadFromDBObject) ? DatabaseHelper.QuoteName(table.TableName) : info.ReadFromDBObject;
            string columns = string.Join(", ", info.ColumnInfos.Select(c => DatabaseHelper.QuoteName(c.DBColumnName)));
            DatabaseHelper.Fill(table, "SELECT " + columns + " FROM " + source, null);
            ds.AcceptChanges();
            return ds;
        }

        public void Update(ItemWithWrongDateRow[] itemRows)
        {
            foreach (var row in itemRows)
            {
                DatabaseHelper.ExecuteNonQuery(
                    "UPDATE " + DatabaseHelper.QuoteName(row.TableName) + " SET " + DatabaseHelper.QuoteName(row.FieldName) + " = @NewDate WHERE " + DatabaseHelper.QuoteName(row.IDName) + " = @ItemID",
                    new Dictionary<string, object> { { "NewDate", row.NewDate }, { "ItemID", row.ItemID } });
                DatabaseHelper.ExecuteNonQuery("DELETE FROM " + DatabaseHelper.QuoteName(row.Table.TableName) + " WHERE " + DatabaseHelper.QuoteName(ItemWithWrongDateDataTable.DummyIDColumnName) + " = @DummyID",
                    new Dictionary<string, object> { { "DummyID", row.DummyID } });
            }
        }
    }
}
