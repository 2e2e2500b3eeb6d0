using System.Data;

namespace RENNOTIA.Framework.Common
{
    /// <summary>A typed row of an entity table: each kind of row says which column holds its ID.</summary>
    public abstract class BaseDataRow : DataRow
    {
        protected BaseDataRow(DataRowBuilder rb) : base(rb) { }

        public abstract int ID { get; set; }
    }

    /// <summary>Marks rows that carry a CreationDate column.</summary>
    public interface ITrackedDataRow { }

    /// <summary>The entities that an entity action runs on.</summary>
    public interface IIterator { }

    public enum SubSystemsKind { General, Accounting, Inventory, Sales, Purchase, Treasury, Reports }
}
