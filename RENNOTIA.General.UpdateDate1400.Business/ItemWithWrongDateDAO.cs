/*
 * Partial data-access class extending DsItemWithWrongDateBaseDAO, adding only a parameterless
 * constructor.
 */
using System.Data.SqlTypes;
using RENNOTIA.General.UpdateDate1400.Common;

namespace RENNOTIA.General.UpdateDate1400.Business
{
    public partial class ItemWithWrongDateDAO : DsItemWithWrongDateBaseDAO
    {
        /// <summary>
        /// Does nothing itself beyond implicitly calling the base class's parameterless
        /// constructor.
        /// </summary>
        public ItemWithWrongDateDAO()
        {
        }

    }
}
