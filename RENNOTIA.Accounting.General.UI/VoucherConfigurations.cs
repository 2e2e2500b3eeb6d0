/*
 * Defines an account-settings page that builds its labels, selectors and checkbox in
 * InitializeComponent and exposes each one through a read-only property, so a
 * VoucherConfigurationsPresenter can reach them through IVoucherConfigurationsView. The page gets
 * its titles from the presenter. Its position among the settings pages depends on a licence check,
 * and its read-only state depends on a security check; both are recomputed each time they are
 * read. InitializeUI runs the base class setup first and then hands control to the presenter. The
 * property getters only return designer fields, so the page itself keeps no state beyond those
 * controls.
 */
using System;
using RENNOTIA.Framework.Association;
using RENNOTIA.Framework.Configuration;
using RENNOTIA.Framework.Licensing;
using RENNOTIA.Framework.Security;

namespace RENNOTIA.Accounting.General.UI
{
    [Association(AssociationType.Control, VersionLevelType.ControlType)]
    public partial class VoucherConfigurations : 
        SgConfigurationControl,
        IVoucherConfigurationsView,
        RENNOTIA.Controls.Panels.IBaseView
    {
        #region Overridden Properties

        public override int OrderInSetting
        {
            get
            {
                // Returns 11 when the AccountManagement subsystem is active and -1 otherwise. The
                // getter asks LicenseService on every read, so a change in licence state shows up
                // the next time the value is read.
                if (LicenseService.IsSubsystemActive(LicenseSubSystem.AccountManagement))
                    return 11;
                return -1;
            }
        }

        #endregion

        #region Properties

        /// <summary>
        /// Because this is expression-bodied, GetCurrentPresenter is called on every access.
        /// TitleEnglish, TitlePersian, InitializeUI and ViewPresenter each go through it rather
        /// than through a stored field.
        /// </summary>
        public virtual VoucherConfigurationsPresenter Presenter => GetCurrentPresenter<VoucherConfigurationsPresenter>();

        /// <summary>
        /// Both titles come from the presenter, so reading either one also calls
        /// GetCurrentPresenter.
        /// </summary>
        public override string TitleEnglish => Presenter.TitleEnglish;

        public override string TitlePersian => Presenter.TitlePersian;

        #endregion

        #region Overridden methods

        public override bool ReadOnly
        {
            get
            {
                // True whenever the current user lacks the
                // "Configuration.Configurations.VoucherEdit" permission. It is checked again on
                // each read.
                return (!SecurityService.HasAccess("Configuration.Configurations.VoucherEdit"));
            }
        }

        public override void InitializeUI()
        {
            // The base class initializes first, so whatever the presenter sets up in the next call
            // is applied on top of the base class's own setup.
            base.InitializeUI();
            Presenter.InitializeUI();
        }

        #endregion

        #region Ctor

        public VoucherConfigurations()
        {
            // Creates every control that the view properties below return, so those properties are
            // non-null once construction finishes.
            InitializeComponent();
        }

        #endregion

        #region IVoucherConfigurations Members

        /// <summary>
        /// Exposes the same presenter instance as Presenter, typed as object for the IBaseView
        /// contract.
        /// </summary>
        public object ViewPresenter => Presenter;

        /// <summary>
        /// Each label property returns the designer field directly with no copy, so changes made
        /// through the view act on the control shown on the page.
        /// </summary>
        public RENNOTIA.Controls.SgLabel LblSlSaleOfGoods => lblSlSaleOfGoods;

        public RENNOTIA.Controls.SgLabel LblSlSalesOfServices => lblSlSalesOfServices;

        public RENNOTIA.Controls.SgLabel LblSlReturnSalesOfGoods => lblSlReturnSalesOfGoods;

        public RENNOTIA.Controls.SgLabel LblSlReturnServiceSales => lblSlReturnServiceSales;

        public RENNOTIA.Controls.SgLabel LblSlSaleDiscount => lblSlSaleDiscount;

        public RENNOTIA.Controls.SgLabel LblSlDiscountservicesales => lblSlDiscountservicesales;

        public RENNOTIA.Controls.SgLabel LblSlAccountsReceivable => lblSlAccountsReceivable;

        public RENNOTIA.Controls.SgLabel LblSlTheCostOfGoodsSold => lblSlTheCostOfGoodsSold;

        public RENNOTIA.Controls.SgLabel LblSlInventory => lblSlInventory;

        public RENNOTIA.Controls.SgLabel LblSlCommissionFee => lblSlCommissionFee;

        public RENNOTIA.Controls.SgLabel LblSlValueAddedFeesPaid => lblSlValueAddedFeesPaid;

        public RENNOTIA.Controls.SgLabel LblSlVATPaid => lblSlVATPaid;

        public RENNOTIA.Controls.SgLabel LblSlAccountsPayable => lblSlAccountsPayable;

        public RENNOTIA.Controls.SgLabel LblSlCostOfConsumptionAndWaste => lblSlCostOfConsumptionAndWaste;

        /// <summary>
        /// The label and selector for transferring cost are created with Visible set to false and
        /// placed at the same y position, 1309, as the work-in-process row. Showing them again
        /// would make the two rows overlap unless one of them is moved.
        /// </summary>
        public RENNOTIA.Controls.SgLabel LblSltransferringCost => lblSltransferringCost;

        public RENNOTIA.Controls.SgLabel LblWorkInProcess => lblWorkInProcess;

        public RENNOTIA.Controls.SgLabel LblSlReturnShippingCost => lblSlReturnShippingCost;



        /// <summary>
        /// Each selector is created with EntityType set to null at design time. Anything that needs
        /// a list of entities has to set it after InitializeComponent has run.
        /// </summary>
        public RENNOTIA.Controls.List.SgSelector SltSlSaleOfGoods => sltSlSaleOfGoods;

        public RENNOTIA.Controls.List.SgSelector SltSlSalesOfServices => sltSlSalesOfServices;

        public RENNOTIA.Controls.List.SgSelector SltSlReturnSalesOfGoods => sltSlReturnSalesOfGoods;

        public RENNOTIA.Controls.List.SgSelector SltSlReturnServiceSales => sltSlReturnServiceSales;

        public RENNOTIA.Controls.List.SgSelector SltSlSaleDiscount => sltSlSaleDiscount;

        public RENNOTIA.Controls.List.SgSelector SltSlDiscountservicesales => sltSlDiscountservicesales;

        public RENNOTIA.Controls.List.SgSelector SltSlAccountsReceivable => sltSlAccountsReceivable;

        public RENNOTIA.Controls.List.SgSelector SltSlTheCostOfGoodsSold => sltSlTheCostOfGoodsSold;

        public RENNOTIA.Controls.List.SgSelector SltSlInventory => sltSlInventory;

        public RENNOTIA.Controls.List.SgSelector SltSlCommissionFee => sltSlCommissionFee;

        public RENNOTIA.Controls.List.SgSelector SltSlValueAddedFeesPaid => sltSlValueAddedFeesPaid;

        public RENNOTIA.Controls.List.SgSelector SltSlVATPaid => sltSlVATPaid;

        public RENNOTIA.Controls.List.SgSelector SltSlAccountsPayable => sltSlAccountsPayable;

        public RENNOTIA.Controls.List.SgSelector SltSlCostOfConsumptionAndWaste => sltSlCostOfConsumptionAndWaste;

        public RENNOTIA.Controls.List.SgSelector SltSltransferringCost => sltSltransferringCost;

        public RENNOTIA.Controls.List.SgSelector SltWorkInProcess => sltWorkInProcess;

        public RENNOTIA.Controls.List.SgSelector SltSlReturnShippingCost => sltSlReturnShippingCost;



        /// <summary>
        /// These selectors belong to the same group box as the sales selectors above. They are
        /// declared in a separate block of the view but share the same styling and popup size of
        /// 420 by 240.
        /// </summary>
        public RENNOTIA.Controls.List.SgSelector SltSlOtherAccountsPayable => sltSlOtherAccountsPayable;

        public RENNOTIA.Controls.List.SgSelector SltSlOtherAccountsReceivable => sltSlOtherAccountsReceivable;

        public RENNOTIA.Controls.List.SgSelector SltSlCurrentpartners => sltSlCurrentpartners;

        public RENNOTIA.Controls.List.SgSelector SltSlRechargeTheBox => sltSlRechargeTheBox;

        public RENNOTIA.Controls.List.SgSelector SltSlAdditionalStoreModal => sltSlAdditionalStoreModal;

        public RENNOTIA.Controls.List.SgSelector SltSlDefiniteStoredeFicit => sltSlDefiniteStoredeFicit;

        public RENNOTIA.Controls.List.SgSelector SltSlBankBalance => sltSlBankBalance;

        public RENNOTIA.Controls.List.SgSelector SltSlFunds => sltSlFunds;

        public RENNOTIA.Controls.List.SgSelector SltSlDocumentsAtTheFund => sltSlDocumentsAtTheFund;

        public RENNOTIA.Controls.List.SgSelector SltSlChecksInProgressOnReceipt => sltSlChecksInProgressOnReceipt;

        public RENNOTIA.Controls.List.SgSelector SltSlTermPaymentChecks => sltSlTermPaymentChecks;

        public RENNOTIA.Controls.List.SgSelector SltSlRequestedDocuments => sltSlRequestedDocuments;

        public RENNOTIA.Controls.List.SgSelector SltSlTheSideOfTheDisciplinaryAccount => sltSlTheSideOfTheDisciplinaryAccount;

        public RENNOTIA.Controls.List.SgSelector SltSldisciplinaryAccount => sltSldisciplinaryAccount;

        public RENNOTIA.Controls.List.SgSelector SltSlCashSalesDiscount => sltSlCashSalesDiscount;

        public RENNOTIA.Controls.List.SgSelector SltSlCashPurchaseDiscount => sltSlCashPurchaseDiscount;

        public RENNOTIA.Controls.List.SgSelector SltSlDefiniteAccountClearingForCustomerRole => sltSlDefiniteAccountClearingForCustomerRole;

        public RENNOTIA.Controls.List.SgSelector SltSlDefiniteAccountClearingForTheRoleOfSupplier => sltSlDefiniteAccountClearingForTheRoleOfSupplier;

        public RENNOTIA.Controls.List.SgSelector SltSlDefiniteDebtorRoleOthers => sltSlDefiniteDebtorRoleOthers;

        public RENNOTIA.Controls.List.SgSelector SltSlDefiniteCreditorRoleOthers => sltSlDefiniteCreditorRoleOthers;

        public RENNOTIA.Controls.List.SgSelector SltCompanyCapital => sltCompanyCapital;

        public RENNOTIA.Controls.List.SgSelector SltSlVATPrepayment => sltSlVATPrepayment;

        public RENNOTIA.Controls.List.SgSelector SltSlAdvancePaymentAddedTaxes => sltSlAdvancePaymentAddedTaxes;

        public RENNOTIA.Controls.List.SgSelector SltSlSpecificCostStatement => sltSlSpecificCostStatement;

        public RENNOTIA.Controls.List.SgSelector SltSlFixedAssets => sltSlFixedAssets;

        public RENNOTIA.Controls.List.SgSelector SltSlDepreciationCost => sltSlDepreciationCost;

        public RENNOTIA.Controls.List.SgSelector SltSlAccumulatedDepreciation => sltSlAccumulatedDepreciation;

        public RENNOTIA.Controls.List.SgSelector SltSlGuaranteedDocumentsReceivable => sltSlGuaranteedDocumentsReceivable;

        public RENNOTIA.Controls.List.SgSelector SltSlGuaranteeDocumentsPayable => sltSlGuaranteeDocumentsPayable;

        public RENNOTIA.Controls.List.SgSelector SltSlCostServicePurchase => sltSlCostServicePurchase;
        /// <summary>
        /// The property names add "Sl", while the backing fields
        /// sltdifferenceBetweenReturnAmountCostPrice and sltGainsLossesOnAssetOutflows do not.
        /// Search for both spellings when tracing these controls.
        /// </summary>
        public RENNOTIA.Controls.List.SgSelector SltSldifferenceBetweenReturnAmountCostPrice => sltdifferenceBetweenReturnAmountCostPrice;
        public RENNOTIA.Controls.List.SgSelector SltSlGainsLossesOnAssetOutflows => sltGainsLossesOnAssetOutflows;


        /// <summary>
        /// Exposes the single checkbox that sits above the group box. Its caption is about issuing
        /// accounting vouchers for invoices with a full discount.
        /// </summary>
        public RENNOTIA.Controls.SgCheckBox ChbAllDiscountVouchers => chbAllDiscountVouchers;

        #endregion

        private void lblSlSaleDiscount_Click(object sender, EventArgs e)
        {

        }

        private void lblSltransferringCost_Click(object sender, EventArgs e)
        {

        }

        private void grpSale_Click(object sender, EventArgs e)
        {

        }

        private void lblSlReturnSalesOfGoods_Click(object sender, EventArgs e)
        {

        }
    }
}
