/*
 * Defines the ItemWithWrongDate table with ten columns whose names are kept in static fields.
 * InitClass builds those columns, while InitVars binds the column properties to ones that already
 * exist. Rows are ItemWithWrongDateRow unless PlugInService supplies another row. TableInfo maps
 * each column to a database column and SQL type, with DummyID as the key. GetColumns gives display
 * metadata with captions looked up in the DsItemWithWrongDate resource, and both it and TableInfo
 * are built once and then cached. Every constructor hooks the row-deleting and row-deleted events
 * to handlers that currently do nothing.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Runtime.Serialization;

using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.DAL;
using RENNOTIA.Framework.Messages;
using RENNOTIA.Framework.PlugIn;

namespace RENNOTIA.General.UpdateDate1400.Common
{
    public class ItemWithWrongDateDataTable: BaseDataTable<ItemWithWrongDateRow>
	{
		/// <summary>
		/// Row properties, InitVars, InitClass, TableInfo and GetColumns all find columns by these
		/// names. TableInfo pairs each name with a separate literal database column name, so
		/// renaming one here does not rename the database column.
		/// </summary>
		public static string DummyIDColumnName = "DummyID";
		public static string TitleColumnName = "Title";
		public static string HeaderNumberColumnName = "HeaderNumber";
		public static string DateColumnName = "Date";
		public static string ShouldAddColumnName = "ShouldAdd";
		public static string FieldNameColumnName = "FieldName";
		public static string TableNameColumnName = "TableName";
		public static string NewDateColumnName = "NewDate";
		public static string ItemIDColumnName = "ItemID";
		public static string IDNameColumnName = "IDName";
        private Int32 deletingParentRef = 0;


        #region Constructor


        /// <summary>
        /// Uses "ItemWithWrongDate" as the table name. CreateInstance calls this constructor too.
        /// </summary>
        public ItemWithWrongDateDataTable(): this("ItemWithWrongDate")
        {
        }

        /// <summary>
        /// Constructor to use when de-serializing a dataset
        /// </summary>
        protected ItemWithWrongDateDataTable(SerializationInfo info, StreamingContext context) : base(info, context)
        {

            // A table rebuilt from serialized data gets the same delete handlers as a newly built
            // one.
            this.SubscribeToRowDelete();
        }



		public ItemWithWrongDateDataTable(string tableName): base(tableName)
		{

            // Each constructor subscribes exactly once. A second call would add the handlers
            // again, and each would then run twice per delete.
            this.SubscribeToRowDelete();
		}

        public ItemWithWrongDateDataTable(DataTable table):base(table)
        {

            this.SubscribeToRowDelete();
        }



        /// <summary>
        /// Hooks typed delete events from BaseDataTable to the two handlers below, both of which
        /// are empty.
        /// </summary>
        void SubscribeToRowDelete()
        {
            this.RowDeleted += new EventHandler<RowChangeEventArgs<ItemWithWrongDateRow>>(ItemWithWrongDateDataTable_RowDeleted);
            this.RowDeleting += new EventHandler<RowChangeEventArgs<ItemWithWrongDateRow>>(ItemWithWrongDateDataTable_RowDeleting);
        }

        #endregion Constructor

        private void ItemWithWrongDateDataTable_RowDeleting(object sender, RowChangeEventArgs<ItemWithWrongDateRow> e)
        {

        }

        private void ItemWithWrongDateDataTable_RowDeleted(object sender, RowChangeEventArgs<ItemWithWrongDateRow> e)
        {
        }


        #region Columns	

        /// <summary>
        /// Each column property is null until InitClass creates the column or InitVars finds it by
        /// name.
        /// </summary>
        public DataColumn DummyIDColumn
        {
            get;
            private set;
        }
		
		public DataColumn TitleColumn
        {
            get;
            private set;
        }
		
		public DataColumn HeaderNumberColumn
        {
            get;
            private set;
        }
		
		public DataColumn DateColumn
        {
            get;
            private set;
        }
		
		public DataColumn ShouldAddColumn
        {
            get;
            private set;
        }
		
		public DataColumn FieldNameColumn
        {
            get;
            private set;
        }
		
		public DataColumn TableNameColumn
        {
            get;
            private set;
        }
		
		public DataColumn NewDateColumn
        {
            get;
            private set;
        }
		
		public DataColumn ItemIDColumn
        {
            get;
            private set;
        }
		
		public DataColumn IDNameColumn
        {
            get;
            private set;
        }

        #endregion Columns	

		/// <summary>
		/// ADO.NET calls CreateInstance when it clones or copies a table, so the copy is this type,
		/// not a plain DataTable.
		/// </summary>
		protected override DataTable CreateInstance()
        {
            return new ItemWithWrongDateDataTable();
        }

        protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
        {
            // The plug-in service gets the first chance to build the row. A null result falls back
            // to the typed row of this table.
            DataRow retVal = PlugInService.NewRowFromBuilder(builder, this);
            if (retVal == null)
            {
                return new ItemWithWrongDateRow(builder);
            }
            else
            {
                return retVal;
            }
        }


        public override void InitVars()
        {
		// Columns[name] returns null for a name that is missing, so a schema without one of these
		// columns leaves the matching property null and no error is raised here.
		this.DummyIDColumn = base.Columns[DummyIDColumnName];
		this.TitleColumn = base.Columns[TitleColumnName];
		this.HeaderNumberColumn = base.Columns[HeaderNumberColumnName];
		this.DateColumn = base.Columns[DateColumnName];
		this.ShouldAddColumn = base.Columns[ShouldAddColumnName];
		this.FieldNameColumn = base.Columns[FieldNameColumnName];
		this.TableNameColumn = base.Columns[TableNameColumnName];
		this.NewDateColumn = base.Columns[NewDateColumnName];
		this.ItemIDColumn = base.Columns[ItemIDColumnName];
		this.IDNameColumn = base.Columns[IDNameColumnName];
        }



        public override void InitClass()
        {
			#region Initialize  Properties

			// Columns are added in this order, which fixes their ordinal positions in the table.
			this.DummyIDColumn = new DataColumn(DummyIDColumnName, typeof(System.Int32), null, MappingType.Element);
			base.Columns.Add(DummyIDColumn);
			this.DummyIDColumn.AllowDBNull = true;
			// This constraint is flagged as primary key, so adding it makes DummyID the PrimaryKey
			// of the table. ADO.NET then forbids duplicate or DBNull DummyID values, despite the
			// AllowDBNull set just before.
			this.Constraints.Add(new UniqueConstraint("ConstraintDummyID", new DataColumn[]{DummyIDColumn}, true));
			this.DummyIDColumn.Unique = true;
			this.TitleColumn = new DataColumn(TitleColumnName, typeof(System.String), null, MappingType.Element);
			base.Columns.Add(TitleColumn);
			this.TitleColumn.AllowDBNull = true;
			this.HeaderNumberColumn = new DataColumn(HeaderNumberColumnName, typeof(System.String), null, MappingType.Element);
			base.Columns.Add(HeaderNumberColumn);
			this.HeaderNumberColumn.AllowDBNull = true;
			this.DateColumn = new DataColumn(DateColumnName, typeof(System.DateTime), null, MappingType.Element);
			base.Columns.Add(DateColumn);
			this.DateColumn.AllowDBNull = true;
			this.ShouldAddColumn = new DataColumn(ShouldAddColumnName, typeof(System.Boolean), null, MappingType.Element);
			base.Columns.Add(ShouldAddColumn);
			this.ShouldAddColumn.AllowDBNull = true;
			this.FieldNameColumn = new DataColumn(FieldNameColumnName, typeof(System.String), null, MappingType.Element);
			base.Columns.Add(FieldNameColumn);
			this.FieldNameColumn.AllowDBNull = true;
			this.TableNameColumn = new DataColumn(TableNameColumnName, typeof(System.String), null, MappingType.Element);
			base.Columns.Add(TableNameColumn);
			this.TableNameColumn.AllowDBNull = true;
			this.NewDateColumn = new DataColumn(NewDateColumnName, typeof(System.DateTime), null, MappingType.Element);
			base.Columns.Add(NewDateColumn);
			this.NewDateColumn.AllowDBNull = true;
			this.ItemIDColumn = new DataColumn(ItemIDColumnName, typeof(System.Int32), null, MappingType.Element);
			base.Columns.Add(ItemIDColumn);
			this.ItemIDColumn.AllowDBNull = true;
			this.IDNameColumn = new DataColumn(IDNameColumnName, typeof(System.String), null, MappingType.Element);
			base.Columns.Add(IDNameColumn);
			this.IDNameColumn.AllowDBNull = true;
			
			#endregion Columns
        }
        /// <summary>
        /// Built on the first read of TableInfo and returned from then on, so any change a caller
        /// makes to the returned object lasts for the life of the table.
        /// </summary>
        TableInfo _tableInfo = null;
        public override TableInfo TableInfo
        {
            get
            {
                if (_tableInfo != null)
                {
                    return _tableInfo;
                }

				var tableInfo = new TableInfo();
				tableInfo.ReadFromDBObject = @"";
				tableInfo.SaveToDBObject = @"";
				// Each DBColumnInfo pairs a column name in this table with a database column and
				// its SqlDbType. All ten are marked ColumnDirection.Both and visible in import and
				// export.
				var dbColumnInfo = new DBColumnInfo(DummyIDColumnName, "DummyID", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.Int);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				// DummyID is named as the key on the database side as well, matching the
				// primary-key constraint set in InitClass.
				tableInfo.PKColumn = "DummyID";
				dbColumnInfo = new DBColumnInfo(TitleColumnName, "Title", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.NVarChar);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(HeaderNumberColumnName, "HeaderNumber", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.NVarChar);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(DateColumnName, "Date", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.DateTime);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(ShouldAddColumnName, "ShouldAdd", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.Bit);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(FieldNameColumnName, "FieldName", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.NVarChar);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(TableNameColumnName, "TableName", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.NVarChar);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(NewDateColumnName, "NewDate", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.DateTime);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(ItemIDColumnName, "ItemID", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.Int);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
				dbColumnInfo = new DBColumnInfo(IDNameColumnName, "IDName", RENNOTIA.Framework.DAL.ColumnDirection.Both, 0, System.Data.SqlDbType.NVarChar);
				dbColumnInfo.VisibleInImport = true;
				dbColumnInfo.VisibleInExport = true;
				tableInfo.ColumnInfos.Add(dbColumnInfo);
	            _tableInfo = tableInfo;
				return tableInfo;
            }
        }
		/// <summary>
		/// A cache for GetColumns(), null until its first call.
		/// </summary>
		List<ColumnInfo> _columns;
		public override List<ColumnInfo> GetColumns()
        {
            // Filled only on the first call, and later calls return the same list object. A caller
            // that changes that list changes it for every later caller.
            if (_columns == null)
            {
                _columns = new List<ColumnInfo>();
                GetColumns(_columns);
            }
            return _columns;
        }

        /// <summary>
        /// Appends to the list the caller passes in, so these ten entries come first and
        /// base.GetColumns adds its own after them. All have Order 0, so sorting by Order cannot
        /// separate them.
        /// </summary>
        public override void GetColumns(List<ColumnInfo> columns)
        {
			
			// The caption key points into the resource named by ResourceBaseFileName, and the two
			// strings must stay in step.
			columns.Add(new IntegerColumnInfo(DummyIDColumnName, new SgMessage("ItemWithWrongDateDataTable.DummyIDColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false, HasThousandSeparator = false
			});
			columns.Add(new TextColumnInfo(TitleColumnName, new SgMessage("ItemWithWrongDateDataTable.TitleColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			columns.Add(new TextColumnInfo(HeaderNumberColumnName, new SgMessage("ItemWithWrongDateDataTable.HeaderNumberColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			// The date is shown with CalendarType.Miladi as a date only, with no time part.
			// NewDate below is set up the same way.
			columns.Add(new DateTimeColumnInfo(DateColumnName, new SgMessage("ItemWithWrongDateDataTable.DateColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate"), CalendarType.Miladi, DateTimeDisplayType.Date) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			columns.Add(new BooleanColumnInfo(ShouldAddColumnName, new SgMessage("ItemWithWrongDateDataTable.ShouldAddColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			columns.Add(new TextColumnInfo(FieldNameColumnName, new SgMessage("ItemWithWrongDateDataTable.FieldNameColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			columns.Add(new TextColumnInfo(TableNameColumnName, new SgMessage("ItemWithWrongDateDataTable.TableNameColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			columns.Add(new DateTimeColumnInfo(NewDateColumnName, new SgMessage("ItemWithWrongDateDataTable.NewDateColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate"), CalendarType.Miladi, DateTimeDisplayType.Date) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			// HasThousandSeparator is set only on the integer columns, and false keeps ItemID
			// values without digit grouping.
			columns.Add(new IntegerColumnInfo(ItemIDColumnName, new SgMessage("ItemWithWrongDateDataTable.ItemIDColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false, HasThousandSeparator = false
			});
			columns.Add(new TextColumnInfo(IDNameColumnName, new SgMessage("ItemWithWrongDateDataTable.IDNameColumnName", "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate")) 
			{
				Visible = true, 
				DefaultDisplayWidth = 0, 
				Order = 0, 
				IsSecondText = false, 
				Visibility = VisibilityType.Both
				, IsSearchField = false
			});
			base.GetColumns(columns);
        }


        /// <summary>
        /// Adds no behavior of its own: column-change handling is entirely in the base class.
        /// </summary>
        protected override void OnColumnChanged(DataColumnChangeEventArgs e)
        {
            base.OnColumnChanged(e);

        }
		
        #region EntityName

        /// <summary>
        /// This resource key is looked up in the file named by ResourceBaseFileName to give the
        /// display name of the entity.
        /// </summary>
        public override string EntityNameResourceKey
        {
            get { return "ItemWithWrongDateDataTable.EntityName"; }
        }

        #endregion EntityName

        public override string ResourceBaseFileName
        {
            get
            {
                return "RENNOTIA.General.UpdateDate1400.Common.DsItemWithWrongDate";
            }
        }
    }
}
