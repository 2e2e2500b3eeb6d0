/*
 * Connects a voucher settings screen to application-level configuration. Each string property,
 * tagged with ApplicationLevelConfiguration, reads or writes the account id chosen in one selector
 * control on the view, through UIHelper. One property instead maps a check box state to "True" or
 * "False". InitializeUI binds each of those selectors to one of two account list views, which are
 * built on first use. It has each selector show the account title and search by the full code. The
 * presenter keeps no copy of the values: the view's controls hold them, so the view passed to the
 * constructor must expose every control these members touch.
 */
using RENNOTIA.Controls.Helper;
using RENNOTIA.Framework.Configuration;
using RENNOTIA.Accounting.AccountManagement.Common;
using DevComponents.DotNetBar.Controls;

namespace RENNOTIA.Accounting.General.UI
{
    /// <summary>
    /// Base presenter for the voucher settings screen; subclasses can override the titles and
    /// InitializeUI to add their own wiring on top of the selectors bound here.
    /// </summary>
    public class VoucherConfigurationsPresenterBase
    {

        #region Fields

        /// <summary>
        /// The screen whose controls every configuration property reads and writes; it is set once
        /// in the constructor and not replaced anywhere in this class.
        /// </summary>
        protected IVoucherConfigurationsView view;
        /// <summary>
        /// Backing field for SlUiview; it stays null until that property is first read, so use the
        /// property, not this field, to get the shared instance.
        /// </summary>
        protected NewAccountSlUiview slUiview;
        /// <summary>
        /// Backing field for SlUiviewWithOutDl; like slUiview, it is created on first read of its
        /// property and then reused.
        /// </summary>
        protected NewAccountSlWithOutDlUiview slUiviewWithOutDl;
        #endregion

        #region .Ctor

        /// <summary>
        /// Protected, so only a subclass can build a presenter; the view must be ready before any
        /// configuration property or InitializeUI runs, because they all dereference it.
        /// </summary>
        protected VoucherConfigurationsPresenterBase(IVoucherConfigurationsView configView)
        {
            this.view = configView;
        }

        #endregion

        #region Properties

        /// <summary>
        /// Creates a NewAccountSlUiview on the first read and returns that same object afterwards.
        /// InitializeUI reads it for about twenty selectors, so all of them share one instance
        /// instead of each getting its own.
        /// </summary>
        public  NewAccountSlUiview SlUiview
        {
            get
            {
                // A null test is the only guard, so a value placed in the protected field by a
                // subclass is returned as is and not replaced.
                if (slUiview == null)
                {
                    slUiview = new NewAccountSlUiview();
                }
                return slUiview;
            }
        }

        /// <summary>
        /// Lazily built list view used by most selectors; the first read creates a
        /// NewAccountSlWithOutDlUiview, and later reads return the same one to every selector bound
        /// to it.
        /// </summary>
        public  NewAccountSlWithOutDlUiview SlUiviewWithOutDl
        {
            get
            {
                if (slUiviewWithOutDl == null)
                {
                    slUiviewWithOutDl = new NewAccountSlWithOutDlUiview();
                }
                return slUiviewWithOutDl;
            }
        }

        /// <summary>
        /// Virtual, so each concrete presenter can supply its own English caption; the base returns
        /// an empty string.
        /// </summary>
        public virtual string TitleEnglish
        {
            get { return ""; }
        }

        /// <summary>
        /// Returns a fixed Persian caption padded with spaces; subclasses override it to change the
        /// screen title.
        /// </summary>
        public virtual string TitlePersian
        {
            get { return "   حسابداري   "; }
        }

        #endregion

        #region ApplicationConfigurationProperties

        /// <summary>
        /// Every configuration property follows this shape. The getter asks UIHelper for the id
        /// selected in the named control, and the setter passes a stored id back into that control.
        /// No value is cached here, so a read always reflects what the control currently shows. The
        /// attribute supplies two names and an empty DefaultValue that the configuration framework
        /// uses for the setting.
        /// </summary>
        [ApplicationLevelConfiguration("SaleOfGoodsSl", "SltSlSaleOfGoods", DefaultValue = "")]
        public string SaleOfGoodsSl
        {
            // The result is whatever UIHelper.GetSelectorID reports for this selector; this class
            // does not check or change it.
            get { return UIHelper.GetSelectorID(view.SltSlSaleOfGoods); }
            // Hands the incoming string straight to UIHelper; the selector's own lookup decides
            // what happens with an id it does not list.
            set { UIHelper.SetSelectorID(view.SltSlSaleOfGoods, value); }
        }

        /// <summary>
        /// Like the goods sales account, this selector is bound to SlUiviewWithOutDl in
        /// InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("SalesOfServicesSl", "SltSlSalesOfServices", DefaultValue = "")]
        public string SalesOfServicesSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlSalesOfServices); }
            set { UIHelper.SetSelectorID(view.SltSlSalesOfServices, value); }
        }

        /// <summary>
        /// Its selector is wired to SlUiviewWithOutDl in InitializeUI, the same list used by the
        /// forward sales accounts.
        /// </summary>
        [ApplicationLevelConfiguration("ReturnSalesOfGoodsSl", "SltSlReturnSalesOfGoods", DefaultValue = "")]
        public string ReturnSalesOfGoodsSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlReturnSalesOfGoods); }
            set { UIHelper.SetSelectorID(view.SltSlReturnSalesOfGoods, value); }
        }

        /// <summary>
        /// Reads the return service sales selector, which InitializeUI also binds to
        /// SlUiviewWithOutDl.
        /// </summary>
        [ApplicationLevelConfiguration("ReturnServiceSalesSl", "SltSlReturnServiceSales", DefaultValue = "")]
        public string ReturnServiceSalesSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlReturnServiceSales); }
            set { UIHelper.SetSelectorID(view.SltSlReturnServiceSales, value); }
        }

        /// <summary>
        /// Unlike its neighbours, the property name here is not the same as the attribute's first
        /// argument, SaleDiscountSl.
        /// </summary>
        [ApplicationLevelConfiguration("SaleDiscountSl", "SltSlSaleDiscount", DefaultValue = "")]
        public string SlSaleDiscountSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlSaleDiscount); }
            set { UIHelper.SetSelectorID(view.SltSlSaleDiscount, value); }
        }

        /// <summary>
        /// Its selector is bound to SlUiviewWithOutDl, like the other discount accounts.
        /// </summary>
        [ApplicationLevelConfiguration("DiscountservicesalesSl", "SltSlDiscountservicesales", DefaultValue = "")]
        public string DiscountservicesalesSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDiscountservicesales); }
            set { UIHelper.SetSelectorID(view.SltSlDiscountservicesales, value); }
        }

        /// <summary>
        /// Its selector is one of those InitializeUI binds to SlUiview rather than
        /// SlUiviewWithOutDl, so it lists accounts from that view.
        /// </summary>
        [ApplicationLevelConfiguration("AccountsReceivableSl", "SltSlAccountsReceivable", DefaultValue = "")]
        public string AccountsReceivableSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlAccountsReceivable); }
            set { UIHelper.SetSelectorID(view.SltSlAccountsReceivable, value); }
        }

        /// <summary>
        /// Its selector uses SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("TheCostOfGoodsSoldSl", "SltSlTheCostOfGoodsSold", DefaultValue = "")]
        public string TheCostOfGoodsSoldSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlTheCostOfGoodsSold); }
            set { UIHelper.SetSelectorID(view.SltSlTheCostOfGoodsSold, value); }
        }

        /// <summary>
        /// Its selector uses SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("InventorySl", "SltSlInventory", DefaultValue = "")]
        public string InventorySl
        {
            get { return UIHelper.GetSelectorID(view.SltSlInventory); }
            set { UIHelper.SetSelectorID(view.SltSlInventory, value); }
        }

        /// <summary>
        /// Its selector uses SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("CommissionFeeSl", "SltSlCommissionFee", DefaultValue = "")]
        public string CommissionFeeSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlCommissionFee); }
            set { UIHelper.SetSelectorID(view.SltSlCommissionFee, value); }
        }

        /// <summary>
        /// The fee and tax accounts here and below share SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("ValueAddedFeesPaidSl", "SltSlValueAddedFeesPaid", DefaultValue = "")]
        public string ValueAddedFeesPaidSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlValueAddedFeesPaid); }
            set { UIHelper.SetSelectorID(view.SltSlValueAddedFeesPaid, value); }
        }

        [ApplicationLevelConfiguration("VATPaidSl", "SltSlVATPaid", DefaultValue = "")]
        public string VATPaidSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlVATPaid); }
            set { UIHelper.SetSelectorID(view.SltSlVATPaid, value); }
        }

        /// <summary>
        /// Like the accounts receivable setting, its selector is bound to SlUiview in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("AccountsPayableSl", "SltSlAccountsPayable", DefaultValue = "")]
        public string AccountsPayableSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlAccountsPayable); }
            set { UIHelper.SetSelectorID(view.SltSlAccountsPayable, value); }
        }

        [ApplicationLevelConfiguration("CostOfConsumptionAndWasteSl", "SltSlCostOfConsumptionAndWaste", DefaultValue = "")]
        public string CostOfConsumptionAndWasteSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlCostOfConsumptionAndWaste); }
            set { UIHelper.SetSelectorID(view.SltSlCostOfConsumptionAndWaste, value); }
        }

        /// <summary>
        /// The property and attribute names start with a lowercase t, and the control member is
        /// SltSltransferringCost; all three must stay in step if any is renamed.
        /// </summary>
        [ApplicationLevelConfiguration("transferringCostSl", "SltSltransferringCost", DefaultValue = "")]
        public string transferringCostSl
        {
            get { return UIHelper.GetSelectorID(view.SltSltransferringCost); }
            set { UIHelper.SetSelectorID(view.SltSltransferringCost, value); }
        }

        /// <summary>
        /// The getter and setter use view.SltWorkInProcess, a control name without the Sl segment
        /// that its neighbours have.
        /// </summary>
        [ApplicationLevelConfiguration("WorkInProccesSl", "SltWorkInProcces", DefaultValue = "")]
        public string WorkInProccesSl
        {
            get { return UIHelper.GetSelectorID(view.SltWorkInProcess); }
            set { UIHelper.SetSelectorID(view.SltWorkInProcess, value); }
        }

        /// <summary>
        /// One of the SlUiview-bound selectors in InitializeUI, together with the other receivables
        /// and payables.
        /// </summary>
        [ApplicationLevelConfiguration("OtherAccountsPayableSl", "SltSlOtherAccountsPayable", DefaultValue = "")]
        public string OtherAccountsPayableSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlOtherAccountsPayable); }
            set { UIHelper.SetSelectorID(view.SltSlOtherAccountsPayable, value); }
        }

        [ApplicationLevelConfiguration("OtherAccountsReceivableSl", "SltSlOtherAccountsReceivable", DefaultValue = "")]
        public string OtherAccountsReceivableSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlOtherAccountsReceivable); }
            set { UIHelper.SetSelectorID(view.SltSlOtherAccountsReceivable, value); }
        }

        /// <summary>
        /// Its selector is bound to SlUiview in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("CurrentpartnersSl", "SltSlCurrentpartners", DefaultValue = "")]
        public string CurrentpartnersSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlCurrentpartners); }
            set { UIHelper.SetSelectorID(view.SltSlCurrentpartners, value); }
        }

        /// <summary>
        /// Its selector is bound to SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("RechargeTheBoxSl", "SltSlRechargeTheBox", DefaultValue = "")]
        public string RechargeTheBoxSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlRechargeTheBox); }
            set { UIHelper.SetSelectorID(view.SltSlRechargeTheBox, value); }
        }

        [ApplicationLevelConfiguration("AdditionalStoreModalSl", "SltSlAdditionalStoreModal", DefaultValue = "")]
        public string AdditionalStoreModalSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlAdditionalStoreModal); }
            set { UIHelper.SetSelectorID(view.SltSlAdditionalStoreModal, value); }
        }

        [ApplicationLevelConfiguration("DefiniteStoredeFicitSl", "SltSlDefiniteStoredeFicit", DefaultValue = "")]
        public string DefiniteStoredeFicitSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDefiniteStoredeFicit); }
            set { UIHelper.SetSelectorID(view.SltSlDefiniteStoredeFicit, value); }
        }

        /// <summary>
        /// Bank, fund and cheque related settings from here to RequestedDocumentsSl have selectors
        /// bound to SlUiview in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("BankBalanceSl", "SltSlBankBalance", DefaultValue = "")]
        public string BankBalanceSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlBankBalance); }
            set { UIHelper.SetSelectorID(view.SltSlBankBalance, value); }
        }

        [ApplicationLevelConfiguration("FundsSl", "SltSlFunds", DefaultValue = "")]
        public string FundsSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlFunds); }
            set { UIHelper.SetSelectorID(view.SltSlFunds, value); }
        }

        [ApplicationLevelConfiguration("DocumentsAtTheFundSl", "SltSlDocumentsAtTheFund", DefaultValue = "")]
        public string DocumentsAtTheFundSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDocumentsAtTheFund); }
            set { UIHelper.SetSelectorID(view.SltSlDocumentsAtTheFund, value); }
        }

        [ApplicationLevelConfiguration("TermPaymentChecksSl", "SltSlTermPaymentChecks", DefaultValue = "")]
        public string TermPaymentChecksSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlTermPaymentChecks); }
            set { UIHelper.SetSelectorID(view.SltSlTermPaymentChecks, value); }
        }

        /// <summary>
        /// The property name drops the word Checks, but it reads
        /// view.SltSlChecksInProgressOnReceipt, the control the attribute's second argument names.
        /// </summary>
        [ApplicationLevelConfiguration("InProgressOnReceiptSl", "SltSlChecksInProgressOnReceipt", DefaultValue = "")]
        public string InProgressOnReceiptSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlChecksInProgressOnReceipt); }
            set { UIHelper.SetSelectorID(view.SltSlChecksInProgressOnReceipt, value); }
        }

        [ApplicationLevelConfiguration("RequestedDocumentsSl", "SltSlRequestedDocuments", DefaultValue = "")]
        public string RequestedDocumentsSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlRequestedDocuments); }
            set { UIHelper.SetSelectorID(view.SltSlRequestedDocuments, value); }
        }

        /// <summary>
        /// This and DisciplinaryAccountSl have selectors bound to SlUiviewWithOutDl in
        /// InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("TheSideOfTheDisciplinaryAccountSl", "SltSlTheSideOfTheDisciplinaryAccount", DefaultValue = "")]
        public string TheSideOfTheDisciplinaryAccountSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlTheSideOfTheDisciplinaryAccount); }
            set { UIHelper.SetSelectorID(view.SltSlTheSideOfTheDisciplinaryAccount, value); }
        }

        [ApplicationLevelConfiguration("DisciplinaryAccountSl", "SltSldisciplinaryAccount", DefaultValue = "")]
        public string DisciplinaryAccountSl
        {
            get { return UIHelper.GetSelectorID(view.SltSldisciplinaryAccount); }
            set { UIHelper.SetSelectorID(view.SltSldisciplinaryAccount, value); }
        }

        /// <summary>
        /// Its selector is bound to SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("CashSalesDiscountSl", "SltSlCashSalesDiscount", DefaultValue = "")]
        public string CashSalesDiscountSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlCashSalesDiscount); }
            set { UIHelper.SetSelectorID(view.SltSlCashSalesDiscount, value); }
        }

        /// <summary>
        /// The four role-based clearing and debtor or creditor settings starting here are all bound
        /// to SlUiview in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("DefiniteAccountClearingForTheRoleOfSupplierSl", "SltSlDefiniteAccountClearingForTheRoleOfSupplier", DefaultValue = "")]
        public string DefiniteAccountClearingForTheRoleOfSupplierSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDefiniteAccountClearingForTheRoleOfSupplier); }
            set { UIHelper.SetSelectorID(view.SltSlDefiniteAccountClearingForTheRoleOfSupplier, value); }
        }

        [ApplicationLevelConfiguration("DefiniteAccountClearingForCustomerRoleSl", "SltSlDefiniteAccountClearingForCustomerRole", DefaultValue = "")]
        public string DefiniteAccountClearingForCustomerRoleSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDefiniteAccountClearingForCustomerRole); }
            set { UIHelper.SetSelectorID(view.SltSlDefiniteAccountClearingForCustomerRole, value); }
        }

        [ApplicationLevelConfiguration("DefiniteDebtorRoleOthersSl", "SltSlDefiniteDebtorRoleOthers", DefaultValue = "")]
        public string DefiniteDebtorRoleOthersSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDefiniteDebtorRoleOthers); }
            set { UIHelper.SetSelectorID(view.SltSlDefiniteDebtorRoleOthers, value); }
        }

        [ApplicationLevelConfiguration("DefiniteCreditorRoleOthersSl", "SltSlDefiniteCreditorRoleOthers", DefaultValue = "")]
        public string DefiniteCreditorRoleOthersSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDefiniteCreditorRoleOthers); }
            set { UIHelper.SetSelectorID(view.SltSlDefiniteCreditorRoleOthers, value); }
        }

        /// <summary>
        /// The control is SltCompanyCapital, with no Sl segment; InitializeUI binds it to SlUiview.
        /// </summary>
        [ApplicationLevelConfiguration("CompanyCapitalSl", "SltCompanyCapital", DefaultValue = "")]
        public string CompanyCapitalSl
        {
            get { return UIHelper.GetSelectorID(view.SltCompanyCapital); }
            set { UIHelper.SetSelectorID(view.SltCompanyCapital, value); }
        }

        /// <summary>
        /// Its selector is bound to SlUiviewWithOutDl in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("ReturnShippingCostSl", "SltSlReturnShippingCost", DefaultValue = "")]
        public string ReturnShippingCostSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlReturnShippingCost); }
            set { UIHelper.SetSelectorID(view.SltSlReturnShippingCost, value); }
        }

        [ApplicationLevelConfiguration("CashPurchaseDiscountSl", "SltSlCashPurchaseDiscount", DefaultValue = "")]
        public string CashPurchaseDiscountSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlCashPurchaseDiscount); }
            set { UIHelper.SetSelectorID(view.SltSlCashPurchaseDiscount, value); }
        }

        /// <summary>
        /// The tax prepayment settings here and two entries below are bound to SlUiviewWithOutDl in
        /// InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("VATPrepaymentSl", "SltSlVATPrepayment", DefaultValue = "")]
        public string VATPrepaymentSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlVATPrepayment); }
            set { UIHelper.SetSelectorID(view.SltSlVATPrepayment, value); }
        }

        [ApplicationLevelConfiguration("SpecificCostStatementSl", "SltSlSpecificCostStatement", DefaultValue = "")]
        public string SpecificCostStatementSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlSpecificCostStatement); }
            set { UIHelper.SetSelectorID(view.SltSlSpecificCostStatement, value); }
        }

        [ApplicationLevelConfiguration("AdvancePaymentAddedTaxesSl", "SltSlAdvancePaymentAddedTaxes", DefaultValue = "")]
        public string AdvancePaymentAddedTaxesSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlAdvancePaymentAddedTaxes); }
            set { UIHelper.SetSelectorID(view.SltSlAdvancePaymentAddedTaxes, value); }
        }

        /// <summary>
        /// The fixed asset and depreciation settings all use SlUiviewWithOutDl as their selector's
        /// list view.
        /// </summary>
        [ApplicationLevelConfiguration("FixedAssetsSl", "SltSlFixedAssets", DefaultValue = "")]
        public string FixedAssetsSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlFixedAssets); }
            set { UIHelper.SetSelectorID(view.SltSlFixedAssets, value); }
        }

        [ApplicationLevelConfiguration("DepreciationCostSl", "SltSlDepreciationCost", DefaultValue = "")]
        public string DepreciationCostSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlDepreciationCost); }
            set { UIHelper.SetSelectorID(view.SltSlDepreciationCost, value); }
        }

        [ApplicationLevelConfiguration("AccumulatedDepreciationSl", "SltSlAccumulatedDepreciation", DefaultValue = "")]
        public string AccumulatedDepreciationSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlAccumulatedDepreciation); }
            set { UIHelper.SetSelectorID(view.SltSlAccumulatedDepreciation, value); }
        }

        /// <summary>
        /// This and the payable guarantee setting below are bound to SlUiview in InitializeUI.
        /// </summary>
        [ApplicationLevelConfiguration("GuaranteedDocumentsReceivableSl", "SltSlGuaranteedDocumentsReceivable", DefaultValue = "")]
        public string GuaranteedDocumentsReceivableSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlGuaranteedDocumentsReceivable); }
            set { UIHelper.SetSelectorID(view.SltSlGuaranteedDocumentsReceivable, value); }
        }

        [ApplicationLevelConfiguration("GuaranteeDocumentsPayableSl", "SltSlGuaranteeDocumentsPayable", DefaultValue = "")]
        public string GuaranteeDocumentsPayableSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlGuaranteeDocumentsPayable); }
            set { UIHelper.SetSelectorID(view.SltSlGuaranteeDocumentsPayable, value); }
        }

        /// <summary>
        /// The second attribute argument starts with lowercase slt, while the code reads
        /// view.SltSlCostServicePurchase.
        /// </summary>
        [ApplicationLevelConfiguration("CostServicePurchaseSl", "sltSlCostServicePurchase", DefaultValue = "")]
        public string CostServicePurchaseSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlCostServicePurchase); }
            set { UIHelper.SetSelectorID(view.SltSlCostServicePurchase, value); }
        }

        /// <summary>
        /// The attribute's second argument has no Sl segment, while the getter and setter use
        /// view.SltSlGainsLossesOnAssetOutflows.
        /// </summary>
        [ApplicationLevelConfiguration("GainsLossesOnAssetOutflowsSl", "sltGainsLossesOnAssetOutflows", DefaultValue = "")]
        public string GainsLossesOnAssetOutflowsSl
        {
            get { return UIHelper.GetSelectorID(view.SltSlGainsLossesOnAssetOutflows); }
            set { UIHelper.SetSelectorID(view.SltSlGainsLossesOnAssetOutflows, value); }
        }

        /// <summary>
        /// The property, attribute argument and view member differ in casing and in the Sl segment;
        /// the code uses view.SltSldifferenceBetweenReturnAmountCostPrice.
        /// </summary>
        [ApplicationLevelConfiguration("DifferenceBetweenReturnAmountCostPriceSl", "SltdifferenceBetweenReturnAmountCostPrice", DefaultValue = "")]
        public string DifferenceBetweenReturnAmountCostPriceSl
        {
            get { return UIHelper.GetSelectorID(view.SltSldifferenceBetweenReturnAmountCostPrice); }
            set { UIHelper.SetSelectorID(view.SltSldifferenceBetweenReturnAmountCostPrice, value); }
        }

        /// <summary>
        /// The only setting here that is not an account id: it stores the check box state as text,
        /// and its default "False" matches the form bool.ToString produces.
        /// </summary>
        [ApplicationLevelConfiguration("AllDiscountVouchers", "chbAllDiscountVouchers", DefaultValue = "False")]
        public string AllDiscountVouchers
        {
            // Casts the view member to the DotNetBar CheckBoxX, so a control of any other type
            // makes the cast throw; bool.ToString yields "True" or "False".
            get { return ((CheckBoxX)view.ChbAllDiscountVouchers).Checked.ToString(); }
            set
            {
                // Starts false, so a failed parse leaves the box unchecked.
                bool a;
                // TryParse accepts "true" or "false" in any casing, with surrounding whitespace,
                // and ignores its return value. A null, empty or other string such as "1" yields
                // false, so the box ends up unchecked, e.g. "TRUE" checks it and "yes" clears it.
                bool.TryParse(value, out a);
                ((CheckBoxX)view.ChbAllDiscountVouchers).Checked = a;
            }
        }

        #endregion

        #region Public Functions

        /// <summary>
        /// Wires all the account selectors in one pass. Each one gets a list view, shows the title
        /// column, and matches typed text against the full code column. Virtual so a subclass can
        /// call the base and then bind more controls. The lazy view properties are read here, so
        /// this call creates both shared list views.
        /// </summary>
        public virtual void InitializeUI()
        {
            // The goods and service sales, return and discount selectors all receive the same
            // SlUiviewWithOutDl instance.
            view.SltSlSaleOfGoods.UIView = SlUiviewWithOutDl;
            view.SltSlSaleOfGoods.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlSaleOfGoods.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlSalesOfServices.UIView = SlUiviewWithOutDl;
            view.SltSlSalesOfServices.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlSalesOfServices.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlReturnSalesOfGoods.UIView = SlUiviewWithOutDl;
            view.SltSlReturnSalesOfGoods.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlReturnSalesOfGoods.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlReturnServiceSales.UIView = SlUiviewWithOutDl;
            view.SltSlReturnServiceSales.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlReturnServiceSales.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlSaleDiscount.UIView = SlUiviewWithOutDl;
            view.SltSlSaleDiscount.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlSaleDiscount.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDiscountservicesales.UIView = SlUiviewWithOutDl;
            view.SltSlDiscountservicesales.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDiscountservicesales.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // First selector given SlUiview instead; the getter creates that instance here if
            // nothing has read it yet.
            view.SltSlAccountsReceivable.UIView = SlUiview;
            view.SltSlAccountsReceivable.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlAccountsReceivable.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // Back to the shared SlUiviewWithOutDl for cost, inventory, fee and tax accounts.
            view.SltSlTheCostOfGoodsSold.UIView = SlUiviewWithOutDl;
            view.SltSlTheCostOfGoodsSold.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlTheCostOfGoodsSold.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlInventory.UIView = SlUiviewWithOutDl;
            view.SltSlInventory.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlInventory.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlCommissionFee.UIView = SlUiviewWithOutDl;
            view.SltSlCommissionFee.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlCommissionFee.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlValueAddedFeesPaid.UIView = SlUiviewWithOutDl;
            view.SltSlValueAddedFeesPaid.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlValueAddedFeesPaid.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlVATPaid.UIView = SlUiviewWithOutDl;
            view.SltSlVATPaid.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlVATPaid.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The payables selector, like receivables, uses SlUiview.
            view.SltSlAccountsPayable.UIView = SlUiview;
            view.SltSlAccountsPayable.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlAccountsPayable.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // Consumption, transfer and return shipping cost selectors use SlUiviewWithOutDl.
            view.SltSlCostOfConsumptionAndWaste.UIView = SlUiviewWithOutDl;
            view.SltSlCostOfConsumptionAndWaste.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlCostOfConsumptionAndWaste.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSltransferringCost.UIView = SlUiviewWithOutDl;
            view.SltSltransferringCost.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSltransferringCost.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlReturnShippingCost.UIView = SlUiviewWithOutDl;
            view.SltSlReturnShippingCost.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlReturnShippingCost.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The control name lacks the Sl segment but is wired the same way as its neighbours.
            view.SltWorkInProcess.UIView = SlUiviewWithOutDl;
            view.SltWorkInProcess.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltWorkInProcess.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // Other payables and receivables and the partners selector share SlUiview.
            view.SltSlOtherAccountsPayable.UIView = SlUiview;
            view.SltSlOtherAccountsPayable.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlOtherAccountsPayable.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlOtherAccountsReceivable.UIView = SlUiview;
            view.SltSlOtherAccountsReceivable.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlOtherAccountsReceivable.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlCurrentpartners.UIView = SlUiview;
            view.SltSlCurrentpartners.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlCurrentpartners.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // Three store-related selectors switch back to SlUiviewWithOutDl.
            view.SltSlRechargeTheBox.UIView = SlUiviewWithOutDl;
            view.SltSlRechargeTheBox.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlRechargeTheBox.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlAdditionalStoreModal.UIView = SlUiviewWithOutDl;
            view.SltSlAdditionalStoreModal.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlAdditionalStoreModal.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDefiniteStoredeFicit.UIView = SlUiviewWithOutDl;
            view.SltSlDefiniteStoredeFicit.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDefiniteStoredeFicit.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The bank, fund, cheque and requested documents selectors from here all share
            // SlUiview.
            view.SltSlBankBalance.UIView = SlUiview;
            view.SltSlBankBalance.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlBankBalance.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlFunds.UIView = SlUiview;
            view.SltSlFunds.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlFunds.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDocumentsAtTheFund.UIView = SlUiview;
            view.SltSlDocumentsAtTheFund.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDocumentsAtTheFund.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlChecksInProgressOnReceipt.UIView = SlUiview;
            view.SltSlChecksInProgressOnReceipt.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlChecksInProgressOnReceipt.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlTermPaymentChecks.UIView = SlUiview;
            view.SltSlTermPaymentChecks.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlTermPaymentChecks.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlRequestedDocuments.UIView = SlUiview;
            view.SltSlRequestedDocuments.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlRequestedDocuments.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The two disciplinary account selectors and both cash discount selectors use
            // SlUiviewWithOutDl.
            view.SltSlTheSideOfTheDisciplinaryAccount.UIView = SlUiviewWithOutDl;
            view.SltSlTheSideOfTheDisciplinaryAccount.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlTheSideOfTheDisciplinaryAccount.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSldisciplinaryAccount.UIView = SlUiviewWithOutDl;
            view.SltSldisciplinaryAccount.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSldisciplinaryAccount.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlCashSalesDiscount.UIView = SlUiviewWithOutDl;
            view.SltSlCashSalesDiscount.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlCashSalesDiscount.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlCashPurchaseDiscount.UIView = SlUiviewWithOutDl;
            view.SltSlCashPurchaseDiscount.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlCashPurchaseDiscount.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The four role-based settings and company capital below share SlUiview.
            view.SltSlDefiniteAccountClearingForCustomerRole.UIView = SlUiview;
            view.SltSlDefiniteAccountClearingForCustomerRole.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDefiniteAccountClearingForCustomerRole.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDefiniteAccountClearingForTheRoleOfSupplier.UIView = SlUiview;
            view.SltSlDefiniteAccountClearingForTheRoleOfSupplier.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDefiniteAccountClearingForTheRoleOfSupplier.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDefiniteDebtorRoleOthers.UIView = SlUiview;
            view.SltSlDefiniteDebtorRoleOthers.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDefiniteDebtorRoleOthers.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDefiniteCreditorRoleOthers.UIView = SlUiview;
            view.SltSlDefiniteCreditorRoleOthers.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDefiniteCreditorRoleOthers.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltCompanyCapital.UIView = SlUiview;
            view.SltCompanyCapital.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltCompanyCapital.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // Tax prepayment, cost statement and fixed asset selectors, through accumulated
            // depreciation, use SlUiviewWithOutDl.
            view.SltSlVATPrepayment.UIView = SlUiviewWithOutDl;
            view.SltSlVATPrepayment.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlVATPrepayment.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlAdvancePaymentAddedTaxes.UIView = SlUiviewWithOutDl;
            view.SltSlAdvancePaymentAddedTaxes.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlAdvancePaymentAddedTaxes.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlSpecificCostStatement.UIView = SlUiviewWithOutDl;
            view.SltSlSpecificCostStatement.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlSpecificCostStatement.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlFixedAssets.UIView = SlUiviewWithOutDl;
            view.SltSlFixedAssets.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlFixedAssets.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlDepreciationCost.UIView = SlUiviewWithOutDl;
            view.SltSlDepreciationCost.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlDepreciationCost.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlAccumulatedDepreciation.UIView = SlUiviewWithOutDl;
            view.SltSlAccumulatedDepreciation.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlAccumulatedDepreciation.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The two guarantee document selectors go back to SlUiview.
            view.SltSlGuaranteedDocumentsReceivable.UIView = SlUiview;
            view.SltSlGuaranteedDocumentsReceivable.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlGuaranteedDocumentsReceivable.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSlGuaranteeDocumentsPayable.UIView = SlUiview;
            view.SltSlGuaranteeDocumentsPayable.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlGuaranteeDocumentsPayable.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // The service purchase cost and return price difference selectors use
            // SlUiviewWithOutDl.
            view.SltSlCostServicePurchase.UIView = SlUiviewWithOutDl;
            view.SltSlCostServicePurchase.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlCostServicePurchase.SearchMember = NewAccountDataTable.FullCodeColumnName;

            view.SltSldifferenceBetweenReturnAmountCostPrice.UIView = SlUiviewWithOutDl;
            view.SltSldifferenceBetweenReturnAmountCostPrice.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSldifferenceBetweenReturnAmountCostPrice.SearchMember = NewAccountDataTable.FullCodeColumnName;

            // Last binding; like every block above it, it sets UIView, then DisplayMember, then
            // SearchMember for one selector.
            view.SltSlGainsLossesOnAssetOutflows.UIView = SlUiviewWithOutDl;
            view.SltSlGainsLossesOnAssetOutflows.DisplayMember = NewAccountDataTable.TitleColumnName;
            view.SltSlGainsLossesOnAssetOutflows.SearchMember = NewAccountDataTable.FullCodeColumnName;
        }

        #endregion
    }
}
