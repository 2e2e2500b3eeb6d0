/*
 * Builds a cross-tab table from a flat one by grouping rows on key columns and spreading a pivot
 * column's values into new columns.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace RENNOTIA.Framework.Utility
{
    public static class DataTableExtensions
    {
        /// <summary>
        /// Turns the values of pivotColumn into columns: one row per distinct set of keyColumns, each pivot value's
        /// column holding the sum of valueColumn; with fillZero empty cells hold 0.
        /// </summary>
        public static DataTable GetCrossTabDataTable(this DataTable table, string pivotColumn, Func<string, Type> columnType, List<string> keyColumns, string valueColumn, bool fillZero)
        {
            var result = new DataTable(table.TableName);
            // columnType is asked by name for each key column's type here, and later for each new
            // pivot column's type.
            foreach (var key in keyColumns) result.Columns.Add(key, columnType(key));
            var rows = new Dictionary<string, DataRow>();
            foreach (DataRow source in table.Rows)
            {
                string pivot = Convert.ToString(source[pivotColumn]);
                if (!result.Columns.Contains(pivot)) result.Columns.Add(pivot, columnType(pivot));
                string rowKey = string.Join("\u0001", keyColumns.Select(k => table.Columns.Contains(k) ? Convert.ToString(source[k]) : ""));
                DataRow target;
                if (!rows.TryGetValue(rowKey, out target))
                {
                    target = result.NewRow();
                    foreach (var key in keyColumns) if (table.Columns.Contains(key)) target[key] = source[key];
                    result.Rows.Add(target);
                    rows[rowKey] = target;
                }
                var value = source[valueColumn];
                // Example: with pivot Month and key Year, the rows (2020, Jan, 5), (2020, Jan, 3)
                // and (2020, Feb, 2) give one row 2020 with Jan 8 and Feb 2. The first value is
                // stored as read, and later values are summed as decimal.
                target[pivot] = target[pivot] == DBNull.Value ? value : (object)(Convert.ToDecimal(target[pivot]) + Convert.ToDecimal(value));
            }
            if (fillZero)
                foreach (DataRow row in result.Rows)
                    foreach (DataColumn column in result.Columns)
                        if (!keyColumns.Contains(column.ColumnName) && row[column] == DBNull.Value) row[column] = 0;
            return result;
        }
    }
}
