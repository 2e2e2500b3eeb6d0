/*
 * Defines a typed account table with ID, Title and FullCode columns, a data set that holds one
 * such table, and two list views that fill that table from [ACC].[Account]. The table builds its
 * columns in InitClass, which its base constructor calls, and NewRowFromBuilder makes every row a
 * NewAccountRow so the row properties can read those columns by name. NewAccountSlUiview builds
 * its query from the Condition property, so a derived view changes only the WHERE clause.
 */
using System;
using System.Collections.Generic;
using System.Data;
using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.DAL;
using RENNOTIA.Framework.UI;

namespace RENNOTIA.Accounting.AccountManagement.Common
{
    /// <summary>Accounts as [ACC].[Account] holds them: ID, Title, FullCode, Level (3 = subsidiary ledger) and HasDL (takes detail ledgers).</summary>
    public class NewAccountDataTable : BaseDataTable<NewAccountRow>
    {
        public static string IDColumnName = "ID";
        public static string TitleColumnName = "Title";
        public static string FullCodeColumnName = "FullCode";

        public NewAccountDataTable() : base("Account") { }

        /// <summary>
        /// Left empty because the rows reach their columns by name rather than through cached
        /// column fields.
        /// </summary>
        public override void InitVars() { }

        public override void InitClass()
        {
            Columns.Add(IDColumnName, typeof(int));
            Columns.Add(TitleColumnName, typeof(string));
            Columns.Add(FullCodeColumnName, typeof(string));
        }

        /// <summary>
        /// Lets DataTable's Clone and Copy produce this typed table rather than a plain DataTable.
        /// </summary>
        protected override DataTable CreateInstance() { return new NewAccountDataTable(); }
        protected override DataRow NewRowFromBuilder(DataRowBuilder builder) { return new NewAccountRow(builder); }
    }

    public class NewAccountRow : BaseDataRow
    {
        internal NewAccountRow(DataRowBuilder rb) : base(rb) { }

        public override int ID
        {
            // A null ID reads as 0 rather than failing on the cast; Title and FullCode read null
            // through the as string conversion.
            get { return this[NewAccountDataTable.IDColumnName] == DBNull.Value ? 0 : (int)this[NewAccountDataTable.IDColumnName]; }
            set { this[NewAccountDataTable.IDColumnName] = value; }
        }

        public string Title
        {
            get { return this[NewAccountDataTable.TitleColumnName] as string; }
            set { this[NewAccountDataTable.TitleColumnName] = value; }
        }

        public string FullCode
        {
            get { return this[NewAccountDataTable.FullCodeColumnName] as string; }
            set { this[NewAccountDataTable.FullCodeColumnName] = value; }
        }
    }

    public class DsAccount : BaseDataSet
    {
        public DsAccount()
        {
            // The account table is added as the set's first table, so BaseDataSet.MasterDataTable
            // returns it.
            Account = new NewAccountDataTable();
            Tables.Add(Account);
        }

        public NewAccountDataTable Account { get; private set; }
    }

    /// <summary>The subsidiary-ledger accounts.</summary>
    public class NewAccountSlUiview : UIView
    {
        protected virtual string Condition { get { return "[Level] = 3"; } }

        protected override DataTable FetchData()
        {
            // The Condition text is joined to the query as it stands, so an override must be a
            // complete SQL predicate.
            return DatabaseHelper.Fill(new NewAccountDataTable(), "SELECT ID, Title, FullCode FROM [ACC].[Account] WHERE " + Condition, null);
        }
    }

    /// <summary>The subsidiary-ledger accounts that take no detail ledger.</summary>
    public class NewAccountSlWithOutDlUiview : NewAccountSlUiview
    {
        /// <summary>
        /// Narrows the base view's Level 3 filter to accounts whose HasDL is 0.
        /// </summary>
        protected override string Condition { get { return "[Level] = 3 AND HasDL = 0"; } }
    }
}
