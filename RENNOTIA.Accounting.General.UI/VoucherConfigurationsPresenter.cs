/*
 * Concrete presenter that adds nothing and hands its view to the base constructor.
 */
namespace RENNOTIA.Accounting.General.UI
{
    public class VoucherConfigurationsPresenter : VoucherConfigurationsPresenterBase
    {
        public VoucherConfigurationsPresenter(IVoucherConfigurationsView configView) : base(configView) { }
    }
}
