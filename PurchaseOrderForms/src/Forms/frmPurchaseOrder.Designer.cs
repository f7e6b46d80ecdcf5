namespace PurchaseOrderForms.Forms
{
    partial class frmPurchaseOrder
    {
        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.ribbon = new DevExpress.XtraBars.Ribbon.RibbonControl();
            this.cmdAddUpdatePO = new DevExpress.XtraBars.BarButtonItem();
            this.cmdReloadPO = new DevExpress.XtraBars.BarButtonItem();
            this.cmdPrintPO = new DevExpress.XtraBars.BarButtonItem();
            this.cmdVendorDetails = new DevExpress.XtraBars.BarButtonItem();
            this.cmdExit = new DevExpress.XtraBars.BarButtonItem();
            this.rpPurchaseOrder = new DevExpress.XtraBars.Ribbon.RibbonPage();
            this.ribbonPageGroup1 = new DevExpress.XtraBars.Ribbon.RibbonPageGroup();
            this.ribbonPageGroup2 = new DevExpress.XtraBars.Ribbon.RibbonPageGroup();
            this.ribbonPageGroup3 = new DevExpress.XtraBars.Ribbon.RibbonPageGroup();
            this.ribbonStatusBar = new DevExpress.XtraBars.Ribbon.RibbonStatusBar();
            this.pnMain = new System.Windows.Forms.Panel();
            this.pnMainBottom = new System.Windows.Forms.Panel();
            this.UltraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.UltraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.utcItems = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.pnOrderItems = new System.Windows.Forms.Panel();
            this.ugOrderItems = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ugReceiveItems = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.panel4 = new System.Windows.Forms.Panel();
            this.cmdReceiveAll = new System.Windows.Forms.Button();
            this.utcPayments = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.pnPayments = new System.Windows.Forms.Panel();
            this.ugPayments = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.ToolStrip1 = new System.Windows.Forms.ToolStrip();
            this.tsbAddPayment = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator9 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbEditPayment = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator10 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbDeletePayment = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator12 = new System.Windows.Forms.ToolStripSeparator();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.pnVendorInfoTabs = new System.Windows.Forms.Panel();
            this.utcVendors = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.UltraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.utcCustomerInfo = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.lblCompanyName = new System.Windows.Forms.Label();
            this.cboVendor = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.ugbBillToInformation = new Infragistics.Win.Misc.UltraGroupBox();
            this.label8 = new System.Windows.Forms.Label();
            this.txtVendor_Name = new System.Windows.Forms.TextBox();
            this.txtVendor_ConName = new System.Windows.Forms.TextBox();
            this.Label29 = new System.Windows.Forms.Label();
            this.txtVendorAddr1 = new System.Windows.Forms.TextBox();
            this.Label38 = new System.Windows.Forms.Label();
            this.txtVendorCity = new System.Windows.Forms.TextBox();
            this.Label39 = new System.Windows.Forms.Label();
            this.txtVendorState = new System.Windows.Forms.TextBox();
            this.Label40 = new System.Windows.Forms.Label();
            this.txtVendorPostal = new System.Windows.Forms.TextBox();
            this.label1 = new System.Windows.Forms.Label();
            this.txtVendor_Phone = new System.Windows.Forms.TextBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.txtVendor_Email = new System.Windows.Forms.TextBox();
            this.utcShipTo = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.ugbShipToInformation = new Infragistics.Win.Misc.UltraGroupBox();
            this.Label18 = new System.Windows.Forms.Label();
            this.txtCustShipToName = new System.Windows.Forms.TextBox();
            this.Label19 = new System.Windows.Forms.Label();
            this.txtCustShipToAddress1 = new System.Windows.Forms.TextBox();
            this.txtCustShipToAddress2 = new System.Windows.Forms.TextBox();
            this.Label20 = new System.Windows.Forms.Label();
            this.txtCustShipToCity = new System.Windows.Forms.TextBox();
            this.Label21 = new System.Windows.Forms.Label();
            this.txtCustShipToState = new System.Windows.Forms.TextBox();
            this.Label22 = new System.Windows.Forms.Label();
            this.txtCustShipToPostal = new System.Windows.Forms.TextBox();
            this.Label4 = new System.Windows.Forms.Label();
            this.cboShipBy = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.Label5 = new System.Windows.Forms.Label();
            this.txtShipCosts = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label3 = new System.Windows.Forms.Label();
            this.txtShipOther = new System.Windows.Forms.TextBox();
            this.pnRight = new System.Windows.Forms.Panel();
            this.pnInvoiceStatus = new System.Windows.Forms.Panel();
            this.Label6 = new System.Windows.Forms.Label();
            this.lblStatus = new System.Windows.Forms.Label();
            this.Label10 = new System.Windows.Forms.Label();
            this.txtPONumber = new System.Windows.Forms.TextBox();
            this.Label13 = new System.Windows.Forms.Label();
            this.dtInvoiceDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.Label23 = new System.Windows.Forms.Label();
            this.dtDateDue = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.label33 = new System.Windows.Forms.Label();
            this.cboPaymentTerms = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.label7 = new System.Windows.Forms.Label();
            this.txtVendorReference = new System.Windows.Forms.TextBox();
            this.label16 = new System.Windows.Forms.Label();
            this.txtTax1 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.label17 = new System.Windows.Forms.Label();
            this.txtTax2 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
            this.Label24 = new System.Windows.Forms.Label();
            this.lblSubTotal = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label26 = new System.Windows.Forms.Label();
            this.lblTax = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label32 = new System.Windows.Forms.Label();
            this.lblTax2 = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label30 = new System.Windows.Forms.Label();
            this.lblShipping = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label34 = new System.Windows.Forms.Label();
            this.lblTotal = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label36 = new System.Windows.Forms.Label();
            this.lblPayments = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.Label25 = new System.Windows.Forms.Label();
            this.lblBalance = new Infragistics.Win.UltraWinEditors.UltraCurrencyEditor();
            this.ucItemsListNew = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.ucItemReceive = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.bwItemsOrdered = new System.ComponentModel.BackgroundWorker();
            this.bwItemsReceived = new System.ComponentModel.BackgroundWorker();
            this.bwPayments = new System.ComponentModel.BackgroundWorker();
            ((System.ComponentModel.ISupportInitialize)(this.ribbon)).BeginInit();
            this.pnMain.SuspendLayout();
            this.pnMainBottom.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.pnRight.SuspendLayout();
            this.pnInvoiceStatus.SuspendLayout();
            this.SuspendLayout();
            // 
            // ribbon
            // 
            this.ribbon.Items.AddRange(new DevExpress.XtraBars.BarItem[] {
            this.cmdAddUpdatePO,
            this.cmdReloadPO,
            this.cmdPrintPO,
            this.cmdVendorDetails,
            this.cmdExit});
            this.ribbon.Location = new System.Drawing.Point(0, 0);
            this.ribbon.Name = "ribbon";
            this.ribbon.Pages.AddRange(new DevExpress.XtraBars.Ribbon.RibbonPage[] {
            this.rpPurchaseOrder});
            this.ribbon.StatusBar = this.ribbonStatusBar;
            // 
            // cmdAddUpdatePO
            // 
            this.cmdAddUpdatePO.Caption = "Add / Update";
            this.cmdAddUpdatePO.Id = 0;
            this.cmdAddUpdatePO.Name = "cmdAddUpdatePO";
            this.cmdAddUpdatePO.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.cmdAddUpdatePO_ItemClick);
            // 
            // cmdReloadPO
            // 
            this.cmdReloadPO.Caption = "Reload";
            this.cmdReloadPO.Id = 1;
            this.cmdReloadPO.Name = "cmdReloadPO";
            this.cmdReloadPO.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.cmdReloadPO_ItemClick);
            // 
            // cmdPrintPO
            // 
            this.cmdPrintPO.Caption = "Print";
            this.cmdPrintPO.Id = 2;
            this.cmdPrintPO.Name = "cmdPrintPO";
            this.cmdPrintPO.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.cmdPrintPO_ItemClick);
            // 
            // cmdVendorDetails
            // 
            this.cmdVendorDetails.Caption = "Vendor Details";
            this.cmdVendorDetails.Id = 3;
            this.cmdVendorDetails.Name = "cmdVendorDetails";
            this.cmdVendorDetails.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.cmdVendorDetails_ItemClick);
            // 
            // cmdExit
            // 
            this.cmdExit.Caption = "Exit";
            this.cmdExit.Id = 4;
            this.cmdExit.Name = "cmdExit";
            this.cmdExit.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.cmdExit_ItemClick);
            // 
            // rpPurchaseOrder
            // 
            this.rpPurchaseOrder.Groups.AddRange(new DevExpress.XtraBars.Ribbon.RibbonPageGroup[] {
            this.ribbonPageGroup1,
            this.ribbonPageGroup2,
            this.ribbonPageGroup3});
            this.rpPurchaseOrder.Name = "rpPurchaseOrder";
            this.rpPurchaseOrder.Text = "Purchase Order";
            // 
            // ribbonPageGroup1
            // 
            this.ribbonPageGroup1.ItemLinks.Add(this.cmdAddUpdatePO);
            this.ribbonPageGroup1.ItemLinks.Add(this.cmdReloadPO);
            this.ribbonPageGroup1.ItemLinks.Add(this.cmdPrintPO);
            this.ribbonPageGroup1.Name = "ribbonPageGroup1";
            this.ribbonPageGroup1.Text = "Purchase Order";
            // 
            // ribbonPageGroup2
            // 
            this.ribbonPageGroup2.ItemLinks.Add(this.cmdVendorDetails);
            this.ribbonPageGroup2.Name = "ribbonPageGroup2";
            this.ribbonPageGroup2.Text = "Vendor";
            // 
            // ribbonPageGroup3
            // 
            this.ribbonPageGroup3.ItemLinks.Add(this.cmdExit);
            this.ribbonPageGroup3.Name = "ribbonPageGroup3";
            this.ribbonPageGroup3.Text = "Close";
            // 
            // ribbonStatusBar
            // 
            this.ribbonStatusBar.Location = new System.Drawing.Point(0, 678);
            this.ribbonStatusBar.Name = "ribbonStatusBar";
            this.ribbonStatusBar.Ribbon = this.ribbon;
            this.ribbonStatusBar.Size = new System.Drawing.Size(1000, 22);
            // 
            // pnMain
            // 
            this.pnMain.Controls.Add(this.pnMainBottom);
            this.pnMain.Controls.Add(this.Panel3);
            this.pnMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnMain.Name = "pnMain";
            this.pnMain.TabIndex = 0;
            // 
            // pnMainBottom
            // 
            this.pnMainBottom.Controls.Add(this.UltraTabControl1);
            this.pnMainBottom.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnMainBottom.Name = "pnMainBottom";
            this.pnMainBottom.TabIndex = 1;
            // 
            // UltraTabControl1
            // 
            this.UltraTabControl1.Controls.Add(this.UltraTabSharedControlsPage2);
            this.UltraTabControl1.Controls.Add(this.utcItems);
            this.UltraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.UltraTabControl1.Controls.Add(this.utcPayments);
            this.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.UltraTabControl1.Name = "UltraTabControl1";
            this.UltraTabControl1.SharedControlsPage = this.UltraTabSharedControlsPage2;
            this.UltraTabControl1.TabIndex = 0;
            ultraTab1.TabPage = this.utcItems;
            ultraTab1.Text = "Items Ordered";
            ultraTab2.TabPage = this.ultraTabPageControl1;
            ultraTab2.Text = "Items Received";
            ultraTab3.TabPage = this.utcPayments;
            ultraTab3.Text = "Payments";
            this.UltraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2,
            ultraTab3});
            // 
            // UltraTabSharedControlsPage2
            // 
            this.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2";
            // 
            // utcItems
            // 
            this.utcItems.Controls.Add(this.pnOrderItems);
            this.utcItems.Name = "utcItems";
            // 
            // pnOrderItems
            // 
            this.pnOrderItems.Controls.Add(this.ugOrderItems);
            this.pnOrderItems.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnOrderItems.Name = "pnOrderItems";
            // 
            // ugOrderItems
            // 
            this.ugOrderItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom;
            this.ugOrderItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True;
            this.ugOrderItems.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugOrderItems.Name = "ugOrderItems";
            this.ugOrderItems.TabIndex = 0;
            this.ugOrderItems.AfterCellUpdate += new Infragistics.Win.UltraWinGrid.CellEventHandler(this.ugOrderItems_AfterCellUpdate);
            this.ugOrderItems.AfterRowsDeleted += new System.EventHandler(this.ugOrderItems_AfterRowsDeleted);
            this.ugOrderItems.ClickCell += new Infragistics.Win.UltraWinGrid.ClickCellEventHandler(this.ugOrderItems_ClickCell);
            this.ugOrderItems.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ugOrderItems_InitializeLayout);
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.panel1);
            this.ultraTabPageControl1.Controls.Add(this.panel4);
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.ugReceiveItems);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel1.Name = "panel1";
            // 
            // ugReceiveItems
            // 
            this.ugReceiveItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom;
            this.ugReceiveItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.True;
            this.ugReceiveItems.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugReceiveItems.Name = "ugReceiveItems";
            this.ugReceiveItems.TabIndex = 0;
            this.ugReceiveItems.AfterCellUpdate += new Infragistics.Win.UltraWinGrid.CellEventHandler(this.ugReceiveItems_AfterCellUpdate);
            this.ugReceiveItems.AfterRowsDeleted += new System.EventHandler(this.ugReceiveItems_AfterRowsDeleted);
            this.ugReceiveItems.BeforeRowsDeleted += new Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventHandler(this.ugReceiveItems_BeforeRowsDeleted);
            this.ugReceiveItems.ClickCell += new Infragistics.Win.UltraWinGrid.ClickCellEventHandler(this.ugReceiveItems_ClickCell);
            this.ugReceiveItems.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ugReceiveItems_InitializeLayout);
            // 
            // panel4
            // 
            this.panel4.Controls.Add(this.cmdReceiveAll);
            this.panel4.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel4.Name = "panel4";
            this.panel4.Size = new System.Drawing.Size(1000, 40);
            // 
            // cmdReceiveAll
            // 
            this.cmdReceiveAll.Location = new System.Drawing.Point(6, 6);
            this.cmdReceiveAll.Name = "cmdReceiveAll";
            this.cmdReceiveAll.Size = new System.Drawing.Size(110, 28);
            this.cmdReceiveAll.TabIndex = 1;
            this.cmdReceiveAll.Text = "Receive All";
            this.cmdReceiveAll.UseVisualStyleBackColor = true;
            this.cmdReceiveAll.Click += new System.EventHandler(this.cmdReceiveAll_Click);
            // 
            // utcPayments
            // 
            this.utcPayments.Controls.Add(this.pnPayments);
            this.utcPayments.Name = "utcPayments";
            // 
            // pnPayments
            // 
            this.pnPayments.Controls.Add(this.ugPayments);
            this.pnPayments.Controls.Add(this.ToolStrip1);
            this.pnPayments.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnPayments.Name = "pnPayments";
            // 
            // ugPayments
            // 
            this.ugPayments.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.ugPayments.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.ugPayments.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugPayments.Name = "ugPayments";
            this.ugPayments.TabIndex = 1;
            this.ugPayments.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ugPayments_InitializeLayout);
            // 
            // ToolStrip1
            // 
            this.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden;
            this.ToolStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsbAddPayment,
            this.ToolStripSeparator9,
            this.tsbEditPayment,
            this.ToolStripSeparator10,
            this.tsbDeletePayment,
            this.ToolStripSeparator12});
            this.ToolStrip1.Name = "ToolStrip1";
            this.ToolStrip1.TabIndex = 0;
            // 
            // tsbAddPayment
            // 
            this.tsbAddPayment.Name = "tsbAddPayment";
            this.tsbAddPayment.Text = "Add Payment";
            this.tsbAddPayment.Click += new System.EventHandler(this.tsbAddPayment_Click);
            // 
            // tsbEditPayment
            // 
            this.tsbEditPayment.Name = "tsbEditPayment";
            this.tsbEditPayment.Text = "Edit Payment";
            this.tsbEditPayment.Click += new System.EventHandler(this.tsbEditPayment_Click);
            // 
            // tsbDeletePayment
            // 
            this.tsbDeletePayment.Name = "tsbDeletePayment";
            this.tsbDeletePayment.Text = "Delete Payment";
            this.tsbDeletePayment.Click += new System.EventHandler(this.tsbDeletePayment_Click);
            // 
            // Panel3
            // 
            this.Panel3.Controls.Add(this.pnVendorInfoTabs);
            this.Panel3.Controls.Add(this.pnRight);
            this.Panel3.Dock = System.Windows.Forms.DockStyle.Top;
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(1000, 260);
            this.Panel3.TabIndex = 0;
            // 
            // pnVendorInfoTabs
            // 
            this.pnVendorInfoTabs.Controls.Add(this.utcVendors);
            this.pnVendorInfoTabs.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnVendorInfoTabs.Name = "pnVendorInfoTabs";
            this.pnVendorInfoTabs.TabIndex = 0;
            // 
            // utcVendors
            // 
            this.utcVendors.Controls.Add(this.UltraTabSharedControlsPage1);
            this.utcVendors.Controls.Add(this.utcCustomerInfo);
            this.utcVendors.Controls.Add(this.utcShipTo);
            this.utcVendors.Dock = System.Windows.Forms.DockStyle.Fill;
            this.utcVendors.Name = "utcVendors";
            this.utcVendors.SharedControlsPage = this.UltraTabSharedControlsPage1;
            this.utcVendors.TabIndex = 0;
            ultraTab4.TabPage = this.utcCustomerInfo;
            ultraTab4.Text = "Vendor Information";
            ultraTab5.TabPage = this.utcShipTo;
            ultraTab5.Text = "Ship To";
            this.utcVendors.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab4,
            ultraTab5});
            // 
            // UltraTabSharedControlsPage1
            // 
            this.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1";
            // 
            // utcCustomerInfo
            // 
            this.utcCustomerInfo.Controls.Add(this.lblCompanyName);
            this.utcCustomerInfo.Controls.Add(this.cboVendor);
            this.utcCustomerInfo.Controls.Add(this.ugbBillToInformation);
            this.utcCustomerInfo.Name = "utcCustomerInfo";
            // 
            // lblCompanyName
            // 
            this.lblCompanyName.Location = new System.Drawing.Point(8, 10);
            this.lblCompanyName.Name = "lblCompanyName";
            this.lblCompanyName.Size = new System.Drawing.Size(90, 20);
            this.lblCompanyName.Text = "Vendor";
            // 
            // cboVendor
            // 
            this.cboVendor.DisplayMember = "Company Name";
            this.cboVendor.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cboVendor.Location = new System.Drawing.Point(100, 7);
            this.cboVendor.Name = "cboVendor";
            this.cboVendor.Size = new System.Drawing.Size(300, 23);
            this.cboVendor.TabIndex = 0;
            this.cboVendor.ValueMember = "Vendor_ID";
            this.cboVendor.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.cboVendor_InitializeLayout);
            this.cboVendor.RowSelected += new Infragistics.Win.UltraWinGrid.RowSelectedEventHandler(this.cboVendor_RowSelected);
            // 
            // ugbBillToInformation
            // 
            this.ugbBillToInformation.Controls.Add(this.label8);
            this.ugbBillToInformation.Controls.Add(this.txtVendor_Name);
            this.ugbBillToInformation.Controls.Add(this.txtVendor_ConName);
            this.ugbBillToInformation.Controls.Add(this.Label29);
            this.ugbBillToInformation.Controls.Add(this.txtVendorAddr1);
            this.ugbBillToInformation.Controls.Add(this.Label38);
            this.ugbBillToInformation.Controls.Add(this.txtVendorCity);
            this.ugbBillToInformation.Controls.Add(this.Label39);
            this.ugbBillToInformation.Controls.Add(this.txtVendorState);
            this.ugbBillToInformation.Controls.Add(this.Label40);
            this.ugbBillToInformation.Controls.Add(this.txtVendorPostal);
            this.ugbBillToInformation.Controls.Add(this.label1);
            this.ugbBillToInformation.Controls.Add(this.txtVendor_Phone);
            this.ugbBillToInformation.Controls.Add(this.Label2);
            this.ugbBillToInformation.Controls.Add(this.txtVendor_Email);
            this.ugbBillToInformation.Location = new System.Drawing.Point(8, 36);
            this.ugbBillToInformation.Name = "ugbBillToInformation";
            this.ugbBillToInformation.Size = new System.Drawing.Size(500, 180);
            this.ugbBillToInformation.TabIndex = 1;
            this.ugbBillToInformation.Text = "Vendor";
            // 
            // label8
            // 
            this.label8.Location = new System.Drawing.Point(8, 22);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(90, 20);
            this.label8.Text = "Name / Contact";
            // 
            // txtVendor_Name
            // 
            this.txtVendor_Name.Location = new System.Drawing.Point(100, 19);
            this.txtVendor_Name.Name = "txtVendor_Name";
            this.txtVendor_Name.Size = new System.Drawing.Size(190, 23);
            this.txtVendor_Name.TabIndex = 0;
            // 
            // txtVendor_ConName
            // 
            this.txtVendor_ConName.Location = new System.Drawing.Point(296, 19);
            this.txtVendor_ConName.Name = "txtVendor_ConName";
            this.txtVendor_ConName.Size = new System.Drawing.Size(190, 23);
            this.txtVendor_ConName.TabIndex = 1;
            // 
            // Label29
            // 
            this.Label29.Location = new System.Drawing.Point(8, 51);
            this.Label29.Name = "Label29";
            this.Label29.Size = new System.Drawing.Size(90, 20);
            this.Label29.Text = "Address";
            // 
            // txtVendorAddr1
            // 
            this.txtVendorAddr1.Location = new System.Drawing.Point(100, 48);
            this.txtVendorAddr1.Name = "txtVendorAddr1";
            this.txtVendorAddr1.Size = new System.Drawing.Size(386, 23);
            this.txtVendorAddr1.TabIndex = 2;
            // 
            // Label38
            // 
            this.Label38.Location = new System.Drawing.Point(8, 80);
            this.Label38.Name = "Label38";
            this.Label38.Size = new System.Drawing.Size(90, 20);
            this.Label38.Text = "City";
            // 
            // txtVendorCity
            // 
            this.txtVendorCity.Location = new System.Drawing.Point(100, 77);
            this.txtVendorCity.Name = "txtVendorCity";
            this.txtVendorCity.Size = new System.Drawing.Size(150, 23);
            this.txtVendorCity.TabIndex = 3;
            // 
            // Label39
            // 
            this.Label39.Location = new System.Drawing.Point(256, 80);
            this.Label39.Name = "Label39";
            this.Label39.Size = new System.Drawing.Size(40, 20);
            this.Label39.Text = "State";
            // 
            // txtVendorState
            // 
            this.txtVendorState.Location = new System.Drawing.Point(296, 77);
            this.txtVendorState.Name = "txtVendorState";
            this.txtVendorState.Size = new System.Drawing.Size(60, 23);
            this.txtVendorState.TabIndex = 4;
            // 
            // Label40
            // 
            this.Label40.Location = new System.Drawing.Point(362, 80);
            this.Label40.Name = "Label40";
            this.Label40.Size = new System.Drawing.Size(30, 20);
            this.Label40.Text = "Zip";
            // 
            // txtVendorPostal
            // 
            this.txtVendorPostal.Location = new System.Drawing.Point(396, 77);
            this.txtVendorPostal.Name = "txtVendorPostal";
            this.txtVendorPostal.Size = new System.Drawing.Size(90, 23);
            this.txtVendorPostal.TabIndex = 5;
            // 
            // label1
            // 
            this.label1.Location = new System.Drawing.Point(8, 109);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(90, 20);
            this.label1.Text = "Phone";
            // 
            // txtVendor_Phone
            // 
            this.txtVendor_Phone.Location = new System.Drawing.Point(100, 106);
            this.txtVendor_Phone.Name = "txtVendor_Phone";
            this.txtVendor_Phone.Size = new System.Drawing.Size(190, 23);
            this.txtVendor_Phone.TabIndex = 6;
            // 
            // Label2
            // 
            this.Label2.Location = new System.Drawing.Point(8, 138);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(90, 20);
            this.Label2.Text = "Email";
            // 
            // txtVendor_Email
            // 
            this.txtVendor_Email.Location = new System.Drawing.Point(100, 135);
            this.txtVendor_Email.Name = "txtVendor_Email";
            this.txtVendor_Email.Size = new System.Drawing.Size(386, 23);
            this.txtVendor_Email.TabIndex = 7;
            // 
            // utcShipTo
            // 
            this.utcShipTo.Controls.Add(this.ugbShipToInformation);
            this.utcShipTo.Controls.Add(this.Label4);
            this.utcShipTo.Controls.Add(this.cboShipBy);
            this.utcShipTo.Controls.Add(this.Label5);
            this.utcShipTo.Controls.Add(this.txtShipCosts);
            this.utcShipTo.Controls.Add(this.Label3);
            this.utcShipTo.Controls.Add(this.txtShipOther);
            this.utcShipTo.Name = "utcShipTo";
            // 
            // ugbShipToInformation
            // 
            this.ugbShipToInformation.Controls.Add(this.Label18);
            this.ugbShipToInformation.Controls.Add(this.txtCustShipToName);
            this.ugbShipToInformation.Controls.Add(this.Label19);
            this.ugbShipToInformation.Controls.Add(this.txtCustShipToAddress1);
            this.ugbShipToInformation.Controls.Add(this.txtCustShipToAddress2);
            this.ugbShipToInformation.Controls.Add(this.Label20);
            this.ugbShipToInformation.Controls.Add(this.txtCustShipToCity);
            this.ugbShipToInformation.Controls.Add(this.Label21);
            this.ugbShipToInformation.Controls.Add(this.txtCustShipToState);
            this.ugbShipToInformation.Controls.Add(this.Label22);
            this.ugbShipToInformation.Controls.Add(this.txtCustShipToPostal);
            this.ugbShipToInformation.Location = new System.Drawing.Point(8, 6);
            this.ugbShipToInformation.Name = "ugbShipToInformation";
            this.ugbShipToInformation.Size = new System.Drawing.Size(400, 140);
            this.ugbShipToInformation.TabIndex = 0;
            this.ugbShipToInformation.Text = "Ship To";
            // 
            // Label18
            // 
            this.Label18.Location = new System.Drawing.Point(8, 22);
            this.Label18.Name = "Label18";
            this.Label18.Size = new System.Drawing.Size(70, 20);
            this.Label18.Text = "Name";
            // 
            // txtCustShipToName
            // 
            this.txtCustShipToName.Location = new System.Drawing.Point(80, 19);
            this.txtCustShipToName.Name = "txtCustShipToName";
            this.txtCustShipToName.Size = new System.Drawing.Size(306, 23);
            this.txtCustShipToName.TabIndex = 0;
            // 
            // Label19
            // 
            this.Label19.Location = new System.Drawing.Point(8, 51);
            this.Label19.Name = "Label19";
            this.Label19.Size = new System.Drawing.Size(70, 20);
            this.Label19.Text = "Address";
            // 
            // txtCustShipToAddress1
            // 
            this.txtCustShipToAddress1.Location = new System.Drawing.Point(80, 48);
            this.txtCustShipToAddress1.Name = "txtCustShipToAddress1";
            this.txtCustShipToAddress1.Size = new System.Drawing.Size(306, 23);
            this.txtCustShipToAddress1.TabIndex = 1;
            // 
            // txtCustShipToAddress2
            // 
            this.txtCustShipToAddress2.Location = new System.Drawing.Point(80, 77);
            this.txtCustShipToAddress2.Name = "txtCustShipToAddress2";
            this.txtCustShipToAddress2.Size = new System.Drawing.Size(306, 23);
            this.txtCustShipToAddress2.TabIndex = 2;
            // 
            // Label20
            // 
            this.Label20.Location = new System.Drawing.Point(8, 109);
            this.Label20.Name = "Label20";
            this.Label20.Size = new System.Drawing.Size(70, 20);
            this.Label20.Text = "City";
            // 
            // txtCustShipToCity
            // 
            this.txtCustShipToCity.Location = new System.Drawing.Point(80, 106);
            this.txtCustShipToCity.Name = "txtCustShipToCity";
            this.txtCustShipToCity.Size = new System.Drawing.Size(120, 23);
            this.txtCustShipToCity.TabIndex = 3;
            // 
            // Label21
            // 
            this.Label21.Location = new System.Drawing.Point(204, 109);
            this.Label21.Name = "Label21";
            this.Label21.Size = new System.Drawing.Size(40, 20);
            this.Label21.Text = "State";
            // 
            // txtCustShipToState
            // 
            this.txtCustShipToState.Location = new System.Drawing.Point(244, 106);
            this.txtCustShipToState.Name = "txtCustShipToState";
            this.txtCustShipToState.Size = new System.Drawing.Size(50, 23);
            this.txtCustShipToState.TabIndex = 4;
            // 
            // Label22
            // 
            this.Label22.Location = new System.Drawing.Point(298, 109);
            this.Label22.Name = "Label22";
            this.Label22.Size = new System.Drawing.Size(28, 20);
            this.Label22.Text = "Zip";
            // 
            // txtCustShipToPostal
            // 
            this.txtCustShipToPostal.Location = new System.Drawing.Point(326, 106);
            this.txtCustShipToPostal.Name = "txtCustShipToPostal";
            this.txtCustShipToPostal.Size = new System.Drawing.Size(60, 23);
            this.txtCustShipToPostal.TabIndex = 5;
            // 
            // Label4
            // 
            this.Label4.Location = new System.Drawing.Point(16, 153);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(90, 20);
            this.Label4.Text = "Ship By";
            // 
            // cboShipBy
            // 
            this.cboShipBy.DisplayMember = "Option_Name";
            this.cboShipBy.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cboShipBy.Location = new System.Drawing.Point(108, 150);
            this.cboShipBy.Name = "cboShipBy";
            this.cboShipBy.Size = new System.Drawing.Size(150, 23);
            this.cboShipBy.TabIndex = 1;
            this.cboShipBy.ValueMember = "Ship_ID";
            this.cboShipBy.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.cboShipBy_InitializeLayout);
            // 
            // Label5
            // 
            this.Label5.Location = new System.Drawing.Point(16, 182);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(90, 20);
            this.Label5.Text = "Shipping Cost";
            // 
            // txtShipCosts
            // 
            this.txtShipCosts.Location = new System.Drawing.Point(108, 179);
            this.txtShipCosts.Name = "txtShipCosts";
            this.txtShipCosts.Size = new System.Drawing.Size(150, 23);
            this.txtShipCosts.TabIndex = 2;
            this.txtShipCosts.LostFocus += new System.EventHandler(this.txtShipCosts_LostFocus);
            // 
            // Label3
            // 
            this.Label3.Location = new System.Drawing.Point(16, 211);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(90, 20);
            this.Label3.Text = "Ship Other";
            // 
            // txtShipOther
            // 
            this.txtShipOther.Location = new System.Drawing.Point(108, 208);
            this.txtShipOther.Name = "txtShipOther";
            this.txtShipOther.Size = new System.Drawing.Size(150, 23);
            this.txtShipOther.TabIndex = 3;
            // 
            // pnRight
            // 
            this.pnRight.Controls.Add(this.pnInvoiceStatus);
            this.pnRight.Dock = System.Windows.Forms.DockStyle.Right;
            this.pnRight.Name = "pnRight";
            this.pnRight.Size = new System.Drawing.Size(440, 260);
            this.pnRight.TabIndex = 1;
            // 
            // pnInvoiceStatus
            // 
            this.pnInvoiceStatus.Controls.Add(this.Label6);
            this.pnInvoiceStatus.Controls.Add(this.lblStatus);
            this.pnInvoiceStatus.Controls.Add(this.Label10);
            this.pnInvoiceStatus.Controls.Add(this.txtPONumber);
            this.pnInvoiceStatus.Controls.Add(this.Label13);
            this.pnInvoiceStatus.Controls.Add(this.dtInvoiceDate);
            this.pnInvoiceStatus.Controls.Add(this.Label23);
            this.pnInvoiceStatus.Controls.Add(this.dtDateDue);
            this.pnInvoiceStatus.Controls.Add(this.label33);
            this.pnInvoiceStatus.Controls.Add(this.cboPaymentTerms);
            this.pnInvoiceStatus.Controls.Add(this.label7);
            this.pnInvoiceStatus.Controls.Add(this.txtVendorReference);
            this.pnInvoiceStatus.Controls.Add(this.label16);
            this.pnInvoiceStatus.Controls.Add(this.txtTax1);
            this.pnInvoiceStatus.Controls.Add(this.label17);
            this.pnInvoiceStatus.Controls.Add(this.txtTax2);
            this.pnInvoiceStatus.Controls.Add(this.Label24);
            this.pnInvoiceStatus.Controls.Add(this.lblSubTotal);
            this.pnInvoiceStatus.Controls.Add(this.Label26);
            this.pnInvoiceStatus.Controls.Add(this.lblTax);
            this.pnInvoiceStatus.Controls.Add(this.Label32);
            this.pnInvoiceStatus.Controls.Add(this.lblTax2);
            this.pnInvoiceStatus.Controls.Add(this.Label30);
            this.pnInvoiceStatus.Controls.Add(this.lblShipping);
            this.pnInvoiceStatus.Controls.Add(this.Label34);
            this.pnInvoiceStatus.Controls.Add(this.lblTotal);
            this.pnInvoiceStatus.Controls.Add(this.Label36);
            this.pnInvoiceStatus.Controls.Add(this.lblPayments);
            this.pnInvoiceStatus.Controls.Add(this.Label25);
            this.pnInvoiceStatus.Controls.Add(this.lblBalance);
            this.pnInvoiceStatus.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnInvoiceStatus.Name = "pnInvoiceStatus";
            this.pnInvoiceStatus.TabIndex = 0;
            // 
            // Label6
            // 
            this.Label6.Location = new System.Drawing.Point(6, 10);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(80, 20);
            this.Label6.Text = "Status";
            // 
            // lblStatus
            // 
            this.lblStatus.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblStatus.Location = new System.Drawing.Point(88, 10);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(130, 20);
            this.lblStatus.Text = "Pending";
            // 
            // Label10
            // 
            this.Label10.Location = new System.Drawing.Point(6, 39);
            this.Label10.Name = "Label10";
            this.Label10.Size = new System.Drawing.Size(80, 20);
            this.Label10.Text = "PO Number";
            // 
            // txtPONumber
            // 
            this.txtPONumber.Location = new System.Drawing.Point(88, 36);
            this.txtPONumber.Name = "txtPONumber";
            this.txtPONumber.Size = new System.Drawing.Size(130, 23);
            this.txtPONumber.TabIndex = 0;
            // 
            // Label13
            // 
            this.Label13.Location = new System.Drawing.Point(6, 68);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(80, 20);
            this.Label13.Text = "PO Date";
            // 
            // dtInvoiceDate
            // 
            this.dtInvoiceDate.Location = new System.Drawing.Point(88, 65);
            this.dtInvoiceDate.Name = "dtInvoiceDate";
            this.dtInvoiceDate.Size = new System.Drawing.Size(130, 23);
            this.dtInvoiceDate.TabIndex = 1;
            // 
            // Label23
            // 
            this.Label23.Location = new System.Drawing.Point(6, 97);
            this.Label23.Name = "Label23";
            this.Label23.Size = new System.Drawing.Size(80, 20);
            this.Label23.Text = "Pay By";
            // 
            // dtDateDue
            // 
            this.dtDateDue.Location = new System.Drawing.Point(88, 94);
            this.dtDateDue.Name = "dtDateDue";
            this.dtDateDue.Size = new System.Drawing.Size(130, 23);
            this.dtDateDue.TabIndex = 2;
            // 
            // label33
            // 
            this.label33.Location = new System.Drawing.Point(6, 126);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(80, 20);
            this.label33.Text = "Terms";
            // 
            // cboPaymentTerms
            // 
            this.cboPaymentTerms.DisplayMember = "Option_Name";
            this.cboPaymentTerms.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cboPaymentTerms.Location = new System.Drawing.Point(88, 123);
            this.cboPaymentTerms.Name = "cboPaymentTerms";
            this.cboPaymentTerms.Size = new System.Drawing.Size(130, 23);
            this.cboPaymentTerms.TabIndex = 3;
            this.cboPaymentTerms.ValueMember = "Option_Name";
            this.cboPaymentTerms.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.cboPaymentTerms_InitializeLayout);
            // 
            // label7
            // 
            this.label7.Location = new System.Drawing.Point(6, 155);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(80, 20);
            this.label7.Text = "Vendor Ref.";
            // 
            // txtVendorReference
            // 
            this.txtVendorReference.Location = new System.Drawing.Point(88, 152);
            this.txtVendorReference.Name = "txtVendorReference";
            this.txtVendorReference.Size = new System.Drawing.Size(130, 23);
            this.txtVendorReference.TabIndex = 4;
            // 
            // label16
            // 
            this.label16.Location = new System.Drawing.Point(6, 184);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(80, 20);
            this.label16.Text = "Tax 1 %";
            // 
            // txtTax1
            // 
            this.txtTax1.Location = new System.Drawing.Point(88, 181);
            this.txtTax1.Name = "txtTax1";
            this.txtTax1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double;
            this.txtTax1.Size = new System.Drawing.Size(130, 23);
            this.txtTax1.TabIndex = 5;
            this.txtTax1.LostFocus += new System.EventHandler(this.txtTax1_LostFocus);
            // 
            // label17
            // 
            this.label17.Location = new System.Drawing.Point(6, 213);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(80, 20);
            this.label17.Text = "Tax 2 %";
            // 
            // txtTax2
            // 
            this.txtTax2.Location = new System.Drawing.Point(88, 210);
            this.txtTax2.Name = "txtTax2";
            this.txtTax2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double;
            this.txtTax2.Size = new System.Drawing.Size(130, 23);
            this.txtTax2.TabIndex = 6;
            this.txtTax2.LostFocus += new System.EventHandler(this.txtTax2_LostFocus);
            // 
            // Label24
            // 
            this.Label24.Location = new System.Drawing.Point(230, 39);
            this.Label24.Name = "Label24";
            this.Label24.Size = new System.Drawing.Size(80, 20);
            this.Label24.Text = "Sub Total";
            // 
            // lblSubTotal
            // 
            this.lblSubTotal.Location = new System.Drawing.Point(312, 36);
            this.lblSubTotal.Name = "lblSubTotal";
            this.lblSubTotal.ReadOnly = true;
            this.lblSubTotal.Size = new System.Drawing.Size(110, 23);
            this.lblSubTotal.TabStop = false;
            // 
            // Label26
            // 
            this.Label26.Location = new System.Drawing.Point(230, 68);
            this.Label26.Name = "Label26";
            this.Label26.Size = new System.Drawing.Size(80, 20);
            this.Label26.Text = "Tax 1";
            // 
            // lblTax
            // 
            this.lblTax.Location = new System.Drawing.Point(312, 65);
            this.lblTax.Name = "lblTax";
            this.lblTax.ReadOnly = true;
            this.lblTax.Size = new System.Drawing.Size(110, 23);
            this.lblTax.TabStop = false;
            // 
            // Label32
            // 
            this.Label32.Location = new System.Drawing.Point(230, 97);
            this.Label32.Name = "Label32";
            this.Label32.Size = new System.Drawing.Size(80, 20);
            this.Label32.Text = "Tax 2";
            // 
            // lblTax2
            // 
            this.lblTax2.Location = new System.Drawing.Point(312, 94);
            this.lblTax2.Name = "lblTax2";
            this.lblTax2.ReadOnly = true;
            this.lblTax2.Size = new System.Drawing.Size(110, 23);
            this.lblTax2.TabStop = false;
            // 
            // Label30
            // 
            this.Label30.Location = new System.Drawing.Point(230, 126);
            this.Label30.Name = "Label30";
            this.Label30.Size = new System.Drawing.Size(80, 20);
            this.Label30.Text = "Shipping";
            // 
            // lblShipping
            // 
            this.lblShipping.Location = new System.Drawing.Point(312, 123);
            this.lblShipping.Name = "lblShipping";
            this.lblShipping.ReadOnly = true;
            this.lblShipping.Size = new System.Drawing.Size(110, 23);
            this.lblShipping.TabStop = false;
            // 
            // Label34
            // 
            this.Label34.Location = new System.Drawing.Point(230, 155);
            this.Label34.Name = "Label34";
            this.Label34.Size = new System.Drawing.Size(80, 20);
            this.Label34.Text = "Total";
            // 
            // lblTotal
            // 
            this.lblTotal.Location = new System.Drawing.Point(312, 152);
            this.lblTotal.Name = "lblTotal";
            this.lblTotal.ReadOnly = true;
            this.lblTotal.Size = new System.Drawing.Size(110, 23);
            this.lblTotal.TabStop = false;
            // 
            // Label36
            // 
            this.Label36.Location = new System.Drawing.Point(230, 184);
            this.Label36.Name = "Label36";
            this.Label36.Size = new System.Drawing.Size(80, 20);
            this.Label36.Text = "Payments";
            // 
            // lblPayments
            // 
            this.lblPayments.Location = new System.Drawing.Point(312, 181);
            this.lblPayments.Name = "lblPayments";
            this.lblPayments.ReadOnly = true;
            this.lblPayments.Size = new System.Drawing.Size(110, 23);
            this.lblPayments.TabStop = false;
            // 
            // Label25
            // 
            this.Label25.Location = new System.Drawing.Point(230, 213);
            this.Label25.Name = "Label25";
            this.Label25.Size = new System.Drawing.Size(80, 20);
            this.Label25.Text = "Balance";
            // 
            // lblBalance
            // 
            this.lblBalance.Location = new System.Drawing.Point(312, 210);
            this.lblBalance.Name = "lblBalance";
            this.lblBalance.ReadOnly = true;
            this.lblBalance.Size = new System.Drawing.Size(110, 23);
            this.lblBalance.TabStop = false;
            // 
            // ucItemsListNew
            // 
            this.ucItemsListNew.DisplayMember = "Product_Number";
            this.ucItemsListNew.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.ucItemsListNew.Name = "ucItemsListNew";
            this.ucItemsListNew.ValueMember = "Product_ID";
            this.ucItemsListNew.Visible = false;
            this.ucItemsListNew.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ucItemsListNew_InitializeLayout);
            // 
            // ucItemReceive
            // 
            this.ucItemReceive.DisplayMember = "Product_Number";
            this.ucItemReceive.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.ucItemReceive.Name = "ucItemReceive";
            this.ucItemReceive.ValueMember = "Product_Number";
            this.ucItemReceive.Visible = false;
            this.ucItemReceive.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ucItemReceive_InitializeLayout);
            // 
            // bwItemsOrdered
            // 
            this.bwItemsOrdered.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bwItemsOrdered_DoWork);
            this.bwItemsOrdered.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bwItemsOrdered_RunWorkerCompleted);
            // 
            // bwItemsReceived
            // 
            this.bwItemsReceived.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bwItemsReceived_DoWork);
            this.bwItemsReceived.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bwItemsReceived_RunWorkerCompleted);
            // 
            // bwPayments
            // 
            this.bwPayments.DoWork += new System.ComponentModel.DoWorkEventHandler(this.bwPayments_DoWork);
            this.bwPayments.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.bwPayments_RunWorkerCompleted);
            // 
            // frmPurchaseOrder
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1000, 700);
            this.Controls.Add(this.pnMain);
            this.Controls.Add(this.ucItemsListNew);
            this.Controls.Add(this.ucItemReceive);
            this.Controls.Add(this.ribbonStatusBar);
            this.Controls.Add(this.ribbon);
            this.Name = "frmPurchaseOrder";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Purchase Order";
            ((System.ComponentModel.ISupportInitialize)(this.ribbon)).EndInit();
            this.pnMain.ResumeLayout(false);
            this.pnMainBottom.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.pnRight.ResumeLayout(false);
            this.pnInvoiceStatus.ResumeLayout(false);
            this.pnInvoiceStatus.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
    }
}
