using System.Runtime.Serialization;
using RENNOTIA.Framework.Common;

namespace RENNOTIA.General.UpdateDate1400.Common
{
    /// <summary>The items whose dates are wrong, with the new date each should get.</summary>
    public class DsItemWithWrongDate : BaseDataSet
    {
        public DsItemWithWrongDate()
        {
            DataSetName = "DsItemWithWrongDate";
            ItemWithWrongDate = new ItemWithWrongDateDataTable();
            Tables.Add(ItemWithWrongDate);
        }

        public ItemWithWrongDateDataTable ItemWithWrongDate { get; private set; }
    }
}
