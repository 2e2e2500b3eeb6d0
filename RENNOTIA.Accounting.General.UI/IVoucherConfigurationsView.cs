/*
 * Describes a view purely as a set of controls: seventeen labels, forty-nine selectors and one
 * check box, each exposed through a getter-only property, so code holding this interface can read
 * and drive the view's existing controls but cannot replace them. Each of the first seventeen
 * selectors has a label with the same name suffix, and the selectors declared after them have no
 * label here.
 */
using RENNOTIA.Controls.List;
using RENNOTIA.Controls;
using RENNOTIA.Controls.Panels;

namespace RENNOTIA.Accounting.General.UI
{
    /// <summary>
    /// Extends IBaseView, so an implementing view must provide that interface's members as well as
    /// every control declared below.
    /// </summary>
    public interface IVoucherConfigurationsView : IBaseView
    {
        /// <summary>
        /// Each label here is paired by name suffix with one of the first seventeen selectors
        /// further down.
        /// </summary>
        SgLabel LblSlSaleOfGoods { get; }
        SgLabel LblSlSalesOfServices { get; }
        SgLabel LblSlReturnSalesOfGoods { get; }
        SgLabel LblSlReturnServiceSales { get; }
        SgLabel LblSlSaleDiscount { get;  }
        SgLabel LblSlDiscountservicesales { get;  }

        SgLabel LblSlAccountsReceivable { get;  }
        SgLabel LblSlTheCostOfGoodsSold { get;  }
        SgLabel LblSlInventory { get;  }

        SgLabel LblSlCommissionFee { get;  }
        SgLabel LblSlValueAddedFeesPaid { get; }
        SgLabel LblSlVATPaid { get; }
        SgLabel LblSlAccountsPayable { get; }

        SgLabel LblSlCostOfConsumptionAndWaste { get; }
        SgLabel LblSltransferringCost { get; }

        /// <summary>
        /// The label order ends with ReturnShippingCost and then WorkInProcess.
        /// </summary>
        SgLabel LblSlReturnShippingCost { get; }
        SgLabel LblWorkInProcess { get; }


        /// <summary>
        /// These selectors follow the label order except at the end, where WorkInProcess comes
        /// before ReturnShippingCost, so pairing labels with selectors by position instead of by
        /// name would swap those two.
        /// </summary>
        SgSelector SltSlSaleOfGoods { get;  }
        SgSelector SltSlSalesOfServices { get;  }
        SgSelector SltSlReturnSalesOfGoods { get;   }
        SgSelector SltSlReturnServiceSales { get; }
        SgSelector SltSlSaleDiscount { get;  }
        SgSelector SltSlDiscountservicesales { get;  }
        SgSelector SltSlAccountsReceivable { get;}
        SgSelector SltSlTheCostOfGoodsSold { get;  }
        SgSelector SltSlInventory { get;   }
        SgSelector SltSlCommissionFee { get;  }
        SgSelector SltSlValueAddedFeesPaid { get;  }
        SgSelector SltSlVATPaid { get;   }
        SgSelector SltSlAccountsPayable { get;   }
        SgSelector SltSlCostOfConsumptionAndWaste { get;  }
        SgSelector SltSltransferringCost { get;   }
        SgSelector SltWorkInProcess { get; }
        SgSelector SltSlReturnShippingCost { get; }

        /// <summary>
        /// From here on the selectors have no matching label in this interface, so a caller can
        /// reach only the selector for these entries.
        /// </summary>
        SgSelector SltSlOtherAccountsPayable { get; }
        SgSelector SltSlOtherAccountsReceivable { get; }
        SgSelector SltSlCurrentpartners { get; }
        SgSelector SltSlRechargeTheBox { get; }
        SgSelector SltSlAdditionalStoreModal { get; }
        SgSelector SltSlDefiniteStoredeFicit { get; }

        SgSelector SltSlBankBalance { get; }
        SgSelector SltSlFunds { get; }
        SgSelector SltSlDocumentsAtTheFund { get; }
        SgSelector SltSlChecksInProgressOnReceipt { get; }
        SgSelector SltSlTermPaymentChecks { get; }
        SgSelector SltSlRequestedDocuments { get; }


        SgSelector SltSlTheSideOfTheDisciplinaryAccount { get; }
        SgSelector SltSldisciplinaryAccount { get; }

        SgSelector SltSlCashSalesDiscount { get; }
        SgSelector SltSlCashPurchaseDiscount { get; }
        SgSelector SltSlDefiniteAccountClearingForCustomerRole { get; }
        SgSelector SltSlDefiniteAccountClearingForTheRoleOfSupplier { get; }
        SgSelector SltSlDefiniteDebtorRoleOthers { get; }
        SgSelector SltSlDefiniteCreditorRoleOthers { get; }
        SgSelector SltCompanyCapital { get; }

        SgSelector SltSlVATPrepayment { get; }
        SgSelector SltSlAdvancePaymentAddedTaxes { get; }
        SgSelector SltSlSpecificCostStatement { get; }
        SgSelector SltSlFixedAssets { get; }
        SgSelector SltSlDepreciationCost { get; }
        SgSelector SltSlAccumulatedDepreciation { get; }
        SgSelector SltSlGuaranteedDocumentsReceivable { get; }
        SgSelector SltSlGuaranteeDocumentsPayable { get; }
        SgSelector SltSlCostServicePurchase { get; }
        SgSelector SltSldifferenceBetweenReturnAmountCostPrice { get; }
        SgSelector SltSlGainsLossesOnAssetOutflows { get; }


        /// <summary>
        /// This check box is the only control here that is neither a label nor a selector.
        /// </summary>
        SgCheckBox ChbAllDiscountVouchers { get; }
    }
}
