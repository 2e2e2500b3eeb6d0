using RENNOTIA.General.UpdateDate1400.Common;
using RENNOTIA.General.UpdateDate1400.Common;
using RENNOTIA.Framework.Business;

namespace RENNOTIA.General.UpdateDate1400.Business
{
	/// <summary>
	/// Business Class for ItemWithWrongDate
	/// </summary>
	public class ItemWithWrongDateBusiness : BaseBusiness<DsItemWithWrongDate, ItemWithWrongDateDAO>, IItemWithWrongDateBusiness
	{
		#region Business methods

		/// <summary>
		/// Update
		/// </summary>
		/// <param name="itemRows"></param>
		public void Update(ItemWithWrongDateRow[] itemRows)
		{
			DAO.Update(itemRows);
		}

		/// <summary>
		/// Fetch All ItemWithWrongDate
		/// </summary>
		/// <returns>A collection of ItemWithWrongDateRow</returns>
		public DsItemWithWrongDate FetchAllItems()
		{
            return DAO.FetchAllItems();
		}
		#endregion
	}   
}
