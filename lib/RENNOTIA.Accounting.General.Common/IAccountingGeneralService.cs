using RENNOTIA.Accounting.AccountManagement.Common;
using RENNOTIA.Framework.Eventing;

namespace RENNOTIA.Accounting.General.Common
{
    /// <summary>The accounting general service: handles account events that touch the accounting settings.</summary>
    public interface IAccountingGeneralService
    {
        void BeforeDeleteingAccountHandler(object sender, EntityEventArgs<DsAccount> e);
    }
}
