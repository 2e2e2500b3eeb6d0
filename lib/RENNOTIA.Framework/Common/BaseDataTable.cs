/*
 * Base types for typed entity tables and data sets. BaseDataTable makes each row of the table a
 * TRow, lets the table be indexed and enumerated as TRow, and raises its own typed RowDeleting and
 * RowDeleted events after the DataTable ones. A derived table builds its columns in InitClass,
 * which the name and copy constructors call; the serialization constructor calls InitVars instead,
 * since DataTable restores the columns from the stream. BaseDataSet treats its first table as the
 * master table.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Runtime.Serialization;
using RENNOTIA.Framework.Messages;

namespace RENNOTIA.Framework.Common
{
    public interface IBaseDataTable
    {
        TableInfo TableInfo { get; }
        string EntityName { get; }
        List<ColumnInfo> GetColumns();
    }

    public class RowChangeEventArgs<TRow> : EventArgs
    {
        public RowChangeEventArgs(TRow row, DataRowAction action) { Row = row; Action = action; }
        public TRow Row { get; private set; }
        public DataRowAction Action { get; private set; }
    }

    /// <summary>A typed entity table: the derived table builds its columns in InitClass and finds them again in InitVars.</summary>
    public abstract class BaseDataTable<TRow> : DataTable, IBaseDataTable, IEnumerable<TRow> where TRow : BaseDataRow
    {
        protected BaseDataTable(string tableName) : base(tableName)
        {
            // InitClass runs before the derived constructor's body, so it cannot rely on anything
            // that body sets.
            InitClass();
        }

        protected BaseDataTable(DataTable table) : base(table.TableName)
        {
            InitClass();
            // Merge copies the given table's rows into the columns that InitClass has just built.
            Merge(table);
        }

        protected BaseDataTable(SerializationInfo info, StreamingContext context) : base(info, context)
        {
            InitVars();
        }

        /// <summary>
        /// These hide DataTable's events with typed ones; a handler added through a plain DataTable
        /// reference gets only the untyped events.
        /// </summary>
        public new event EventHandler<RowChangeEventArgs<TRow>> RowDeleting;
        public new event EventHandler<RowChangeEventArgs<TRow>> RowDeleted;

        public abstract void InitVars();
        public abstract void InitClass();

        public virtual TableInfo TableInfo { get { return new TableInfo(); } }

        public virtual string EntityNameResourceKey { get { return null; } }
        public virtual string ResourceBaseFileName { get { return null; } }

        public string EntityName
        {
            // Without a resource key there is no entity name; otherwise the name is the UI title
            // of the message for that key.
            get { return EntityNameResourceKey == null ? null : new SgMessage(EntityNameResourceKey, ResourceBaseFileName).UITitle; }
        }

        /// <summary>
        /// A derived table adds its columns by overriding the list-filling overload; by default the
        /// list is empty.
        /// </summary>
        public virtual List<ColumnInfo> GetColumns()
        {
            var columns = new List<ColumnInfo>();
            GetColumns(columns);
            return columns;
        }

        public virtual void GetColumns(List<ColumnInfo> columns) { }

        public TRow this[int index] { get { return (TRow)Rows[index]; } }

        public new TRow NewRow() { return (TRow)base.NewRow(); }

        /// <summary>
        /// Tells DataTable that its rows are TRow, which the casts in the indexer, NewRow and the
        /// enumerator rely on.
        /// </summary>
        protected override Type GetRowType() { return typeof(TRow); }

        protected override void OnRowDeleting(DataRowChangeEventArgs e)
        {
            base.OnRowDeleting(e);
            // The typed event is raised after the base handlers, with the same row and action.
            RowDeleting?.Invoke(this, new RowChangeEventArgs<TRow>((TRow)e.Row, e.Action));
        }

        protected override void OnRowDeleted(DataRowChangeEventArgs e)
        {
            base.OnRowDeleted(e);
            RowDeleted?.Invoke(this, new RowChangeEventArgs<TRow>((TRow)e.Row, e.Action));
        }

        public IEnumerator<TRow> GetEnumerator()
        {
            foreach (DataRow row in Rows) yield return (TRow)row;
        }

        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    /// <summary>An entity's data set: its first table is the master table.</summary>
    public abstract class BaseDataSet : DataSet
    {
        protected BaseDataSet() { SystemsKind = new List<SubSystemsKind>(); }

        /// <summary>
        /// With no tables the master table is null.
        /// </summary>
        public virtual DataTable MasterDataTable { get { return Tables.Count > 0 ? Tables[0] : null; } }

        public List<SubSystemsKind> SystemsKind { get; private set; }
    }
}
