using RENNOTIA.Framework.Aspects;

namespace RENNOTIA.General.UpdateDate1400.Common
{
    /// <summary>
    /// Used for invoking methods on RENNOTIA.General.UpdateDate1400.Business.ItemWithWrongDateBusiness class.
    /// </summary>
    public interface IItemWithWrongDateBusiness : RENNOTIA.Framework.Business.IBaseBusiness<DsItemWithWrongDate>
    {
        // Start methods to be used by client (designer section mark:EntityOperations)
        [RENNOTIA.Framework.Aspects.Transactional]
		void Update(ItemWithWrongDateRow[] itemRows);
        // End methods to be used by client (designer section mark:EntityOperations)
        // Start business services (designer section mark:BusinessServices)
        DsItemWithWrongDate FetchAllItems();
        // End business services (designer section mark:BusinessServices)
    }
}
