/*
 * Wraps one row of ItemWithWrongDateDataTable in typed properties, each of which reads and writes
 * one named column through the row indexer. Getters turn DBNull into a default value (0, null,
 * false or DateTime.MinValue), so callers cannot tell an empty column from one that holds that
 * default. Setters write only when the stored value is DBNull or different, so assigning the
 * current value leaves the row untouched. The constructor caches the owning table and then runs
 * SetLookupTitles, and ID is routed to DummyID.
 */
using System;
using System.Data;
using RENNOTIA.Framework.Common;

namespace RENNOTIA.General.UpdateDate1400.Common
{
    public class ItemWithWrongDateRow: BaseDataRow
    {
        /// <summary>
        /// The owning table, already cast to its concrete type. SetDataTable fills it once in the
        /// constructor.
        /// </summary>
        private ItemWithWrongDateDataTable dataTable;

        /// <summary>
        /// Constructor.
        /// </summary>
        internal ItemWithWrongDateRow(DataRowBuilder rb) : base(rb)
        {
            // SetDataTable is virtual and called from the constructor, so an override runs before
            // the body of any subclass constructor has set that subclass's own fields.
            SetDataTable();
            SetLookupTitles();
        }

        protected  virtual void SetDataTable()
        {
            // This cast throws InvalidCastException unless the owning table is an
            // ItemWithWrongDateDataTable or a subclass of it.
            dataTable = (ItemWithWrongDateDataTable)(base.Table);
        }

        /// <summary>
        /// Sets the Title of the Lookup fields in the row.
        /// </summary>
        private void SetLookupTitles()
        {
            // The try block is empty, so neither catch can run yet. Code placed here that reads a
            // deleted row would have its RowNotInTableException swallowed, and any other exception
            // rethrown.
            try
            {
            }
            catch (RowNotInTableException)
            {
                //if the row is deleted, we can't access properties of the row and the setting of Lookup titles will cause an exception (RowNotInTableException)
                //We can just discard this exception because [the row is deleted, so its title came from DB]
            }
            catch (Exception)
            {
                // A bare throw rethrows the exception with its original stack trace intact.
                throw;
            }
        }

        #region overrided properties
		
		/// <summary>
		/// DummyID is the key column, unique in InitClass and PKColumn in TableInfo. A DBNull key
		/// reads as 0.
		/// </summary>
		public Int32 DummyID
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.DummyIDColumnName]));
                if (val == Convert.DBNull)
                {
                    return 0;
                }
                else 
                { 
                    // This unboxing cast needs the stored value to be exactly Int32. InitClass
                    // types the column that way.
                    return   (Int32)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.DummyIDColumnName]);
				// The DBNull test short-circuits, so the cast runs only on a real value. If the
				// stored value is 5 and 5 is assigned, nothing is written, so the row state and
				// ColumnChanged events stay as they were.
				if (val == Convert.DBNull || (Int32)val != value)
				{
                this[ItemWithWrongDateDataTable.DummyIDColumnName] = value;
				}
            }
        }
		
		/// <summary>
		/// BaseDataRow code that reads or sets ID works on the DummyID column.
		/// </summary>
		public override int ID
        {
            get
            {
                return  this.DummyID;
            }
            set
            {
                this.DummyID = value;
            }
        }
		
		public String Title
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.TitleColumnName]));
                if (val == Convert.DBNull)
                {
                    return null;
                }
                else 
                { 
                    return   (String)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.TitleColumnName]);
				// String != compares text, not references, so assigning an equal string held in
				// another instance still counts as no change.
				if (val == Convert.DBNull || (String)val != value)
				{
                this[ItemWithWrongDateDataTable.TitleColumnName] = value;
				}
            }
        }
		
		public String HeaderNumber
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.HeaderNumberColumnName]));
                if (val == Convert.DBNull)
                {
                    return null;
                }
                else 
                { 
                    return   (String)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.HeaderNumberColumnName]);
				if (val == Convert.DBNull || (String)val != value)
				{
                this[ItemWithWrongDateDataTable.HeaderNumberColumnName] = value;
				}
            }
        }
		
		public DateTime Date
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.DateColumnName]));
                if (val == Convert.DBNull)
                {
                    // DateTime.MinValue stands in for a missing date, so a stored MinValue and
                    // DBNull read the same.
                    return default(DateTime);
                }
                else 
                { 
                    return   (DateTime)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.DateColumnName]);
				// DateTime != compares ticks only and ignores Kind, so a value that differs from
				// the stored one only in Kind is not written.
				if (val == Convert.DBNull || (DateTime)val != value)
				{
                this[ItemWithWrongDateDataTable.DateColumnName] = value;
				}
            }
        }
		
		public Boolean ShouldAdd
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.ShouldAddColumnName]));
                if (val == Convert.DBNull)
                {
                    // A DBNull flag reads as false, the same as a stored false.
                    return false;
                }
                else 
                { 
                    return   (Boolean)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.ShouldAddColumnName]);
				if (val == Convert.DBNull || (Boolean)val != value)
				{
                this[ItemWithWrongDateDataTable.ShouldAddColumnName] = value;
				}
            }
        }
		
		public String FieldName
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.FieldNameColumnName]));
                if (val == Convert.DBNull)
                {
                    return null;
                }
                else 
                { 
                    return   (String)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.FieldNameColumnName]);
				if (val == Convert.DBNull || (String)val != value)
				{
                this[ItemWithWrongDateDataTable.FieldNameColumnName] = value;
				}
            }
        }
		
		public String TableName
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.TableNameColumnName]));
                if (val == Convert.DBNull)
                {
                    return null;
                }
                else 
                { 
                    return   (String)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.TableNameColumnName]);
				if (val == Convert.DBNull || (String)val != value)
				{
                this[ItemWithWrongDateDataTable.TableNameColumnName] = value;
				}
            }
        }
		
		public DateTime NewDate
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.NewDateColumnName]));
                if (val == Convert.DBNull)
                {
                    // Like Date, a missing NewDate reads as DateTime.MinValue.
                    return default(DateTime);
                }
                else 
                { 
                    return   (DateTime)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.NewDateColumnName]);
				if (val == Convert.DBNull || (DateTime)val != value)
				{
                this[ItemWithWrongDateDataTable.NewDateColumnName] = value;
				}
            }
        }
		
		public Int32 ItemID
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.ItemIDColumnName]));
                if (val == Convert.DBNull)
                {
                    // A DBNull ItemID reads as 0, which cannot be told apart from a stored 0.
                    return 0;
                }
                else 
                { 
                    return   (Int32)((val));
                }
            }
            set
            {
				Object val = (this[ItemWithWrongDateDataTable.ItemIDColumnName]);
				if (val == Convert.DBNull || (Int32)val != value)
				{
                this[ItemWithWrongDateDataTable.ItemIDColumnName] = value;
				}
            }
        }
		
		public String IDName
        {
            get
            {
                Object val =  ((this[ItemWithWrongDateDataTable.IDNameColumnName]));
                if (val == Convert.DBNull)
                {
                    return null;
                }
                else 
                { 
                    return   (String)((val));
                }
            }
            set
            {
				// The same write-only-on-change rule as the other string properties. The first
				// assignment always writes while the column holds DBNull.
				Object val = (this[ItemWithWrongDateDataTable.IDNameColumnName]);
				if (val == Convert.DBNull || (String)val != value)
				{
                this[ItemWithWrongDateDataTable.IDNameColumnName] = value;
				}
            }
        }
        #endregion overrided properties
    }
}
