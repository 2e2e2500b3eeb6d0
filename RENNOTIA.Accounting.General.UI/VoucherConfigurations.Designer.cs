namespace RENNOTIA.Accounting.General.UI
{
    partial class VoucherConfigurations
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.sgPanel1 = new RENNOTIA.Controls.SgPanel();
            this.chbAllDiscountVouchers = new RENNOTIA.Controls.SgCheckBox();
            this.grpSale = new RENNOTIA.Controls.SgGroupBox();
            this.sltWorkInProcess = new RENNOTIA.Controls.List.SgSelector();
            this.lblWorkInProcess = new RENNOTIA.Controls.SgLabel();
            this.sltGainsLossesOnAssetOutflows = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlCostServicePurchase = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel29 = new RENNOTIA.Controls.SgLabel();
            this.sltdifferenceBetweenReturnAmountCostPrice = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel27 = new RENNOTIA.Controls.SgLabel();
            this.sltSlGuaranteeDocumentsPayable = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel28 = new RENNOTIA.Controls.SgLabel();
            this.sltSlGuaranteedDocumentsReceivable = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel26 = new RENNOTIA.Controls.SgLabel();
            this.sgLabel25 = new RENNOTIA.Controls.SgLabel();
            this.sltSlAccumulatedDepreciation = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlDepreciationCost = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel24 = new RENNOTIA.Controls.SgLabel();
            this.sltSlFixedAssets = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel23 = new RENNOTIA.Controls.SgLabel();
            this.sgLabel22 = new RENNOTIA.Controls.SgLabel();
            this.sltSlSpecificCostStatement = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlAdvancePaymentAddedTaxes = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel21 = new RENNOTIA.Controls.SgLabel();
            this.sgLabel20 = new RENNOTIA.Controls.SgLabel();
            this.sltSlVATPrepayment = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel19 = new RENNOTIA.Controls.SgLabel();
            this.sltCompanyCapital = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel7 = new RENNOTIA.Controls.SgLabel();
            this.sltSlDefiniteCreditorRoleOthers = new RENNOTIA.Controls.List.SgSelector();
            this.lblDefiniteCreditorRoleOthers = new RENNOTIA.Controls.SgLabel();
            this.sltSlDefiniteDebtorRoleOthers = new RENNOTIA.Controls.List.SgSelector();
            this.lblDefiniteDebtorRoleOthers = new RENNOTIA.Controls.SgLabel();
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlDefiniteAccountClearingForCustomerRole = new RENNOTIA.Controls.List.SgSelector();
            this.lblDefiniteAccountClearingForTheRoleOfSupplier = new RENNOTIA.Controls.SgLabel();
            this.lblDefiniteAccountClearingForCustomerRole = new RENNOTIA.Controls.SgLabel();
            this.sltSlCashPurchaseDiscount = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel18 = new RENNOTIA.Controls.SgLabel();
            this.sltSlCashSalesDiscount = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel17 = new RENNOTIA.Controls.SgLabel();
            this.sltSldisciplinaryAccount = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel16 = new RENNOTIA.Controls.SgLabel();
            this.sltSlTheSideOfTheDisciplinaryAccount = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel15 = new RENNOTIA.Controls.SgLabel();
            this.sltSlRequestedDocuments = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel14 = new RENNOTIA.Controls.SgLabel();
            this.sltSlTermPaymentChecks = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel13 = new RENNOTIA.Controls.SgLabel();
            this.sltSlChecksInProgressOnReceipt = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel12 = new RENNOTIA.Controls.SgLabel();
            this.sltSlDocumentsAtTheFund = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel11 = new RENNOTIA.Controls.SgLabel();
            this.sltSlFunds = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel10 = new RENNOTIA.Controls.SgLabel();
            this.sltSlBankBalance = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel8 = new RENNOTIA.Controls.SgLabel();
            this.sltSlDefiniteStoredeFicit = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel6 = new RENNOTIA.Controls.SgLabel();
            this.sltSlAdditionalStoreModal = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel5 = new RENNOTIA.Controls.SgLabel();
            this.sltSlRechargeTheBox = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel4 = new RENNOTIA.Controls.SgLabel();
            this.sltSlCurrentpartners = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel3 = new RENNOTIA.Controls.SgLabel();
            this.sltSlOtherAccountsReceivable = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel2 = new RENNOTIA.Controls.SgLabel();
            this.sltSlOtherAccountsPayable = new RENNOTIA.Controls.List.SgSelector();
            this.sgLabel1 = new RENNOTIA.Controls.SgLabel();
            this.sltSlReturnShippingCost = new RENNOTIA.Controls.List.SgSelector();
            this.sltSltransferringCost = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlCostOfConsumptionAndWaste = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlAccountsPayable = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlVATPaid = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlValueAddedFeesPaid = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlCommissionFee = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlInventory = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlTheCostOfGoodsSold = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlAccountsReceivable = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlDiscountservicesales = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlSaleDiscount = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlReturnServiceSales = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlReturnSalesOfGoods = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlSalesOfServices = new RENNOTIA.Controls.List.SgSelector();
            this.sltSlSaleOfGoods = new RENNOTIA.Controls.List.SgSelector();
            this.lblSlReturnShippingCost = new RENNOTIA.Controls.SgLabel();
            this.lblSltransferringCost = new RENNOTIA.Controls.SgLabel();
            this.lblSlCostOfConsumptionAndWaste = new RENNOTIA.Controls.SgLabel();
            this.lblSlAccountsPayable = new RENNOTIA.Controls.SgLabel();
            this.lblSlVATPaid = new RENNOTIA.Controls.SgLabel();
            this.lblSlValueAddedFeesPaid = new RENNOTIA.Controls.SgLabel();
            this.lblSlCommissionFee = new RENNOTIA.Controls.SgLabel();
            this.lblSlInventory = new RENNOTIA.Controls.SgLabel();
            this.lblSlTheCostOfGoodsSold = new RENNOTIA.Controls.SgLabel();
            this.lblSlAccountsReceivable = new RENNOTIA.Controls.SgLabel();
            this.lblSlDiscountservicesales = new RENNOTIA.Controls.SgLabel();
            this.lblSlSaleDiscount = new RENNOTIA.Controls.SgLabel();
            this.lblSlSaleOfGoods = new RENNOTIA.Controls.SgLabel();
            this.lblSlReturnServiceSales = new RENNOTIA.Controls.SgLabel();
            this.lblSlSalesOfServices = new RENNOTIA.Controls.SgLabel();
            this.lblSlReturnSalesOfGoods = new RENNOTIA.Controls.SgLabel();
            this.tbiSLSetting = new DevComponents.DotNetBar.TabItem(this.components);
            this.lblReturnedPurchaseInvoicePrintFormat2 = new DevComponents.DotNetBar.TabItem(this.components);
            this.sgPanel1.SuspendLayout();
            this.grpSale.SuspendLayout();
            this.SuspendLayout();
            // 
            // sgPanel1
            // 
            this.sgPanel1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sgPanel1.BackColor1 = System.Drawing.Color.FromArgb(((int)(((byte)(247)))), ((int)(((byte)(249)))), ((int)(((byte)(255)))));
            this.sgPanel1.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(175)))), ((int)(((byte)(210)))), ((int)(((byte)(255)))));
            this.sgPanel1.Controls.Add(this.chbAllDiscountVouchers);
            this.sgPanel1.Controls.Add(this.grpSale);
            this.sgPanel1.Location = new System.Drawing.Point(0, 0);
            this.sgPanel1.Name = "sgPanel1";
            this.sgPanel1.Size = new System.Drawing.Size(426, 1382);
            this.sgPanel1.TabIndex = 0;
            // 
            // chbAllDiscountVouchers
            // 
            this.chbAllDiscountVouchers.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.chbAllDiscountVouchers.Location = new System.Drawing.Point(55, 3);
            this.chbAllDiscountVouchers.Name = "chbAllDiscountVouchers";
            this.chbAllDiscountVouchers.RenderMode = DevComponents.DotNetBar.eRenderMode.Global;
            this.chbAllDiscountVouchers.Size = new System.Drawing.Size(363, 23);
            this.chbAllDiscountVouchers.TabIndex = 10;
            this.chbAllDiscountVouchers.Text = "صدور سند حسابداري براي فاكتورهايي با تخفيف صد درصد";
            // 
            // grpSale
            // 
            this.grpSale.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.grpSale.Controls.Add(this.sltWorkInProcess);
            this.grpSale.Controls.Add(this.lblWorkInProcess);
            this.grpSale.Controls.Add(this.sltGainsLossesOnAssetOutflows);
            this.grpSale.Controls.Add(this.sltSlCostServicePurchase);
            this.grpSale.Controls.Add(this.sgLabel29);
            this.grpSale.Controls.Add(this.sltdifferenceBetweenReturnAmountCostPrice);
            this.grpSale.Controls.Add(this.sgLabel27);
            this.grpSale.Controls.Add(this.sltSlGuaranteeDocumentsPayable);
            this.grpSale.Controls.Add(this.sgLabel28);
            this.grpSale.Controls.Add(this.sltSlGuaranteedDocumentsReceivable);
            this.grpSale.Controls.Add(this.sgLabel26);
            this.grpSale.Controls.Add(this.sgLabel25);
            this.grpSale.Controls.Add(this.sltSlAccumulatedDepreciation);
            this.grpSale.Controls.Add(this.sltSlDepreciationCost);
            this.grpSale.Controls.Add(this.sgLabel24);
            this.grpSale.Controls.Add(this.sltSlFixedAssets);
            this.grpSale.Controls.Add(this.sgLabel23);
            this.grpSale.Controls.Add(this.sgLabel22);
            this.grpSale.Controls.Add(this.sltSlSpecificCostStatement);
            this.grpSale.Controls.Add(this.sltSlAdvancePaymentAddedTaxes);
            this.grpSale.Controls.Add(this.sgLabel21);
            this.grpSale.Controls.Add(this.sgLabel20);
            this.grpSale.Controls.Add(this.sltSlVATPrepayment);
            this.grpSale.Controls.Add(this.sgLabel19);
            this.grpSale.Controls.Add(this.sltCompanyCapital);
            this.grpSale.Controls.Add(this.sgLabel7);
            this.grpSale.Controls.Add(this.sltSlDefiniteCreditorRoleOthers);
            this.grpSale.Controls.Add(this.lblDefiniteCreditorRoleOthers);
            this.grpSale.Controls.Add(this.sltSlDefiniteDebtorRoleOthers);
            this.grpSale.Controls.Add(this.lblDefiniteDebtorRoleOthers);
            this.grpSale.Controls.Add(this.sltSlDefiniteAccountClearingForTheRoleOfSupplier);
            this.grpSale.Controls.Add(this.sltSlDefiniteAccountClearingForCustomerRole);
            this.grpSale.Controls.Add(this.lblDefiniteAccountClearingForTheRoleOfSupplier);
            this.grpSale.Controls.Add(this.lblDefiniteAccountClearingForCustomerRole);
            this.grpSale.Controls.Add(this.sltSlCashPurchaseDiscount);
            this.grpSale.Controls.Add(this.sgLabel18);
            this.grpSale.Controls.Add(this.sltSlCashSalesDiscount);
            this.grpSale.Controls.Add(this.sgLabel17);
            this.grpSale.Controls.Add(this.sltSldisciplinaryAccount);
            this.grpSale.Controls.Add(this.sgLabel16);
            this.grpSale.Controls.Add(this.sltSlTheSideOfTheDisciplinaryAccount);
            this.grpSale.Controls.Add(this.sgLabel15);
            this.grpSale.Controls.Add(this.sltSlRequestedDocuments);
            this.grpSale.Controls.Add(this.sgLabel14);
            this.grpSale.Controls.Add(this.sltSlTermPaymentChecks);
            this.grpSale.Controls.Add(this.sgLabel13);
            this.grpSale.Controls.Add(this.sltSlChecksInProgressOnReceipt);
            this.grpSale.Controls.Add(this.sgLabel12);
            this.grpSale.Controls.Add(this.sltSlDocumentsAtTheFund);
            this.grpSale.Controls.Add(this.sgLabel11);
            this.grpSale.Controls.Add(this.sltSlFunds);
            this.grpSale.Controls.Add(this.sgLabel10);
            this.grpSale.Controls.Add(this.sltSlBankBalance);
            this.grpSale.Controls.Add(this.sgLabel8);
            this.grpSale.Controls.Add(this.sltSlDefiniteStoredeFicit);
            this.grpSale.Controls.Add(this.sgLabel6);
            this.grpSale.Controls.Add(this.sltSlAdditionalStoreModal);
            this.grpSale.Controls.Add(this.sgLabel5);
            this.grpSale.Controls.Add(this.sltSlRechargeTheBox);
            this.grpSale.Controls.Add(this.sgLabel4);
            this.grpSale.Controls.Add(this.sltSlCurrentpartners);
            this.grpSale.Controls.Add(this.sgLabel3);
            this.grpSale.Controls.Add(this.sltSlOtherAccountsReceivable);
            this.grpSale.Controls.Add(this.sgLabel2);
            this.grpSale.Controls.Add(this.sltSlOtherAccountsPayable);
            this.grpSale.Controls.Add(this.sgLabel1);
            this.grpSale.Controls.Add(this.sltSlReturnShippingCost);
            this.grpSale.Controls.Add(this.sltSltransferringCost);
            this.grpSale.Controls.Add(this.sltSlCostOfConsumptionAndWaste);
            this.grpSale.Controls.Add(this.sltSlAccountsPayable);
            this.grpSale.Controls.Add(this.sltSlVATPaid);
            this.grpSale.Controls.Add(this.sltSlValueAddedFeesPaid);
            this.grpSale.Controls.Add(this.sltSlCommissionFee);
            this.grpSale.Controls.Add(this.sltSlInventory);
            this.grpSale.Controls.Add(this.sltSlTheCostOfGoodsSold);
            this.grpSale.Controls.Add(this.sltSlAccountsReceivable);
            this.grpSale.Controls.Add(this.sltSlDiscountservicesales);
            this.grpSale.Controls.Add(this.sltSlSaleDiscount);
            this.grpSale.Controls.Add(this.sltSlReturnServiceSales);
            this.grpSale.Controls.Add(this.sltSlReturnSalesOfGoods);
            this.grpSale.Controls.Add(this.sltSlSalesOfServices);
            this.grpSale.Controls.Add(this.sltSlSaleOfGoods);
            this.grpSale.Controls.Add(this.lblSlReturnShippingCost);
            this.grpSale.Controls.Add(this.lblSltransferringCost);
            this.grpSale.Controls.Add(this.lblSlCostOfConsumptionAndWaste);
            this.grpSale.Controls.Add(this.lblSlAccountsPayable);
            this.grpSale.Controls.Add(this.lblSlVATPaid);
            this.grpSale.Controls.Add(this.lblSlValueAddedFeesPaid);
            this.grpSale.Controls.Add(this.lblSlCommissionFee);
            this.grpSale.Controls.Add(this.lblSlInventory);
            this.grpSale.Controls.Add(this.lblSlTheCostOfGoodsSold);
            this.grpSale.Controls.Add(this.lblSlAccountsReceivable);
            this.grpSale.Controls.Add(this.lblSlDiscountservicesales);
            this.grpSale.Controls.Add(this.lblSlSaleDiscount);
            this.grpSale.Controls.Add(this.lblSlSaleOfGoods);
            this.grpSale.Controls.Add(this.lblSlReturnServiceSales);
            this.grpSale.Controls.Add(this.lblSlSalesOfServices);
            this.grpSale.Controls.Add(this.lblSlReturnSalesOfGoods);
            this.grpSale.Location = new System.Drawing.Point(6, 27);
            this.grpSale.Name = "grpSale";
            this.grpSale.Size = new System.Drawing.Size(412, 1354);
            this.grpSale.TabIndex = 1;
            this.grpSale.Text = " معين هاي حسابداري";
            this.grpSale.Click += new System.EventHandler(this.grpSale_Click);
            // 
            // sltWorkInProcess
            // 
            this.sltWorkInProcess.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltWorkInProcess.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltWorkInProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltWorkInProcess.EntityType = null;
            this.sltWorkInProcess.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltWorkInProcess.FormSize = new System.Drawing.Size(420, 240);
            this.sltWorkInProcess.LargeFont = null;
            this.sltWorkInProcess.Location = new System.Drawing.Point(3, 1309);
            this.sltWorkInProcess.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltWorkInProcess.Name = "sltWorkInProcess";
            this.sltWorkInProcess.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltWorkInProcess.Size = new System.Drawing.Size(196, 21);
            this.sltWorkInProcess.TabIndex = 170;
            // 
            // lblWorkInProcess
            // 
            this.lblWorkInProcess.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblWorkInProcess.AutoHeight = false;
            this.lblWorkInProcess.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblWorkInProcess.BackgroundStyle.Class = "";
            this.lblWorkInProcess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblWorkInProcess.FormatString = null;
            this.lblWorkInProcess.Location = new System.Drawing.Point(256, 1309);
            this.lblWorkInProcess.Name = "lblWorkInProcess";
            this.lblWorkInProcess.PlainText = "كار در جريان ساخت:";
            this.lblWorkInProcess.Required = false;
            this.lblWorkInProcess.Size = new System.Drawing.Size(147, 23);
            this.lblWorkInProcess.TabIndex = 169;
            this.lblWorkInProcess.Text = "كار در جريان ساخت:";
            // 
            // sltGainsLossesOnAssetOutflows
            // 
            this.sltGainsLossesOnAssetOutflows.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltGainsLossesOnAssetOutflows.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltGainsLossesOnAssetOutflows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltGainsLossesOnAssetOutflows.EntityType = null;
            this.sltGainsLossesOnAssetOutflows.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltGainsLossesOnAssetOutflows.FormSize = new System.Drawing.Size(420, 240);
            this.sltGainsLossesOnAssetOutflows.LargeFont = null;
            this.sltGainsLossesOnAssetOutflows.Location = new System.Drawing.Point(3, 1282);
            this.sltGainsLossesOnAssetOutflows.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltGainsLossesOnAssetOutflows.Name = "sltGainsLossesOnAssetOutflows";
            this.sltGainsLossesOnAssetOutflows.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltGainsLossesOnAssetOutflows.Size = new System.Drawing.Size(196, 21);
            this.sltGainsLossesOnAssetOutflows.TabIndex = 168;
            // 
            // sltSlCostServicePurchase
            // 
            this.sltSlCostServicePurchase.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlCostServicePurchase.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlCostServicePurchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlCostServicePurchase.EntityType = null;
            this.sltSlCostServicePurchase.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlCostServicePurchase.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlCostServicePurchase.LargeFont = null;
            this.sltSlCostServicePurchase.Location = new System.Drawing.Point(3, 1224);
            this.sltSlCostServicePurchase.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlCostServicePurchase.Name = "sltSlCostServicePurchase";
            this.sltSlCostServicePurchase.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlCostServicePurchase.Size = new System.Drawing.Size(196, 21);
            this.sltSlCostServicePurchase.TabIndex = 168;
            // 
            // sgLabel29
            // 
            this.sgLabel29.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel29.AutoHeight = false;
            this.sgLabel29.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel29.BackgroundStyle.Class = "";
            this.sgLabel29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel29.FormatString = null;
            this.sgLabel29.Location = new System.Drawing.Point(256, 1280);
            this.sgLabel29.Name = "sgLabel29";
            this.sgLabel29.PlainText = "سود و زيان ناشي از خروج دارايي:";
            this.sgLabel29.Required = false;
            this.sgLabel29.Size = new System.Drawing.Size(147, 23);
            this.sgLabel29.TabIndex = 167;
            this.sgLabel29.Text = "سود و زيان ناشي از خروج دارايي:";
            // 
            // sltdifferenceBetweenReturnAmountCostPrice
            // 
            this.sltdifferenceBetweenReturnAmountCostPrice.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltdifferenceBetweenReturnAmountCostPrice.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltdifferenceBetweenReturnAmountCostPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltdifferenceBetweenReturnAmountCostPrice.EntityType = null;
            this.sltdifferenceBetweenReturnAmountCostPrice.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltdifferenceBetweenReturnAmountCostPrice.FormSize = new System.Drawing.Size(420, 240);
            this.sltdifferenceBetweenReturnAmountCostPrice.LargeFont = null;
            this.sltdifferenceBetweenReturnAmountCostPrice.Location = new System.Drawing.Point(3, 1253);
            this.sltdifferenceBetweenReturnAmountCostPrice.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltdifferenceBetweenReturnAmountCostPrice.Name = "sltdifferenceBetweenReturnAmountCostPrice";
            this.sltdifferenceBetweenReturnAmountCostPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltdifferenceBetweenReturnAmountCostPrice.Size = new System.Drawing.Size(196, 21);
            this.sltdifferenceBetweenReturnAmountCostPrice.TabIndex = 150;
            // 
            // sgLabel27
            // 
            this.sgLabel27.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel27.AutoHeight = false;
            this.sgLabel27.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel27.BackgroundStyle.Class = "";
            this.sgLabel27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel27.FormatString = null;
            this.sgLabel27.Location = new System.Drawing.Point(256, 1222);
            this.sgLabel27.Name = "sgLabel27";
            this.sgLabel27.PlainText = "هزينه خريد خدمت:";
            this.sgLabel27.Required = false;
            this.sgLabel27.Size = new System.Drawing.Size(147, 23);
            this.sgLabel27.TabIndex = 167;
            this.sgLabel27.Text = "هزينه خريد خدمت:";
            // 
            // sltSlGuaranteeDocumentsPayable
            // 
            this.sltSlGuaranteeDocumentsPayable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlGuaranteeDocumentsPayable.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlGuaranteeDocumentsPayable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlGuaranteeDocumentsPayable.EntityType = null;
            this.sltSlGuaranteeDocumentsPayable.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlGuaranteeDocumentsPayable.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlGuaranteeDocumentsPayable.LargeFont = null;
            this.sltSlGuaranteeDocumentsPayable.Location = new System.Drawing.Point(3, 1195);
            this.sltSlGuaranteeDocumentsPayable.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlGuaranteeDocumentsPayable.Name = "sltSlGuaranteeDocumentsPayable";
            this.sltSlGuaranteeDocumentsPayable.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlGuaranteeDocumentsPayable.Size = new System.Drawing.Size(196, 21);
            this.sltSlGuaranteeDocumentsPayable.TabIndex = 150;
            // 
            // sgLabel28
            // 
            this.sgLabel28.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sgLabel28.AutoHeight = false;
            this.sgLabel28.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel28.BackgroundStyle.Class = "";
            this.sgLabel28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel28.FormatString = null;
            this.sgLabel28.Location = new System.Drawing.Point(256, 1251);
            this.sgLabel28.Name = "sgLabel28";
            this.sgLabel28.PlainText = "اختلاف مبلغ مرجوعي و بهاي تمام شده:";
            this.sgLabel28.Required = false;
            this.sgLabel28.Size = new System.Drawing.Size(147, 23);
            this.sgLabel28.TabIndex = 149;
            this.sgLabel28.Text = "اختلاف مبلغ مرجوعي و بهاي تمام شده:";
            // 
            // sltSlGuaranteedDocumentsReceivable
            // 
            this.sltSlGuaranteedDocumentsReceivable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlGuaranteedDocumentsReceivable.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlGuaranteedDocumentsReceivable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlGuaranteedDocumentsReceivable.EntityType = null;
            this.sltSlGuaranteedDocumentsReceivable.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlGuaranteedDocumentsReceivable.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlGuaranteedDocumentsReceivable.LargeFont = null;
            this.sltSlGuaranteedDocumentsReceivable.Location = new System.Drawing.Point(3, 1166);
            this.sltSlGuaranteedDocumentsReceivable.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlGuaranteedDocumentsReceivable.Name = "sltSlGuaranteedDocumentsReceivable";
            this.sltSlGuaranteedDocumentsReceivable.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlGuaranteedDocumentsReceivable.Size = new System.Drawing.Size(196, 21);
            this.sltSlGuaranteedDocumentsReceivable.TabIndex = 166;
            // 
            // sgLabel26
            // 
            this.sgLabel26.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel26.AutoHeight = false;
            this.sgLabel26.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel26.BackgroundStyle.Class = "";
            this.sgLabel26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel26.FormatString = null;
            this.sgLabel26.Location = new System.Drawing.Point(256, 1193);
            this.sgLabel26.Name = "sgLabel26";
            this.sgLabel26.PlainText = "اسناد تضميني پرداختني:";
            this.sgLabel26.Required = false;
            this.sgLabel26.Size = new System.Drawing.Size(147, 23);
            this.sgLabel26.TabIndex = 149;
            this.sgLabel26.Text = "اسناد تضميني پرداختني:";
            // 
            // sgLabel25
            // 
            this.sgLabel25.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel25.AutoHeight = false;
            this.sgLabel25.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel25.BackgroundStyle.Class = "";
            this.sgLabel25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel25.FormatString = null;
            this.sgLabel25.Location = new System.Drawing.Point(256, 1164);
            this.sgLabel25.Name = "sgLabel25";
            this.sgLabel25.PlainText = "اسناد تضميني دريافتني :";
            this.sgLabel25.Required = false;
            this.sgLabel25.Size = new System.Drawing.Size(147, 23);
            this.sgLabel25.TabIndex = 165;
            this.sgLabel25.Text = "اسناد تضميني دريافتني :";
            // 
            // sltSlAccumulatedDepreciation
            // 
            this.sltSlAccumulatedDepreciation.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlAccumulatedDepreciation.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlAccumulatedDepreciation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlAccumulatedDepreciation.EntityType = null;
            this.sltSlAccumulatedDepreciation.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlAccumulatedDepreciation.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlAccumulatedDepreciation.LargeFont = null;
            this.sltSlAccumulatedDepreciation.Location = new System.Drawing.Point(3, 1137);
            this.sltSlAccumulatedDepreciation.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlAccumulatedDepreciation.Name = "sltSlAccumulatedDepreciation";
            this.sltSlAccumulatedDepreciation.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlAccumulatedDepreciation.Size = new System.Drawing.Size(196, 21);
            this.sltSlAccumulatedDepreciation.TabIndex = 150;
            // 
            // sltSlDepreciationCost
            // 
            this.sltSlDepreciationCost.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDepreciationCost.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDepreciationCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDepreciationCost.EntityType = null;
            this.sltSlDepreciationCost.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDepreciationCost.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDepreciationCost.LargeFont = null;
            this.sltSlDepreciationCost.Location = new System.Drawing.Point(3, 1108);
            this.sltSlDepreciationCost.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDepreciationCost.Name = "sltSlDepreciationCost";
            this.sltSlDepreciationCost.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDepreciationCost.Size = new System.Drawing.Size(196, 21);
            this.sltSlDepreciationCost.TabIndex = 150;
            // 
            // sgLabel24
            // 
            this.sgLabel24.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel24.AutoHeight = false;
            this.sgLabel24.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel24.BackgroundStyle.Class = "";
            this.sgLabel24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel24.FormatString = null;
            this.sgLabel24.Location = new System.Drawing.Point(256, 1135);
            this.sgLabel24.Name = "sgLabel24";
            this.sgLabel24.PlainText = "استهلاك انباشته:";
            this.sgLabel24.Required = false;
            this.sgLabel24.Size = new System.Drawing.Size(147, 23);
            this.sgLabel24.TabIndex = 149;
            this.sgLabel24.Text = "استهلاك انباشته:";
            // 
            // sltSlFixedAssets
            // 
            this.sltSlFixedAssets.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlFixedAssets.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlFixedAssets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlFixedAssets.EntityType = null;
            this.sltSlFixedAssets.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlFixedAssets.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlFixedAssets.LargeFont = null;
            this.sltSlFixedAssets.Location = new System.Drawing.Point(3, 1079);
            this.sltSlFixedAssets.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlFixedAssets.Name = "sltSlFixedAssets";
            this.sltSlFixedAssets.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlFixedAssets.Size = new System.Drawing.Size(196, 21);
            this.sltSlFixedAssets.TabIndex = 164;
            // 
            // sgLabel23
            // 
            this.sgLabel23.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel23.AutoHeight = false;
            this.sgLabel23.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel23.BackgroundStyle.Class = "";
            this.sgLabel23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel23.FormatString = null;
            this.sgLabel23.Location = new System.Drawing.Point(256, 1106);
            this.sgLabel23.Name = "sgLabel23";
            this.sgLabel23.PlainText = "هزينه استهلاك :";
            this.sgLabel23.Required = false;
            this.sgLabel23.Size = new System.Drawing.Size(147, 23);
            this.sgLabel23.TabIndex = 149;
            this.sgLabel23.Text = "هزينه استهلاك :";
            // 
            // sgLabel22
            // 
            this.sgLabel22.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel22.AutoHeight = false;
            this.sgLabel22.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel22.BackgroundStyle.Class = "";
            this.sgLabel22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel22.FormatString = null;
            this.sgLabel22.Location = new System.Drawing.Point(256, 1077);
            this.sgLabel22.Name = "sgLabel22";
            this.sgLabel22.PlainText = "دارايي ثابت:";
            this.sgLabel22.Required = false;
            this.sgLabel22.Size = new System.Drawing.Size(147, 23);
            this.sgLabel22.TabIndex = 163;
            this.sgLabel22.Text = "دارايي ثابت:";
            // 
            // sltSlSpecificCostStatement
            // 
            this.sltSlSpecificCostStatement.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlSpecificCostStatement.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlSpecificCostStatement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlSpecificCostStatement.EntityType = null;
            this.sltSlSpecificCostStatement.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlSpecificCostStatement.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlSpecificCostStatement.LargeFont = null;
            this.sltSlSpecificCostStatement.Location = new System.Drawing.Point(3, 1050);
            this.sltSlSpecificCostStatement.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlSpecificCostStatement.Name = "sltSlSpecificCostStatement";
            this.sltSlSpecificCostStatement.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlSpecificCostStatement.Size = new System.Drawing.Size(196, 21);
            this.sltSlSpecificCostStatement.TabIndex = 150;
            // 
            // sltSlAdvancePaymentAddedTaxes
            // 
            this.sltSlAdvancePaymentAddedTaxes.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlAdvancePaymentAddedTaxes.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlAdvancePaymentAddedTaxes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlAdvancePaymentAddedTaxes.EntityType = null;
            this.sltSlAdvancePaymentAddedTaxes.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlAdvancePaymentAddedTaxes.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlAdvancePaymentAddedTaxes.LargeFont = null;
            this.sltSlAdvancePaymentAddedTaxes.Location = new System.Drawing.Point(3, 1021);
            this.sltSlAdvancePaymentAddedTaxes.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlAdvancePaymentAddedTaxes.Name = "sltSlAdvancePaymentAddedTaxes";
            this.sltSlAdvancePaymentAddedTaxes.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlAdvancePaymentAddedTaxes.Size = new System.Drawing.Size(196, 21);
            this.sltSlAdvancePaymentAddedTaxes.TabIndex = 162;
            // 
            // sgLabel21
            // 
            this.sgLabel21.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel21.AutoHeight = false;
            this.sgLabel21.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel21.BackgroundStyle.Class = "";
            this.sgLabel21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel21.FormatString = null;
            this.sgLabel21.Location = new System.Drawing.Point(256, 1048);
            this.sgLabel21.Name = "sgLabel21";
            this.sgLabel21.PlainText = "معين صورت هزينه:";
            this.sgLabel21.Required = false;
            this.sgLabel21.Size = new System.Drawing.Size(147, 23);
            this.sgLabel21.TabIndex = 149;
            this.sgLabel21.Text = "معين صورت هزينه:";
            // 
            // sgLabel20
            // 
            this.sgLabel20.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sgLabel20.AutoHeight = false;
            this.sgLabel20.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel20.BackgroundStyle.Class = "";
            this.sgLabel20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel20.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.sgLabel20.FormatString = null;
            this.sgLabel20.Location = new System.Drawing.Point(251, 1019);
            this.sgLabel20.Name = "sgLabel20";
            this.sgLabel20.PlainText = "پيش پرداخت عوارض بر ارزش افزوده:";
            this.sgLabel20.Required = false;
            this.sgLabel20.Size = new System.Drawing.Size(152, 23);
            this.sgLabel20.TabIndex = 161;
            this.sgLabel20.Text = "پيش پرداخت عوارض بر ارزش افزوده:";
            // 
            // sltSlVATPrepayment
            // 
            this.sltSlVATPrepayment.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlVATPrepayment.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlVATPrepayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlVATPrepayment.EntityType = null;
            this.sltSlVATPrepayment.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlVATPrepayment.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlVATPrepayment.LargeFont = null;
            this.sltSlVATPrepayment.Location = new System.Drawing.Point(3, 992);
            this.sltSlVATPrepayment.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlVATPrepayment.Name = "sltSlVATPrepayment";
            this.sltSlVATPrepayment.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlVATPrepayment.Size = new System.Drawing.Size(196, 21);
            this.sltSlVATPrepayment.TabIndex = 160;
            // 
            // sgLabel19
            // 
            this.sgLabel19.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sgLabel19.AutoHeight = false;
            this.sgLabel19.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel19.BackgroundStyle.Class = "";
            this.sgLabel19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel19.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.sgLabel19.FormatString = null;
            this.sgLabel19.Location = new System.Drawing.Point(247, 990);
            this.sgLabel19.Name = "sgLabel19";
            this.sgLabel19.PlainText = "پيش پرداخت ماليات بر ارزش افزوده:";
            this.sgLabel19.Required = false;
            this.sgLabel19.Size = new System.Drawing.Size(156, 23);
            this.sgLabel19.TabIndex = 159;
            this.sgLabel19.Text = "پيش پرداخت ماليات بر ارزش افزوده:";
            // 
            // sltCompanyCapital
            // 
            this.sltCompanyCapital.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltCompanyCapital.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltCompanyCapital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltCompanyCapital.EntityType = null;
            this.sltCompanyCapital.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltCompanyCapital.FormSize = new System.Drawing.Size(420, 240);
            this.sltCompanyCapital.LargeFont = null;
            this.sltCompanyCapital.Location = new System.Drawing.Point(3, 721);
            this.sltCompanyCapital.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltCompanyCapital.Name = "sltCompanyCapital";
            this.sltCompanyCapital.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltCompanyCapital.Size = new System.Drawing.Size(196, 21);
            this.sltCompanyCapital.TabIndex = 158;
            // 
            // sgLabel7
            // 
            this.sgLabel7.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel7.AutoHeight = false;
            this.sgLabel7.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel7.BackgroundStyle.Class = "";
            this.sgLabel7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel7.FormatString = null;
            this.sgLabel7.Location = new System.Drawing.Point(256, 714);
            this.sgLabel7.Name = "sgLabel7";
            this.sgLabel7.PlainText = "سرمايه:";
            this.sgLabel7.Required = false;
            this.sgLabel7.Size = new System.Drawing.Size(147, 23);
            this.sgLabel7.TabIndex = 157;
            this.sgLabel7.Text = "سرمايه:";
            // 
            // sltSlDefiniteCreditorRoleOthers
            // 
            this.sltSlDefiniteCreditorRoleOthers.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDefiniteCreditorRoleOthers.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDefiniteCreditorRoleOthers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDefiniteCreditorRoleOthers.EntityType = null;
            this.sltSlDefiniteCreditorRoleOthers.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDefiniteCreditorRoleOthers.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDefiniteCreditorRoleOthers.LargeFont = null;
            this.sltSlDefiniteCreditorRoleOthers.Location = new System.Drawing.Point(3, 479);
            this.sltSlDefiniteCreditorRoleOthers.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDefiniteCreditorRoleOthers.Name = "sltSlDefiniteCreditorRoleOthers";
            this.sltSlDefiniteCreditorRoleOthers.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDefiniteCreditorRoleOthers.Size = new System.Drawing.Size(196, 21);
            this.sltSlDefiniteCreditorRoleOthers.TabIndex = 156;
            // 
            // lblDefiniteCreditorRoleOthers
            // 
            this.lblDefiniteCreditorRoleOthers.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.lblDefiniteCreditorRoleOthers.AutoHeight = false;
            this.lblDefiniteCreditorRoleOthers.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblDefiniteCreditorRoleOthers.BackgroundStyle.Class = "";
            this.lblDefiniteCreditorRoleOthers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblDefiniteCreditorRoleOthers.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.lblDefiniteCreditorRoleOthers.FormatString = null;
            this.lblDefiniteCreditorRoleOthers.Location = new System.Drawing.Point(256, 477);
            this.lblDefiniteCreditorRoleOthers.Name = "lblDefiniteCreditorRoleOthers";
            this.lblDefiniteCreditorRoleOthers.PlainText = "معين سمت بستانكار تهاتر حساب نقش ساير :";
            this.lblDefiniteCreditorRoleOthers.Required = false;
            this.lblDefiniteCreditorRoleOthers.Size = new System.Drawing.Size(147, 23);
            this.lblDefiniteCreditorRoleOthers.TabIndex = 155;
            this.lblDefiniteCreditorRoleOthers.Text = "معين سمت بستانكار تهاتر حساب نقش ساير :";
            // 
            // sltSlDefiniteDebtorRoleOthers
            // 
            this.sltSlDefiniteDebtorRoleOthers.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDefiniteDebtorRoleOthers.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDefiniteDebtorRoleOthers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDefiniteDebtorRoleOthers.EntityType = null;
            this.sltSlDefiniteDebtorRoleOthers.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDefiniteDebtorRoleOthers.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDefiniteDebtorRoleOthers.LargeFont = null;
            this.sltSlDefiniteDebtorRoleOthers.Location = new System.Drawing.Point(3, 452);
            this.sltSlDefiniteDebtorRoleOthers.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDefiniteDebtorRoleOthers.Name = "sltSlDefiniteDebtorRoleOthers";
            this.sltSlDefiniteDebtorRoleOthers.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDefiniteDebtorRoleOthers.Size = new System.Drawing.Size(196, 21);
            this.sltSlDefiniteDebtorRoleOthers.TabIndex = 154;
            // 
            // lblDefiniteDebtorRoleOthers
            // 
            this.lblDefiniteDebtorRoleOthers.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.lblDefiniteDebtorRoleOthers.AutoHeight = false;
            this.lblDefiniteDebtorRoleOthers.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblDefiniteDebtorRoleOthers.BackgroundStyle.Class = "";
            this.lblDefiniteDebtorRoleOthers.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblDefiniteDebtorRoleOthers.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.lblDefiniteDebtorRoleOthers.FormatString = null;
            this.lblDefiniteDebtorRoleOthers.Location = new System.Drawing.Point(256, 450);
            this.lblDefiniteDebtorRoleOthers.Name = "lblDefiniteDebtorRoleOthers";
            this.lblDefiniteDebtorRoleOthers.PlainText = "معين سمت بدهكار تهاتر حساب  نقش ساير :";
            this.lblDefiniteDebtorRoleOthers.Required = false;
            this.lblDefiniteDebtorRoleOthers.Size = new System.Drawing.Size(147, 23);
            this.lblDefiniteDebtorRoleOthers.TabIndex = 153;
            this.lblDefiniteDebtorRoleOthers.Text = "معين سمت بدهكار تهاتر حساب  نقش ساير :";
            // 
            // sltSlDefiniteAccountClearingForTheRoleOfSupplier
            // 
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.EntityType = null;
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.LargeFont = null;
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.Location = new System.Drawing.Point(3, 425);
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.Name = "sltSlDefiniteAccountClearingForTheRoleOfSupplier";
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.Size = new System.Drawing.Size(196, 21);
            this.sltSlDefiniteAccountClearingForTheRoleOfSupplier.TabIndex = 152;
            // 
            // sltSlDefiniteAccountClearingForCustomerRole
            // 
            this.sltSlDefiniteAccountClearingForCustomerRole.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDefiniteAccountClearingForCustomerRole.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDefiniteAccountClearingForCustomerRole.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDefiniteAccountClearingForCustomerRole.EntityType = null;
            this.sltSlDefiniteAccountClearingForCustomerRole.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDefiniteAccountClearingForCustomerRole.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDefiniteAccountClearingForCustomerRole.LargeFont = null;
            this.sltSlDefiniteAccountClearingForCustomerRole.Location = new System.Drawing.Point(3, 398);
            this.sltSlDefiniteAccountClearingForCustomerRole.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDefiniteAccountClearingForCustomerRole.Name = "sltSlDefiniteAccountClearingForCustomerRole";
            this.sltSlDefiniteAccountClearingForCustomerRole.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDefiniteAccountClearingForCustomerRole.Size = new System.Drawing.Size(196, 21);
            this.sltSlDefiniteAccountClearingForCustomerRole.TabIndex = 151;
            // 
            // lblDefiniteAccountClearingForTheRoleOfSupplier
            // 
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.AutoHeight = false;
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.BackgroundStyle.Class = "";
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.FormatString = null;
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.Location = new System.Drawing.Point(214, 423);
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.Name = "lblDefiniteAccountClearingForTheRoleOfSupplier";
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.PlainText = "معين تهاتر حساب  نقش تامين كننده:";
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.Required = false;
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.Size = new System.Drawing.Size(189, 23);
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.TabIndex = 150;
            this.lblDefiniteAccountClearingForTheRoleOfSupplier.Text = "معين تهاتر حساب  نقش تامين كننده:";
            // 
            // lblDefiniteAccountClearingForCustomerRole
            // 
            this.lblDefiniteAccountClearingForCustomerRole.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblDefiniteAccountClearingForCustomerRole.AutoHeight = false;
            this.lblDefiniteAccountClearingForCustomerRole.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblDefiniteAccountClearingForCustomerRole.BackgroundStyle.Class = "";
            this.lblDefiniteAccountClearingForCustomerRole.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblDefiniteAccountClearingForCustomerRole.FormatString = null;
            this.lblDefiniteAccountClearingForCustomerRole.Location = new System.Drawing.Point(214, 396);
            this.lblDefiniteAccountClearingForCustomerRole.Name = "lblDefiniteAccountClearingForCustomerRole";
            this.lblDefiniteAccountClearingForCustomerRole.PlainText = "معين تهاتر حساب  نقش مشتري:";
            this.lblDefiniteAccountClearingForCustomerRole.Required = false;
            this.lblDefiniteAccountClearingForCustomerRole.Size = new System.Drawing.Size(189, 23);
            this.lblDefiniteAccountClearingForCustomerRole.TabIndex = 149;
            this.lblDefiniteAccountClearingForCustomerRole.Text = "معين تهاتر حساب  نقش مشتري:";
            // 
            // sltSlCashPurchaseDiscount
            // 
            this.sltSlCashPurchaseDiscount.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlCashPurchaseDiscount.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlCashPurchaseDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlCashPurchaseDiscount.EntityType = null;
            this.sltSlCashPurchaseDiscount.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlCashPurchaseDiscount.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlCashPurchaseDiscount.LargeFont = null;
            this.sltSlCashPurchaseDiscount.Location = new System.Drawing.Point(3, 964);
            this.sltSlCashPurchaseDiscount.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlCashPurchaseDiscount.Name = "sltSlCashPurchaseDiscount";
            this.sltSlCashPurchaseDiscount.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlCashPurchaseDiscount.Size = new System.Drawing.Size(196, 21);
            this.sltSlCashPurchaseDiscount.TabIndex = 148;
            // 
            // sgLabel18
            // 
            this.sgLabel18.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel18.AutoHeight = false;
            this.sgLabel18.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel18.BackgroundStyle.Class = "";
            this.sgLabel18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel18.FormatString = null;
            this.sgLabel18.Location = new System.Drawing.Point(256, 961);
            this.sgLabel18.Name = "sgLabel18";
            this.sgLabel18.PlainText = "تخفيف نقدي خريد:";
            this.sgLabel18.Required = false;
            this.sgLabel18.Size = new System.Drawing.Size(147, 23);
            this.sgLabel18.TabIndex = 147;
            this.sgLabel18.Text = "تخفيف نقدي خريد:";
            // 
            // sltSlCashSalesDiscount
            // 
            this.sltSlCashSalesDiscount.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlCashSalesDiscount.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlCashSalesDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlCashSalesDiscount.EntityType = null;
            this.sltSlCashSalesDiscount.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlCashSalesDiscount.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlCashSalesDiscount.LargeFont = null;
            this.sltSlCashSalesDiscount.Location = new System.Drawing.Point(3, 936);
            this.sltSlCashSalesDiscount.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlCashSalesDiscount.Name = "sltSlCashSalesDiscount";
            this.sltSlCashSalesDiscount.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlCashSalesDiscount.Size = new System.Drawing.Size(196, 21);
            this.sltSlCashSalesDiscount.TabIndex = 146;
            // 
            // sgLabel17
            // 
            this.sgLabel17.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel17.AutoHeight = false;
            this.sgLabel17.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel17.BackgroundStyle.Class = "";
            this.sgLabel17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel17.FormatString = null;
            this.sgLabel17.Location = new System.Drawing.Point(256, 929);
            this.sgLabel17.Name = "sgLabel17";
            this.sgLabel17.PlainText = "تخفيف نقدي فروش:";
            this.sgLabel17.Required = false;
            this.sgLabel17.Size = new System.Drawing.Size(147, 23);
            this.sgLabel17.TabIndex = 145;
            this.sgLabel17.Text = "تخفيف نقدي فروش:";
            // 
            // sltSldisciplinaryAccount
            // 
            this.sltSldisciplinaryAccount.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSldisciplinaryAccount.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSldisciplinaryAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSldisciplinaryAccount.EntityType = null;
            this.sltSldisciplinaryAccount.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSldisciplinaryAccount.FormSize = new System.Drawing.Size(420, 240);
            this.sltSldisciplinaryAccount.LargeFont = null;
            this.sltSldisciplinaryAccount.Location = new System.Drawing.Point(3, 909);
            this.sltSldisciplinaryAccount.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSldisciplinaryAccount.Name = "sltSldisciplinaryAccount";
            this.sltSldisciplinaryAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSldisciplinaryAccount.Size = new System.Drawing.Size(196, 21);
            this.sltSldisciplinaryAccount.TabIndex = 144;
            // 
            // sgLabel16
            // 
            this.sgLabel16.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel16.AutoHeight = false;
            this.sgLabel16.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel16.BackgroundStyle.Class = "";
            this.sgLabel16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel16.FormatString = null;
            this.sgLabel16.Location = new System.Drawing.Point(256, 902);
            this.sgLabel16.Name = "sgLabel16";
            this.sgLabel16.PlainText = "حساب انتظامي:";
            this.sgLabel16.Required = false;
            this.sgLabel16.Size = new System.Drawing.Size(147, 23);
            this.sgLabel16.TabIndex = 143;
            this.sgLabel16.Text = "حساب انتظامي:";
            // 
            // sltSlTheSideOfTheDisciplinaryAccount
            // 
            this.sltSlTheSideOfTheDisciplinaryAccount.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlTheSideOfTheDisciplinaryAccount.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlTheSideOfTheDisciplinaryAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlTheSideOfTheDisciplinaryAccount.EntityType = null;
            this.sltSlTheSideOfTheDisciplinaryAccount.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlTheSideOfTheDisciplinaryAccount.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlTheSideOfTheDisciplinaryAccount.LargeFont = null;
            this.sltSlTheSideOfTheDisciplinaryAccount.Location = new System.Drawing.Point(3, 882);
            this.sltSlTheSideOfTheDisciplinaryAccount.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlTheSideOfTheDisciplinaryAccount.Name = "sltSlTheSideOfTheDisciplinaryAccount";
            this.sltSlTheSideOfTheDisciplinaryAccount.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlTheSideOfTheDisciplinaryAccount.Size = new System.Drawing.Size(196, 21);
            this.sltSlTheSideOfTheDisciplinaryAccount.TabIndex = 142;
            // 
            // sgLabel15
            // 
            this.sgLabel15.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel15.AutoHeight = false;
            this.sgLabel15.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel15.BackgroundStyle.Class = "";
            this.sgLabel15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel15.FormatString = null;
            this.sgLabel15.Location = new System.Drawing.Point(256, 875);
            this.sgLabel15.Name = "sgLabel15";
            this.sgLabel15.PlainText = "طرف حساب انتظامي:";
            this.sgLabel15.Required = false;
            this.sgLabel15.Size = new System.Drawing.Size(147, 23);
            this.sgLabel15.TabIndex = 141;
            this.sgLabel15.Text = "طرف حساب انتظامي:";
            // 
            // sltSlRequestedDocuments
            // 
            this.sltSlRequestedDocuments.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlRequestedDocuments.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlRequestedDocuments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlRequestedDocuments.EntityType = null;
            this.sltSlRequestedDocuments.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlRequestedDocuments.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlRequestedDocuments.LargeFont = null;
            this.sltSlRequestedDocuments.Location = new System.Drawing.Point(3, 856);
            this.sltSlRequestedDocuments.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlRequestedDocuments.Name = "sltSlRequestedDocuments";
            this.sltSlRequestedDocuments.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlRequestedDocuments.Size = new System.Drawing.Size(196, 21);
            this.sltSlRequestedDocuments.TabIndex = 140;
            // 
            // sgLabel14
            // 
            this.sgLabel14.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel14.AutoHeight = false;
            this.sgLabel14.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel14.BackgroundStyle.Class = "";
            this.sgLabel14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel14.FormatString = null;
            this.sgLabel14.Location = new System.Drawing.Point(256, 849);
            this.sgLabel14.Name = "sgLabel14";
            this.sgLabel14.PlainText = "اسناد واخواست شده:";
            this.sgLabel14.Required = false;
            this.sgLabel14.Size = new System.Drawing.Size(147, 23);
            this.sgLabel14.TabIndex = 139;
            this.sgLabel14.Text = "اسناد واخواست شده:";
            // 
            // sltSlTermPaymentChecks
            // 
            this.sltSlTermPaymentChecks.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlTermPaymentChecks.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlTermPaymentChecks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlTermPaymentChecks.EntityType = null;
            this.sltSlTermPaymentChecks.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlTermPaymentChecks.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlTermPaymentChecks.LargeFont = null;
            this.sltSlTermPaymentChecks.Location = new System.Drawing.Point(3, 829);
            this.sltSlTermPaymentChecks.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlTermPaymentChecks.Name = "sltSlTermPaymentChecks";
            this.sltSlTermPaymentChecks.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlTermPaymentChecks.Size = new System.Drawing.Size(196, 21);
            this.sltSlTermPaymentChecks.TabIndex = 138;
            // 
            // sgLabel13
            // 
            this.sgLabel13.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel13.AutoHeight = false;
            this.sgLabel13.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel13.BackgroundStyle.Class = "";
            this.sgLabel13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel13.FormatString = null;
            this.sgLabel13.Location = new System.Drawing.Point(256, 822);
            this.sgLabel13.Name = "sgLabel13";
            this.sgLabel13.PlainText = "چك هاي  پرداختني:";
            this.sgLabel13.Required = false;
            this.sgLabel13.Size = new System.Drawing.Size(147, 23);
            this.sgLabel13.TabIndex = 137;
            this.sgLabel13.Text = "چك هاي  پرداختني:";
            // 
            // sltSlChecksInProgressOnReceipt
            // 
            this.sltSlChecksInProgressOnReceipt.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlChecksInProgressOnReceipt.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlChecksInProgressOnReceipt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlChecksInProgressOnReceipt.EntityType = null;
            this.sltSlChecksInProgressOnReceipt.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlChecksInProgressOnReceipt.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlChecksInProgressOnReceipt.LargeFont = null;
            this.sltSlChecksInProgressOnReceipt.Location = new System.Drawing.Point(3, 802);
            this.sltSlChecksInProgressOnReceipt.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlChecksInProgressOnReceipt.Name = "sltSlChecksInProgressOnReceipt";
            this.sltSlChecksInProgressOnReceipt.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlChecksInProgressOnReceipt.Size = new System.Drawing.Size(196, 21);
            this.sltSlChecksInProgressOnReceipt.TabIndex = 136;
            // 
            // sgLabel12
            // 
            this.sgLabel12.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel12.AutoHeight = false;
            this.sgLabel12.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel12.BackgroundStyle.Class = "";
            this.sgLabel12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel12.FormatString = null;
            this.sgLabel12.Location = new System.Drawing.Point(256, 795);
            this.sgLabel12.Name = "sgLabel12";
            this.sgLabel12.PlainText = "چك هاي در جريان وصول :";
            this.sgLabel12.Required = false;
            this.sgLabel12.Size = new System.Drawing.Size(147, 23);
            this.sgLabel12.TabIndex = 135;
            this.sgLabel12.Text = "چك هاي در جريان وصول :";
            // 
            // sltSlDocumentsAtTheFund
            // 
            this.sltSlDocumentsAtTheFund.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDocumentsAtTheFund.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDocumentsAtTheFund.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDocumentsAtTheFund.EntityType = null;
            this.sltSlDocumentsAtTheFund.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDocumentsAtTheFund.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDocumentsAtTheFund.LargeFont = null;
            this.sltSlDocumentsAtTheFund.Location = new System.Drawing.Point(3, 775);
            this.sltSlDocumentsAtTheFund.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDocumentsAtTheFund.Name = "sltSlDocumentsAtTheFund";
            this.sltSlDocumentsAtTheFund.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDocumentsAtTheFund.Size = new System.Drawing.Size(196, 21);
            this.sltSlDocumentsAtTheFund.TabIndex = 134;
            // 
            // sgLabel11
            // 
            this.sgLabel11.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel11.AutoHeight = false;
            this.sgLabel11.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel11.BackgroundStyle.Class = "";
            this.sgLabel11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel11.FormatString = null;
            this.sgLabel11.Location = new System.Drawing.Point(256, 768);
            this.sgLabel11.Name = "sgLabel11";
            this.sgLabel11.PlainText = "چك هاي دريافتني نزد صندوق :";
            this.sgLabel11.Required = false;
            this.sgLabel11.Size = new System.Drawing.Size(147, 23);
            this.sgLabel11.TabIndex = 133;
            this.sgLabel11.Text = "چك هاي دريافتني نزد صندوق :";
            // 
            // sltSlFunds
            // 
            this.sltSlFunds.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlFunds.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlFunds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlFunds.EntityType = null;
            this.sltSlFunds.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlFunds.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlFunds.LargeFont = null;
            this.sltSlFunds.Location = new System.Drawing.Point(3, 748);
            this.sltSlFunds.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlFunds.Name = "sltSlFunds";
            this.sltSlFunds.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlFunds.Size = new System.Drawing.Size(196, 21);
            this.sltSlFunds.TabIndex = 132;
            // 
            // sgLabel10
            // 
            this.sgLabel10.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel10.AutoHeight = false;
            this.sgLabel10.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel10.BackgroundStyle.Class = "";
            this.sgLabel10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel10.FormatString = null;
            this.sgLabel10.Location = new System.Drawing.Point(256, 741);
            this.sgLabel10.Name = "sgLabel10";
            this.sgLabel10.PlainText = "موجودي صندوق :";
            this.sgLabel10.Required = false;
            this.sgLabel10.Size = new System.Drawing.Size(147, 23);
            this.sgLabel10.TabIndex = 131;
            this.sgLabel10.Text = "موجودي صندوق :";
            // 
            // sltSlBankBalance
            // 
            this.sltSlBankBalance.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlBankBalance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlBankBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlBankBalance.EntityType = null;
            this.sltSlBankBalance.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlBankBalance.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlBankBalance.LargeFont = null;
            this.sltSlBankBalance.Location = new System.Drawing.Point(3, 694);
            this.sltSlBankBalance.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlBankBalance.Name = "sltSlBankBalance";
            this.sltSlBankBalance.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlBankBalance.Size = new System.Drawing.Size(196, 21);
            this.sltSlBankBalance.TabIndex = 130;
            // 
            // sgLabel8
            // 
            this.sgLabel8.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel8.AutoHeight = false;
            this.sgLabel8.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel8.BackgroundStyle.Class = "";
            this.sgLabel8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel8.FormatString = null;
            this.sgLabel8.Location = new System.Drawing.Point(256, 687);
            this.sgLabel8.Name = "sgLabel8";
            this.sgLabel8.PlainText = "موجودي بانك:";
            this.sgLabel8.Required = false;
            this.sgLabel8.Size = new System.Drawing.Size(147, 23);
            this.sgLabel8.TabIndex = 129;
            this.sgLabel8.Text = "موجودي بانك:";
            // 
            // sltSlDefiniteStoredeFicit
            // 
            this.sltSlDefiniteStoredeFicit.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDefiniteStoredeFicit.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDefiniteStoredeFicit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDefiniteStoredeFicit.EntityType = null;
            this.sltSlDefiniteStoredeFicit.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDefiniteStoredeFicit.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDefiniteStoredeFicit.LargeFont = null;
            this.sltSlDefiniteStoredeFicit.Location = new System.Drawing.Point(3, 667);
            this.sltSlDefiniteStoredeFicit.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDefiniteStoredeFicit.Name = "sltSlDefiniteStoredeFicit";
            this.sltSlDefiniteStoredeFicit.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDefiniteStoredeFicit.Size = new System.Drawing.Size(196, 21);
            this.sltSlDefiniteStoredeFicit.TabIndex = 126;
            // 
            // sgLabel6
            // 
            this.sgLabel6.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel6.AutoHeight = false;
            this.sgLabel6.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel6.BackgroundStyle.Class = "";
            this.sgLabel6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel6.FormatString = null;
            this.sgLabel6.Location = new System.Drawing.Point(256, 660);
            this.sgLabel6.Name = "sgLabel6";
            this.sgLabel6.PlainText = "معين كسري انبار:";
            this.sgLabel6.Required = false;
            this.sgLabel6.Size = new System.Drawing.Size(147, 23);
            this.sgLabel6.TabIndex = 125;
            this.sgLabel6.Text = "معين كسري انبار:";
            // 
            // sltSlAdditionalStoreModal
            // 
            this.sltSlAdditionalStoreModal.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlAdditionalStoreModal.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlAdditionalStoreModal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlAdditionalStoreModal.EntityType = null;
            this.sltSlAdditionalStoreModal.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlAdditionalStoreModal.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlAdditionalStoreModal.LargeFont = null;
            this.sltSlAdditionalStoreModal.Location = new System.Drawing.Point(3, 640);
            this.sltSlAdditionalStoreModal.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlAdditionalStoreModal.Name = "sltSlAdditionalStoreModal";
            this.sltSlAdditionalStoreModal.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlAdditionalStoreModal.Size = new System.Drawing.Size(196, 21);
            this.sltSlAdditionalStoreModal.TabIndex = 124;
            // 
            // sgLabel5
            // 
            this.sgLabel5.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel5.AutoHeight = false;
            this.sgLabel5.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel5.BackgroundStyle.Class = "";
            this.sgLabel5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel5.FormatString = null;
            this.sgLabel5.Location = new System.Drawing.Point(256, 633);
            this.sgLabel5.Name = "sgLabel5";
            this.sgLabel5.PlainText = "معين اضافي انبار:";
            this.sgLabel5.Required = false;
            this.sgLabel5.Size = new System.Drawing.Size(147, 23);
            this.sgLabel5.TabIndex = 123;
            this.sgLabel5.Text = "معين اضافي انبار:";
            // 
            // sltSlRechargeTheBox
            // 
            this.sltSlRechargeTheBox.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlRechargeTheBox.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlRechargeTheBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlRechargeTheBox.EntityType = null;
            this.sltSlRechargeTheBox.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlRechargeTheBox.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlRechargeTheBox.LargeFont = null;
            this.sltSlRechargeTheBox.Location = new System.Drawing.Point(3, 613);
            this.sltSlRechargeTheBox.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlRechargeTheBox.Name = "sltSlRechargeTheBox";
            this.sltSlRechargeTheBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlRechargeTheBox.Size = new System.Drawing.Size(196, 21);
            this.sltSlRechargeTheBox.TabIndex = 122;
            // 
            // sgLabel4
            // 
            this.sgLabel4.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel4.AutoHeight = false;
            this.sgLabel4.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel4.BackgroundStyle.Class = "";
            this.sgLabel4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel4.FormatString = null;
            this.sgLabel4.Location = new System.Drawing.Point(256, 606);
            this.sgLabel4.Name = "sgLabel4";
            this.sgLabel4.PlainText = "شارژ صندوق:";
            this.sgLabel4.Required = false;
            this.sgLabel4.Size = new System.Drawing.Size(147, 23);
            this.sgLabel4.TabIndex = 121;
            this.sgLabel4.Text = "شارژ صندوق:";
            // 
            // sltSlCurrentpartners
            // 
            this.sltSlCurrentpartners.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlCurrentpartners.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlCurrentpartners.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlCurrentpartners.EntityType = null;
            this.sltSlCurrentpartners.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlCurrentpartners.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlCurrentpartners.LargeFont = null;
            this.sltSlCurrentpartners.Location = new System.Drawing.Point(3, 586);
            this.sltSlCurrentpartners.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlCurrentpartners.Name = "sltSlCurrentpartners";
            this.sltSlCurrentpartners.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlCurrentpartners.Size = new System.Drawing.Size(196, 21);
            this.sltSlCurrentpartners.TabIndex = 120;
            // 
            // sgLabel3
            // 
            this.sgLabel3.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel3.AutoHeight = false;
            this.sgLabel3.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel3.BackgroundStyle.Class = "";
            this.sgLabel3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel3.FormatString = null;
            this.sgLabel3.Location = new System.Drawing.Point(256, 579);
            this.sgLabel3.Name = "sgLabel3";
            this.sgLabel3.PlainText = "جاري شركا:";
            this.sgLabel3.Required = false;
            this.sgLabel3.Size = new System.Drawing.Size(147, 23);
            this.sgLabel3.TabIndex = 119;
            this.sgLabel3.Text = "جاري شركا:";
            // 
            // sltSlOtherAccountsReceivable
            // 
            this.sltSlOtherAccountsReceivable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlOtherAccountsReceivable.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlOtherAccountsReceivable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlOtherAccountsReceivable.EntityType = null;
            this.sltSlOtherAccountsReceivable.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlOtherAccountsReceivable.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlOtherAccountsReceivable.LargeFont = null;
            this.sltSlOtherAccountsReceivable.Location = new System.Drawing.Point(3, 559);
            this.sltSlOtherAccountsReceivable.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlOtherAccountsReceivable.Name = "sltSlOtherAccountsReceivable";
            this.sltSlOtherAccountsReceivable.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlOtherAccountsReceivable.Size = new System.Drawing.Size(196, 21);
            this.sltSlOtherAccountsReceivable.TabIndex = 118;
            // 
            // sgLabel2
            // 
            this.sgLabel2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel2.AutoHeight = false;
            this.sgLabel2.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel2.BackgroundStyle.Class = "";
            this.sgLabel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel2.FormatString = null;
            this.sgLabel2.Location = new System.Drawing.Point(256, 552);
            this.sgLabel2.Name = "sgLabel2";
            this.sgLabel2.PlainText = "ساير حسابهاي دريافتني:";
            this.sgLabel2.Required = false;
            this.sgLabel2.Size = new System.Drawing.Size(147, 23);
            this.sgLabel2.TabIndex = 117;
            this.sgLabel2.Text = "ساير حسابهاي دريافتني:";
            // 
            // sltSlOtherAccountsPayable
            // 
            this.sltSlOtherAccountsPayable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlOtherAccountsPayable.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlOtherAccountsPayable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlOtherAccountsPayable.EntityType = null;
            this.sltSlOtherAccountsPayable.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlOtherAccountsPayable.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlOtherAccountsPayable.LargeFont = null;
            this.sltSlOtherAccountsPayable.Location = new System.Drawing.Point(3, 532);
            this.sltSlOtherAccountsPayable.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlOtherAccountsPayable.Name = "sltSlOtherAccountsPayable";
            this.sltSlOtherAccountsPayable.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlOtherAccountsPayable.Size = new System.Drawing.Size(196, 21);
            this.sltSlOtherAccountsPayable.TabIndex = 116;
            // 
            // sgLabel1
            // 
            this.sgLabel1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.sgLabel1.AutoHeight = false;
            this.sgLabel1.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.sgLabel1.BackgroundStyle.Class = "";
            this.sgLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.sgLabel1.FormatString = null;
            this.sgLabel1.Location = new System.Drawing.Point(256, 530);
            this.sgLabel1.Name = "sgLabel1";
            this.sgLabel1.PlainText = "ساير حسابهاي پرداختني :";
            this.sgLabel1.Required = false;
            this.sgLabel1.Size = new System.Drawing.Size(147, 23);
            this.sgLabel1.TabIndex = 115;
            this.sgLabel1.Text = "ساير حسابهاي پرداختني :";
            // 
            // sltSlReturnShippingCost
            // 
            this.sltSlReturnShippingCost.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlReturnShippingCost.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlReturnShippingCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlReturnShippingCost.EntityType = null;
            this.sltSlReturnShippingCost.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlReturnShippingCost.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlReturnShippingCost.LargeFont = null;
            this.sltSlReturnShippingCost.Location = new System.Drawing.Point(3, 505);
            this.sltSlReturnShippingCost.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlReturnShippingCost.Name = "sltSlReturnShippingCost";
            this.sltSlReturnShippingCost.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlReturnShippingCost.Size = new System.Drawing.Size(196, 21);
            this.sltSlReturnShippingCost.TabIndex = 114;
            // 
            // sltSltransferringCost
            // 
            this.sltSltransferringCost.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSltransferringCost.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSltransferringCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSltransferringCost.EntityType = null;
            this.sltSltransferringCost.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSltransferringCost.FormSize = new System.Drawing.Size(420, 240);
            this.sltSltransferringCost.LargeFont = null;
            this.sltSltransferringCost.Location = new System.Drawing.Point(3, 1309);
            this.sltSltransferringCost.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSltransferringCost.Name = "sltSltransferringCost";
            this.sltSltransferringCost.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSltransferringCost.Size = new System.Drawing.Size(196, 21);
            this.sltSltransferringCost.TabIndex = 113;
            this.sltSltransferringCost.Visible = false;
            // 
            // sltSlCostOfConsumptionAndWaste
            // 
            this.sltSlCostOfConsumptionAndWaste.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlCostOfConsumptionAndWaste.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlCostOfConsumptionAndWaste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlCostOfConsumptionAndWaste.EntityType = null;
            this.sltSlCostOfConsumptionAndWaste.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlCostOfConsumptionAndWaste.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlCostOfConsumptionAndWaste.LargeFont = null;
            this.sltSlCostOfConsumptionAndWaste.Location = new System.Drawing.Point(3, 371);
            this.sltSlCostOfConsumptionAndWaste.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlCostOfConsumptionAndWaste.Name = "sltSlCostOfConsumptionAndWaste";
            this.sltSlCostOfConsumptionAndWaste.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlCostOfConsumptionAndWaste.Size = new System.Drawing.Size(196, 21);
            this.sltSlCostOfConsumptionAndWaste.TabIndex = 112;
            // 
            // sltSlAccountsPayable
            // 
            this.sltSlAccountsPayable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlAccountsPayable.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlAccountsPayable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlAccountsPayable.EntityType = null;
            this.sltSlAccountsPayable.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlAccountsPayable.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlAccountsPayable.LargeFont = null;
            this.sltSlAccountsPayable.Location = new System.Drawing.Point(3, 344);
            this.sltSlAccountsPayable.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlAccountsPayable.Name = "sltSlAccountsPayable";
            this.sltSlAccountsPayable.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlAccountsPayable.Size = new System.Drawing.Size(196, 21);
            this.sltSlAccountsPayable.TabIndex = 111;
            // 
            // sltSlVATPaid
            // 
            this.sltSlVATPaid.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlVATPaid.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlVATPaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlVATPaid.EntityType = null;
            this.sltSlVATPaid.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlVATPaid.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlVATPaid.LargeFont = null;
            this.sltSlVATPaid.Location = new System.Drawing.Point(3, 317);
            this.sltSlVATPaid.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlVATPaid.Name = "sltSlVATPaid";
            this.sltSlVATPaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlVATPaid.Size = new System.Drawing.Size(196, 21);
            this.sltSlVATPaid.TabIndex = 110;
            // 
            // sltSlValueAddedFeesPaid
            // 
            this.sltSlValueAddedFeesPaid.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlValueAddedFeesPaid.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlValueAddedFeesPaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlValueAddedFeesPaid.EntityType = null;
            this.sltSlValueAddedFeesPaid.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlValueAddedFeesPaid.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlValueAddedFeesPaid.LargeFont = null;
            this.sltSlValueAddedFeesPaid.Location = new System.Drawing.Point(3, 289);
            this.sltSlValueAddedFeesPaid.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlValueAddedFeesPaid.Name = "sltSlValueAddedFeesPaid";
            this.sltSlValueAddedFeesPaid.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlValueAddedFeesPaid.Size = new System.Drawing.Size(196, 21);
            this.sltSlValueAddedFeesPaid.TabIndex = 109;
            // 
            // sltSlCommissionFee
            // 
            this.sltSlCommissionFee.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlCommissionFee.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlCommissionFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlCommissionFee.EntityType = null;
            this.sltSlCommissionFee.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlCommissionFee.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlCommissionFee.LargeFont = null;
            this.sltSlCommissionFee.Location = new System.Drawing.Point(3, 261);
            this.sltSlCommissionFee.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlCommissionFee.Name = "sltSlCommissionFee";
            this.sltSlCommissionFee.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlCommissionFee.Size = new System.Drawing.Size(196, 23);
            this.sltSlCommissionFee.TabIndex = 108;
            // 
            // sltSlInventory
            // 
            this.sltSlInventory.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlInventory.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlInventory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlInventory.EntityType = null;
            this.sltSlInventory.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlInventory.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlInventory.LargeFont = null;
            this.sltSlInventory.Location = new System.Drawing.Point(3, 232);
            this.sltSlInventory.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlInventory.Name = "sltSlInventory";
            this.sltSlInventory.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlInventory.Size = new System.Drawing.Size(196, 23);
            this.sltSlInventory.TabIndex = 107;
            // 
            // sltSlTheCostOfGoodsSold
            // 
            this.sltSlTheCostOfGoodsSold.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlTheCostOfGoodsSold.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlTheCostOfGoodsSold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlTheCostOfGoodsSold.EntityType = null;
            this.sltSlTheCostOfGoodsSold.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlTheCostOfGoodsSold.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlTheCostOfGoodsSold.LargeFont = null;
            this.sltSlTheCostOfGoodsSold.Location = new System.Drawing.Point(3, 203);
            this.sltSlTheCostOfGoodsSold.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlTheCostOfGoodsSold.Name = "sltSlTheCostOfGoodsSold";
            this.sltSlTheCostOfGoodsSold.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlTheCostOfGoodsSold.Size = new System.Drawing.Size(196, 23);
            this.sltSlTheCostOfGoodsSold.TabIndex = 106;
            // 
            // sltSlAccountsReceivable
            // 
            this.sltSlAccountsReceivable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlAccountsReceivable.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlAccountsReceivable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlAccountsReceivable.EntityType = null;
            this.sltSlAccountsReceivable.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlAccountsReceivable.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlAccountsReceivable.LargeFont = null;
            this.sltSlAccountsReceivable.Location = new System.Drawing.Point(3, 174);
            this.sltSlAccountsReceivable.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlAccountsReceivable.Name = "sltSlAccountsReceivable";
            this.sltSlAccountsReceivable.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlAccountsReceivable.Size = new System.Drawing.Size(196, 23);
            this.sltSlAccountsReceivable.TabIndex = 105;
            // 
            // sltSlDiscountservicesales
            // 
            this.sltSlDiscountservicesales.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlDiscountservicesales.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlDiscountservicesales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlDiscountservicesales.EntityType = null;
            this.sltSlDiscountservicesales.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlDiscountservicesales.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlDiscountservicesales.LargeFont = null;
            this.sltSlDiscountservicesales.Location = new System.Drawing.Point(3, 142);
            this.sltSlDiscountservicesales.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlDiscountservicesales.Name = "sltSlDiscountservicesales";
            this.sltSlDiscountservicesales.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlDiscountservicesales.Size = new System.Drawing.Size(196, 23);
            this.sltSlDiscountservicesales.TabIndex = 104;
            // 
            // sltSlSaleDiscount
            // 
            this.sltSlSaleDiscount.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlSaleDiscount.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlSaleDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlSaleDiscount.EntityType = null;
            this.sltSlSaleDiscount.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlSaleDiscount.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlSaleDiscount.LargeFont = null;
            this.sltSlSaleDiscount.Location = new System.Drawing.Point(3, 113);
            this.sltSlSaleDiscount.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlSaleDiscount.Name = "sltSlSaleDiscount";
            this.sltSlSaleDiscount.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlSaleDiscount.Size = new System.Drawing.Size(196, 23);
            this.sltSlSaleDiscount.TabIndex = 103;
            // 
            // sltSlReturnServiceSales
            // 
            this.sltSlReturnServiceSales.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlReturnServiceSales.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlReturnServiceSales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlReturnServiceSales.EntityType = null;
            this.sltSlReturnServiceSales.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlReturnServiceSales.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlReturnServiceSales.LargeFont = null;
            this.sltSlReturnServiceSales.Location = new System.Drawing.Point(3, 84);
            this.sltSlReturnServiceSales.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlReturnServiceSales.Name = "sltSlReturnServiceSales";
            this.sltSlReturnServiceSales.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlReturnServiceSales.Size = new System.Drawing.Size(196, 23);
            this.sltSlReturnServiceSales.TabIndex = 102;
            // 
            // sltSlReturnSalesOfGoods
            // 
            this.sltSlReturnSalesOfGoods.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlReturnSalesOfGoods.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlReturnSalesOfGoods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlReturnSalesOfGoods.EntityType = null;
            this.sltSlReturnSalesOfGoods.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlReturnSalesOfGoods.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlReturnSalesOfGoods.LargeFont = null;
            this.sltSlReturnSalesOfGoods.Location = new System.Drawing.Point(3, 55);
            this.sltSlReturnSalesOfGoods.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlReturnSalesOfGoods.Name = "sltSlReturnSalesOfGoods";
            this.sltSlReturnSalesOfGoods.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlReturnSalesOfGoods.Size = new System.Drawing.Size(196, 23);
            this.sltSlReturnSalesOfGoods.TabIndex = 101;
            // 
            // sltSlSalesOfServices
            // 
            this.sltSlSalesOfServices.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlSalesOfServices.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlSalesOfServices.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlSalesOfServices.EntityType = null;
            this.sltSlSalesOfServices.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlSalesOfServices.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlSalesOfServices.LargeFont = null;
            this.sltSlSalesOfServices.Location = new System.Drawing.Point(3, 26);
            this.sltSlSalesOfServices.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlSalesOfServices.Name = "sltSlSalesOfServices";
            this.sltSlSalesOfServices.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlSalesOfServices.Size = new System.Drawing.Size(196, 23);
            this.sltSlSalesOfServices.TabIndex = 100;
            // 
            // sltSlSaleOfGoods
            // 
            this.sltSlSaleOfGoods.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right));
            this.sltSlSaleOfGoods.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(236)))), ((int)(((byte)(244)))), ((int)(((byte)(255)))));
            this.sltSlSaleOfGoods.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.sltSlSaleOfGoods.EntityType = null;
            this.sltSlSaleOfGoods.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.sltSlSaleOfGoods.FormSize = new System.Drawing.Size(420, 240);
            this.sltSlSaleOfGoods.LargeFont = null;
            this.sltSlSaleOfGoods.Location = new System.Drawing.Point(3, -3);
            this.sltSlSaleOfGoods.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sltSlSaleOfGoods.Name = "sltSlSaleOfGoods";
            this.sltSlSaleOfGoods.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.sltSlSaleOfGoods.Size = new System.Drawing.Size(196, 23);
            this.sltSlSaleOfGoods.TabIndex = 99;
            // 
            // lblSlReturnShippingCost
            // 
            this.lblSlReturnShippingCost.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlReturnShippingCost.AutoHeight = false;
            this.lblSlReturnShippingCost.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlReturnShippingCost.BackgroundStyle.Class = "";
            this.lblSlReturnShippingCost.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlReturnShippingCost.FormatString = null;
            this.lblSlReturnShippingCost.Location = new System.Drawing.Point(256, 503);
            this.lblSlReturnShippingCost.Name = "lblSlReturnShippingCost";
            this.lblSlReturnShippingCost.PlainText = "هزينه حمل برگشتي:";
            this.lblSlReturnShippingCost.Required = false;
            this.lblSlReturnShippingCost.Size = new System.Drawing.Size(147, 23);
            this.lblSlReturnShippingCost.TabIndex = 98;
            this.lblSlReturnShippingCost.Text = "هزينه حمل برگشتي:";
            // 
            // lblSltransferringCost
            // 
            this.lblSltransferringCost.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSltransferringCost.AutoHeight = false;
            this.lblSltransferringCost.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSltransferringCost.BackgroundStyle.Class = "";
            this.lblSltransferringCost.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSltransferringCost.FormatString = null;
            this.lblSltransferringCost.Location = new System.Drawing.Point(256, 1309);
            this.lblSltransferringCost.Name = "lblSltransferringCost";
            this.lblSltransferringCost.PlainText = "هزينه حمل :";
            this.lblSltransferringCost.Required = false;
            this.lblSltransferringCost.Size = new System.Drawing.Size(147, 23);
            this.lblSltransferringCost.TabIndex = 97;
            this.lblSltransferringCost.Text = "هزينه حمل :";
            this.lblSltransferringCost.Visible = false;
            this.lblSltransferringCost.Click += new System.EventHandler(this.lblSltransferringCost_Click);
            // 
            // lblSlCostOfConsumptionAndWaste
            // 
            this.lblSlCostOfConsumptionAndWaste.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlCostOfConsumptionAndWaste.AutoHeight = false;
            this.lblSlCostOfConsumptionAndWaste.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlCostOfConsumptionAndWaste.BackgroundStyle.Class = "";
            this.lblSlCostOfConsumptionAndWaste.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlCostOfConsumptionAndWaste.FormatString = null;
            this.lblSlCostOfConsumptionAndWaste.Location = new System.Drawing.Point(256, 369);
            this.lblSlCostOfConsumptionAndWaste.Name = "lblSlCostOfConsumptionAndWaste";
            this.lblSlCostOfConsumptionAndWaste.PlainText = "هزينه مصرف و ضايعات:";
            this.lblSlCostOfConsumptionAndWaste.Required = false;
            this.lblSlCostOfConsumptionAndWaste.Size = new System.Drawing.Size(147, 23);
            this.lblSlCostOfConsumptionAndWaste.TabIndex = 92;
            this.lblSlCostOfConsumptionAndWaste.Text = "هزينه مصرف و ضايعات:";
            // 
            // lblSlAccountsPayable
            // 
            this.lblSlAccountsPayable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlAccountsPayable.AutoHeight = false;
            this.lblSlAccountsPayable.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlAccountsPayable.BackgroundStyle.Class = "";
            this.lblSlAccountsPayable.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlAccountsPayable.FormatString = null;
            this.lblSlAccountsPayable.Location = new System.Drawing.Point(256, 342);
            this.lblSlAccountsPayable.Name = "lblSlAccountsPayable";
            this.lblSlAccountsPayable.PlainText = "حساب هاي پرداختني:";
            this.lblSlAccountsPayable.Required = false;
            this.lblSlAccountsPayable.Size = new System.Drawing.Size(147, 23);
            this.lblSlAccountsPayable.TabIndex = 91;
            this.lblSlAccountsPayable.Text = "حساب هاي پرداختني:";
            // 
            // lblSlVATPaid
            // 
            this.lblSlVATPaid.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlVATPaid.AutoHeight = false;
            this.lblSlVATPaid.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlVATPaid.BackgroundStyle.Class = "";
            this.lblSlVATPaid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlVATPaid.FormatString = null;
            this.lblSlVATPaid.Location = new System.Drawing.Point(256, 315);
            this.lblSlVATPaid.Name = "lblSlVATPaid";
            this.lblSlVATPaid.PlainText = "ماليات ارزش افزوده پرداختي:";
            this.lblSlVATPaid.Required = false;
            this.lblSlVATPaid.Size = new System.Drawing.Size(147, 23);
            this.lblSlVATPaid.TabIndex = 86;
            this.lblSlVATPaid.Text = "ماليات ارزش افزوده پرداختي:";
            // 
            // lblSlValueAddedFeesPaid
            // 
            this.lblSlValueAddedFeesPaid.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlValueAddedFeesPaid.AutoHeight = false;
            this.lblSlValueAddedFeesPaid.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlValueAddedFeesPaid.BackgroundStyle.Class = "";
            this.lblSlValueAddedFeesPaid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlValueAddedFeesPaid.FormatString = null;
            this.lblSlValueAddedFeesPaid.Location = new System.Drawing.Point(256, 287);
            this.lblSlValueAddedFeesPaid.Name = "lblSlValueAddedFeesPaid";
            this.lblSlValueAddedFeesPaid.PlainText = "عوارض ارزش افزوده پرداختي:";
            this.lblSlValueAddedFeesPaid.Required = false;
            this.lblSlValueAddedFeesPaid.Size = new System.Drawing.Size(147, 23);
            this.lblSlValueAddedFeesPaid.TabIndex = 85;
            this.lblSlValueAddedFeesPaid.Text = "عوارض ارزش افزوده پرداختي:";
            // 
            // lblSlCommissionFee
            // 
            this.lblSlCommissionFee.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlCommissionFee.AutoHeight = false;
            this.lblSlCommissionFee.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlCommissionFee.BackgroundStyle.Class = "";
            this.lblSlCommissionFee.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlCommissionFee.FormatString = null;
            this.lblSlCommissionFee.Location = new System.Drawing.Point(256, 261);
            this.lblSlCommissionFee.Name = "lblSlCommissionFee";
            this.lblSlCommissionFee.PlainText = "هزينه پورسانت:";
            this.lblSlCommissionFee.Required = false;
            this.lblSlCommissionFee.Size = new System.Drawing.Size(147, 23);
            this.lblSlCommissionFee.TabIndex = 80;
            this.lblSlCommissionFee.Text = "هزينه پورسانت:";
            // 
            // lblSlInventory
            // 
            this.lblSlInventory.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlInventory.AutoHeight = false;
            this.lblSlInventory.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlInventory.BackgroundStyle.Class = "";
            this.lblSlInventory.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlInventory.FormatString = null;
            this.lblSlInventory.Location = new System.Drawing.Point(256, 232);
            this.lblSlInventory.Name = "lblSlInventory";
            this.lblSlInventory.PlainText = "موجودي كالا:";
            this.lblSlInventory.Required = false;
            this.lblSlInventory.Size = new System.Drawing.Size(147, 23);
            this.lblSlInventory.TabIndex = 79;
            this.lblSlInventory.Text = "موجودي كالا:";
            // 
            // lblSlTheCostOfGoodsSold
            // 
            this.lblSlTheCostOfGoodsSold.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlTheCostOfGoodsSold.AutoHeight = false;
            this.lblSlTheCostOfGoodsSold.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlTheCostOfGoodsSold.BackgroundStyle.Class = "";
            this.lblSlTheCostOfGoodsSold.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlTheCostOfGoodsSold.FormatString = null;
            this.lblSlTheCostOfGoodsSold.Location = new System.Drawing.Point(256, 203);
            this.lblSlTheCostOfGoodsSold.Name = "lblSlTheCostOfGoodsSold";
            this.lblSlTheCostOfGoodsSold.PlainText = "بهاي تمام شده كالاي فروش رفته:";
            this.lblSlTheCostOfGoodsSold.Required = false;
            this.lblSlTheCostOfGoodsSold.Size = new System.Drawing.Size(147, 23);
            this.lblSlTheCostOfGoodsSold.TabIndex = 74;
            this.lblSlTheCostOfGoodsSold.Text = "بهاي تمام شده كالاي فروش رفته:";
            // 
            // lblSlAccountsReceivable
            // 
            this.lblSlAccountsReceivable.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlAccountsReceivable.AutoHeight = false;
            this.lblSlAccountsReceivable.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlAccountsReceivable.BackgroundStyle.Class = "";
            this.lblSlAccountsReceivable.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlAccountsReceivable.FormatString = null;
            this.lblSlAccountsReceivable.Location = new System.Drawing.Point(256, 174);
            this.lblSlAccountsReceivable.Name = "lblSlAccountsReceivable";
            this.lblSlAccountsReceivable.PlainText = "حساب هاي دريافتني:";
            this.lblSlAccountsReceivable.Required = false;
            this.lblSlAccountsReceivable.Size = new System.Drawing.Size(147, 23);
            this.lblSlAccountsReceivable.TabIndex = 73;
            this.lblSlAccountsReceivable.Text = "حساب هاي دريافتني:";
            // 
            // lblSlDiscountservicesales
            // 
            this.lblSlDiscountservicesales.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlDiscountservicesales.AutoHeight = false;
            this.lblSlDiscountservicesales.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlDiscountservicesales.BackgroundStyle.Class = "";
            this.lblSlDiscountservicesales.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlDiscountservicesales.FormatString = null;
            this.lblSlDiscountservicesales.Location = new System.Drawing.Point(256, 142);
            this.lblSlDiscountservicesales.Name = "lblSlDiscountservicesales";
            this.lblSlDiscountservicesales.PlainText = "تخفيف فروش خدمات:";
            this.lblSlDiscountservicesales.Required = false;
            this.lblSlDiscountservicesales.Size = new System.Drawing.Size(147, 23);
            this.lblSlDiscountservicesales.TabIndex = 68;
            this.lblSlDiscountservicesales.Text = "تخفيف فروش خدمات:";
            // 
            // lblSlSaleDiscount
            // 
            this.lblSlSaleDiscount.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlSaleDiscount.AutoHeight = false;
            this.lblSlSaleDiscount.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlSaleDiscount.BackgroundStyle.Class = "";
            this.lblSlSaleDiscount.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlSaleDiscount.FormatString = null;
            this.lblSlSaleDiscount.Location = new System.Drawing.Point(256, 113);
            this.lblSlSaleDiscount.Name = "lblSlSaleDiscount";
            this.lblSlSaleDiscount.PlainText = "تخفيف فروش:";
            this.lblSlSaleDiscount.Required = false;
            this.lblSlSaleDiscount.Size = new System.Drawing.Size(147, 23);
            this.lblSlSaleDiscount.TabIndex = 67;
            this.lblSlSaleDiscount.Text = "تخفيف فروش:";
            this.lblSlSaleDiscount.Click += new System.EventHandler(this.lblSlSaleDiscount_Click);
            // 
            // lblSlSaleOfGoods
            // 
            this.lblSlSaleOfGoods.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlSaleOfGoods.AutoHeight = false;
            this.lblSlSaleOfGoods.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlSaleOfGoods.BackgroundStyle.Class = "";
            this.lblSlSaleOfGoods.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlSaleOfGoods.FormatString = null;
            this.lblSlSaleOfGoods.Location = new System.Drawing.Point(256, -3);
            this.lblSlSaleOfGoods.Name = "lblSlSaleOfGoods";
            this.lblSlSaleOfGoods.PlainText = "فروش كالا:";
            this.lblSlSaleOfGoods.Required = false;
            this.lblSlSaleOfGoods.Size = new System.Drawing.Size(147, 23);
            this.lblSlSaleOfGoods.TabIndex = 2;
            this.lblSlSaleOfGoods.Text = "فروش كالا:";
            // 
            // lblSlReturnServiceSales
            // 
            this.lblSlReturnServiceSales.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlReturnServiceSales.AutoHeight = false;
            this.lblSlReturnServiceSales.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlReturnServiceSales.BackgroundStyle.Class = "";
            this.lblSlReturnServiceSales.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlReturnServiceSales.FormatString = null;
            this.lblSlReturnServiceSales.Location = new System.Drawing.Point(256, 84);
            this.lblSlReturnServiceSales.Name = "lblSlReturnServiceSales";
            this.lblSlReturnServiceSales.PlainText = "برگشت فروش خدمات:";
            this.lblSlReturnServiceSales.Required = false;
            this.lblSlReturnServiceSales.Size = new System.Drawing.Size(147, 23);
            this.lblSlReturnServiceSales.TabIndex = 17;
            this.lblSlReturnServiceSales.Text = "برگشت فروش خدمات:";
            // 
            // lblSlSalesOfServices
            // 
            this.lblSlSalesOfServices.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlSalesOfServices.AutoHeight = false;
            this.lblSlSalesOfServices.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlSalesOfServices.BackgroundStyle.Class = "";
            this.lblSlSalesOfServices.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlSalesOfServices.FormatString = null;
            this.lblSlSalesOfServices.Location = new System.Drawing.Point(256, 26);
            this.lblSlSalesOfServices.Name = "lblSlSalesOfServices";
            this.lblSlSalesOfServices.PlainText = "فروش خدمات :";
            this.lblSlSalesOfServices.Required = false;
            this.lblSlSalesOfServices.Size = new System.Drawing.Size(147, 23);
            this.lblSlSalesOfServices.TabIndex = 7;
            this.lblSlSalesOfServices.Text = "فروش خدمات :";
            // 
            // lblSlReturnSalesOfGoods
            // 
            this.lblSlReturnSalesOfGoods.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.lblSlReturnSalesOfGoods.AutoHeight = false;
            this.lblSlReturnSalesOfGoods.BackColor = System.Drawing.Color.Transparent;
            // 
            // 
            // 
            this.lblSlReturnSalesOfGoods.BackgroundStyle.Class = "";
            this.lblSlReturnSalesOfGoods.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.lblSlReturnSalesOfGoods.FormatString = null;
            this.lblSlReturnSalesOfGoods.Location = new System.Drawing.Point(256, 55);
            this.lblSlReturnSalesOfGoods.Name = "lblSlReturnSalesOfGoods";
            this.lblSlReturnSalesOfGoods.PlainText = "برگشت فروش كالا:";
            this.lblSlReturnSalesOfGoods.Required = false;
            this.lblSlReturnSalesOfGoods.Size = new System.Drawing.Size(147, 23);
            this.lblSlReturnSalesOfGoods.TabIndex = 12;
            this.lblSlReturnSalesOfGoods.Text = "برگشت فروش كالا:";
            this.lblSlReturnSalesOfGoods.Click += new System.EventHandler(this.lblSlReturnSalesOfGoods_Click);
            // 
            // tbiSLSetting
            // 
            this.tbiSLSetting.Name = "tbiSLSetting";
            this.tbiSLSetting.Text = "معين هاي حسابداري";
            // 
            // lblReturnedPurchaseInvoicePrintFormat2
            // 
            this.lblReturnedPurchaseInvoicePrintFormat2.Name = "lblReturnedPurchaseInvoicePrintFormat2";
            this.lblReturnedPurchaseInvoicePrintFormat2.Text = "روش هاي شماره گذاري";
            // 
            // VoucherConfigurations
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.sgPanel1);
            this.Name = "VoucherConfigurations";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.Size = new System.Drawing.Size(426, 1382);
            this.sgPanel1.ResumeLayout(false);
            this.grpSale.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion
        private RENNOTIA.Controls.SgPanel sgPanel1;
        private RENNOTIA.Controls.SgGroupBox grpSale;
        private RENNOTIA.Controls.SgLabel lblSlSaleOfGoods;
        private RENNOTIA.Controls.SgLabel lblSlReturnServiceSales;
        private RENNOTIA.Controls.SgLabel lblSlSalesOfServices;
        private RENNOTIA.Controls.SgLabel lblSlReturnSalesOfGoods;
        private DevComponents.DotNetBar.TabItem tbiSLSetting;
        private DevComponents.DotNetBar.TabItem lblReturnedPurchaseInvoicePrintFormat2;
        private RENNOTIA.Controls.SgLabel lblSlCommissionFee;
        private RENNOTIA.Controls.SgLabel lblSlInventory;
        private RENNOTIA.Controls.SgLabel lblSlTheCostOfGoodsSold;
        private RENNOTIA.Controls.SgLabel lblSlAccountsReceivable;
        private RENNOTIA.Controls.SgLabel lblSlDiscountservicesales;
        private RENNOTIA.Controls.SgLabel lblSlSaleDiscount;
        private RENNOTIA.Controls.SgLabel lblSlReturnShippingCost;
        private RENNOTIA.Controls.SgLabel lblSltransferringCost;
        private RENNOTIA.Controls.SgLabel lblSlCostOfConsumptionAndWaste;
        private RENNOTIA.Controls.SgLabel lblSlAccountsPayable;
        private RENNOTIA.Controls.SgLabel lblSlVATPaid;
        private RENNOTIA.Controls.SgLabel lblSlValueAddedFeesPaid;
        private RENNOTIA.Controls.List.SgSelector sltSlSaleOfGoods;
        private RENNOTIA.Controls.List.SgSelector sltSlReturnShippingCost;
        private RENNOTIA.Controls.List.SgSelector sltSltransferringCost;
        private RENNOTIA.Controls.List.SgSelector sltSlCostOfConsumptionAndWaste;
        private RENNOTIA.Controls.List.SgSelector sltSlAccountsPayable;
        private RENNOTIA.Controls.List.SgSelector sltSlVATPaid;
        private RENNOTIA.Controls.List.SgSelector sltSlValueAddedFeesPaid;
        private RENNOTIA.Controls.List.SgSelector sltSlCommissionFee;
        private RENNOTIA.Controls.List.SgSelector sltSlInventory;
        private RENNOTIA.Controls.List.SgSelector sltSlTheCostOfGoodsSold;
        private RENNOTIA.Controls.List.SgSelector sltSlAccountsReceivable;
        private RENNOTIA.Controls.List.SgSelector sltSlDiscountservicesales;
        private RENNOTIA.Controls.List.SgSelector sltSlSaleDiscount;
        private RENNOTIA.Controls.List.SgSelector sltSlReturnServiceSales;
        private RENNOTIA.Controls.List.SgSelector sltSlReturnSalesOfGoods;
        private RENNOTIA.Controls.List.SgSelector sltSlSalesOfServices;
        private RENNOTIA.Controls.List.SgSelector sltSlTheSideOfTheDisciplinaryAccount;
        private RENNOTIA.Controls.SgLabel sgLabel15;
        private RENNOTIA.Controls.List.SgSelector sltSlRequestedDocuments;
        private RENNOTIA.Controls.SgLabel sgLabel14;
        private RENNOTIA.Controls.List.SgSelector sltSlTermPaymentChecks;
        private RENNOTIA.Controls.SgLabel sgLabel13;
        private RENNOTIA.Controls.List.SgSelector sltSlChecksInProgressOnReceipt;
        private RENNOTIA.Controls.SgLabel sgLabel12;
        private RENNOTIA.Controls.List.SgSelector sltSlDocumentsAtTheFund;
        private RENNOTIA.Controls.SgLabel sgLabel11;
        private RENNOTIA.Controls.List.SgSelector sltSlFunds;
        private RENNOTIA.Controls.SgLabel sgLabel10;
        private RENNOTIA.Controls.List.SgSelector sltSlBankBalance;
        private RENNOTIA.Controls.SgLabel sgLabel8;
        private RENNOTIA.Controls.List.SgSelector sltSlDefiniteStoredeFicit;
        private RENNOTIA.Controls.SgLabel sgLabel6;
        private RENNOTIA.Controls.List.SgSelector sltSlAdditionalStoreModal;
        private RENNOTIA.Controls.SgLabel sgLabel5;
        private RENNOTIA.Controls.List.SgSelector sltSlRechargeTheBox;
        private RENNOTIA.Controls.SgLabel sgLabel4;
        private RENNOTIA.Controls.List.SgSelector sltSlCurrentpartners;
        private RENNOTIA.Controls.SgLabel sgLabel3;
        private RENNOTIA.Controls.List.SgSelector sltSlOtherAccountsReceivable;
        private RENNOTIA.Controls.SgLabel sgLabel2;
        private RENNOTIA.Controls.List.SgSelector sltSlOtherAccountsPayable;
        private RENNOTIA.Controls.SgLabel sgLabel1;
        private RENNOTIA.Controls.List.SgSelector sltSlCashPurchaseDiscount;
        private RENNOTIA.Controls.SgLabel sgLabel18;
        private RENNOTIA.Controls.List.SgSelector sltSlCashSalesDiscount;
        private RENNOTIA.Controls.SgLabel sgLabel17;
        private RENNOTIA.Controls.List.SgSelector sltSldisciplinaryAccount;
        private RENNOTIA.Controls.SgLabel sgLabel16;
        private RENNOTIA.Controls.List.SgSelector sltSlDefiniteCreditorRoleOthers;
        private RENNOTIA.Controls.SgLabel lblDefiniteCreditorRoleOthers;
        private RENNOTIA.Controls.List.SgSelector sltSlDefiniteDebtorRoleOthers;
        private RENNOTIA.Controls.SgLabel lblDefiniteDebtorRoleOthers;
        private RENNOTIA.Controls.List.SgSelector sltSlDefiniteAccountClearingForTheRoleOfSupplier;
        private RENNOTIA.Controls.List.SgSelector sltSlDefiniteAccountClearingForCustomerRole;
        private RENNOTIA.Controls.SgLabel lblDefiniteAccountClearingForTheRoleOfSupplier;
        private RENNOTIA.Controls.SgLabel lblDefiniteAccountClearingForCustomerRole;
        private RENNOTIA.Controls.List.SgSelector sltCompanyCapital;
        private RENNOTIA.Controls.SgLabel sgLabel7;
        private RENNOTIA.Controls.List.SgSelector sltSlGuaranteeDocumentsPayable;
        private RENNOTIA.Controls.List.SgSelector sltSlGuaranteedDocumentsReceivable;
        private RENNOTIA.Controls.SgLabel sgLabel26;
        private RENNOTIA.Controls.SgLabel sgLabel25;
        private RENNOTIA.Controls.List.SgSelector sltSlAccumulatedDepreciation;
        private RENNOTIA.Controls.List.SgSelector sltSlDepreciationCost;
        private RENNOTIA.Controls.SgLabel sgLabel24;
        private RENNOTIA.Controls.List.SgSelector sltSlFixedAssets;
        private RENNOTIA.Controls.SgLabel sgLabel23;
        private RENNOTIA.Controls.SgLabel sgLabel22;
        private RENNOTIA.Controls.List.SgSelector sltSlSpecificCostStatement;
        private RENNOTIA.Controls.List.SgSelector sltSlAdvancePaymentAddedTaxes;
        private RENNOTIA.Controls.SgLabel sgLabel21;
        private RENNOTIA.Controls.SgLabel sgLabel20;
        private RENNOTIA.Controls.List.SgSelector sltSlVATPrepayment;
        private RENNOTIA.Controls.SgLabel sgLabel19;
        private RENNOTIA.Controls.List.SgSelector sltSlCostServicePurchase;
        private RENNOTIA.Controls.SgLabel sgLabel27;
        private RENNOTIA.Controls.List.SgSelector sltGainsLossesOnAssetOutflows;
        private RENNOTIA.Controls.SgLabel sgLabel29;
        private RENNOTIA.Controls.List.SgSelector sltdifferenceBetweenReturnAmountCostPrice;
        private RENNOTIA.Controls.SgLabel sgLabel28;
        private RENNOTIA.Controls.List.SgSelector sltWorkInProcess;
        private RENNOTIA.Controls.SgLabel lblWorkInProcess;
        private RENNOTIA.Controls.SgCheckBox chbAllDiscountVouchers;
    }
}
