namespace PurchaseOrderForms.Controls
{
    public partial class ucPurchaseOrderSearch : System.Windows.Forms.UserControl
    {

        //UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ucPurchaseOrderSearch));
            this.ultraGridExcelExporter1 = new Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(this.components);
            Infragistics.Win.Appearance appearance33 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance34 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance35 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance36 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance37 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance38 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance39 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance40 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance41 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance42 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance43 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance44 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance45 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance53 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance46 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance47 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance48 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance49 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance50 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance51 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance52 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance54 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance55 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance56 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance57 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance58 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance59 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance60 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance61 = new Infragistics.Win.Appearance();
            this.pnPOMenu = new System.Windows.Forms.Panel();
            this.tsPurchaseOrders = new System.Windows.Forms.ToolStrip();
            this.tsbAddPO = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbEditPO = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator13 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbDeletePO = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator37 = new System.Windows.Forms.ToolStripSeparator();
            this.tsbExportPOs = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator33 = new System.Windows.Forms.ToolStripSeparator();
            this.cmdReloadPOs = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator23 = new System.Windows.Forms.ToolStripSeparator();
            this.ToolStripButton14 = new System.Windows.Forms.ToolStripButton();
            this.ToolStripSeparator16 = new System.Windows.Forms.ToolStripSeparator();
            this.pnPurchaseOrderTop = new System.Windows.Forms.Panel();
            this.ugbPOSearch = new Infragistics.Win.Misc.UltraGroupBox();
            this.cmdSupplierReset = new System.Windows.Forms.Button();
            this.cmdSearchVendors = new System.Windows.Forms.Button();
            this.Label28 = new System.Windows.Forms.Label();
            this.cboVendorResults = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.txtVendorSearchText = new System.Windows.Forms.TextBox();
            this.cboPOSearchType = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.cboPOSearchField = new Infragistics.Win.UltraWinGrid.UltraCombo();
            this.pnPOMain = new System.Windows.Forms.Panel();
            this.ugPurchaseOrderResults = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.pnPOMenu.SuspendLayout();
            this.tsPurchaseOrders.SuspendLayout();
            this.pnPurchaseOrderTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ugbPOSearch)).BeginInit();
            this.ugbPOSearch.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboVendorResults)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboPOSearchType)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboPOSearchField)).BeginInit();
            this.pnPOMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ugPurchaseOrderResults)).BeginInit();
            this.SuspendLayout();
            // 
            // pnPOMenu
            // 
            this.pnPOMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnPOMenu.Controls.Add(this.tsPurchaseOrders);
            this.pnPOMenu.Dock = System.Windows.Forms.DockStyle.Right;
            this.pnPOMenu.Location = new System.Drawing.Point(758, 0);
            this.pnPOMenu.Name = "pnPOMenu";
            this.pnPOMenu.Size = new System.Drawing.Size(123, 583);
            this.pnPOMenu.TabIndex = 1;
            // 
            // tsPurchaseOrders
            // 
            this.tsPurchaseOrders.BackColor = System.Drawing.Color.Transparent;
            this.tsPurchaseOrders.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tsPurchaseOrders.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden;
            this.tsPurchaseOrders.ImageScalingSize = new System.Drawing.Size(48, 48);
            this.tsPurchaseOrders.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.tsbAddPO,
            this.ToolStripSeparator5,
            this.tsbEditPO,
            this.ToolStripSeparator13,
            this.tsbDeletePO,
            this.ToolStripSeparator37,
            this.tsbExportPOs,
            this.ToolStripSeparator33,
            this.cmdReloadPOs,
            this.ToolStripSeparator23,
            this.ToolStripButton14,
            this.ToolStripSeparator16});
            this.tsPurchaseOrders.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow;
            this.tsPurchaseOrders.Location = new System.Drawing.Point(0, 0);
            this.tsPurchaseOrders.Margin = new System.Windows.Forms.Padding(5, 0, 5, 0);
            this.tsPurchaseOrders.Name = "tsPurchaseOrders";
            this.tsPurchaseOrders.RenderMode = System.Windows.Forms.ToolStripRenderMode.System;
            this.tsPurchaseOrders.Size = new System.Drawing.Size(121, 581);
            this.tsPurchaseOrders.TabIndex = 4;
            this.tsPurchaseOrders.Text = "ToolStrip1";
            // 
            // tsbAddPO
            // 
            this.tsbAddPO.Image = ((System.Drawing.Image)(resources.GetObject("tsbAddPO.Image")));
            this.tsbAddPO.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbAddPO.Name = "tsbAddPO";
            this.tsbAddPO.Size = new System.Drawing.Size(119, 67);
            this.tsbAddPO.Text = "Add PO";
            this.tsbAddPO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.tsbAddPO.ToolTipText = "Add PO";
            this.tsbAddPO.Click += new System.EventHandler(this.tsbAddPO_Click);
            // 
            // ToolStripSeparator5
            // 
            this.ToolStripSeparator5.Name = "ToolStripSeparator5";
            this.ToolStripSeparator5.Size = new System.Drawing.Size(119, 6);
            // 
            // tsbEditPO
            // 
            this.tsbEditPO.Image = ((System.Drawing.Image)(resources.GetObject("tsbEditPO.Image")));
            this.tsbEditPO.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbEditPO.Name = "tsbEditPO";
            this.tsbEditPO.Size = new System.Drawing.Size(119, 67);
            this.tsbEditPO.Text = "Edit PO";
            this.tsbEditPO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.tsbEditPO.ToolTipText = "Edit PO";
            this.tsbEditPO.Click += new System.EventHandler(this.tsbEditPO_Click);
            // 
            // ToolStripSeparator13
            // 
            this.ToolStripSeparator13.Name = "ToolStripSeparator13";
            this.ToolStripSeparator13.Size = new System.Drawing.Size(119, 6);
            // 
            // tsbDeletePO
            // 
            this.tsbDeletePO.Image = ((System.Drawing.Image)(resources.GetObject("tsbDeletePO.Image")));
            this.tsbDeletePO.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbDeletePO.Name = "tsbDeletePO";
            this.tsbDeletePO.Size = new System.Drawing.Size(119, 67);
            this.tsbDeletePO.Text = "Delete PO";
            this.tsbDeletePO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.tsbDeletePO.ToolTipText = "Delete PO";
            this.tsbDeletePO.Click += new System.EventHandler(this.tsbDeletePO_Click);
            // 
            // ToolStripSeparator37
            // 
            this.ToolStripSeparator37.Name = "ToolStripSeparator37";
            this.ToolStripSeparator37.Size = new System.Drawing.Size(119, 6);
            // 
            // tsbExportPOs
            // 
            this.tsbExportPOs.Image = ((System.Drawing.Image)(resources.GetObject("tsbExportPOs.Image")));
            this.tsbExportPOs.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.tsbExportPOs.Name = "tsbExportPOs";
            this.tsbExportPOs.Size = new System.Drawing.Size(119, 67);
            this.tsbExportPOs.Text = "Export PO\'s";
            this.tsbExportPOs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.tsbExportPOs.ToolTipText = "Export PO\'s";
            this.tsbExportPOs.Click += new System.EventHandler(this.tsbExportPOs_Click);
            // 
            // ToolStripSeparator33
            // 
            this.ToolStripSeparator33.Name = "ToolStripSeparator33";
            this.ToolStripSeparator33.Size = new System.Drawing.Size(119, 6);
            // 
            // cmdReloadPOs
            // 
            this.cmdReloadPOs.Image = ((System.Drawing.Image)(resources.GetObject("cmdReloadPOs.Image")));
            this.cmdReloadPOs.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.cmdReloadPOs.Name = "cmdReloadPOs";
            this.cmdReloadPOs.Size = new System.Drawing.Size(119, 67);
            this.cmdReloadPOs.Text = "Refresh PO List";
            this.cmdReloadPOs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.cmdReloadPOs.ToolTipText = "Refresh PO List";
            this.cmdReloadPOs.Click += new System.EventHandler(this.cmdReloadPOs_Click);
            // 
            // ToolStripSeparator23
            // 
            this.ToolStripSeparator23.Name = "ToolStripSeparator23";
            this.ToolStripSeparator23.Size = new System.Drawing.Size(119, 6);
            // 
            // ToolStripButton14
            // 
            this.ToolStripButton14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right;
            this.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
            this.ToolStripButton14.Image = ((System.Drawing.Image)(resources.GetObject("ToolStripButton14.Image")));
            this.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ToolStripButton14.Name = "ToolStripButton14";
            this.ToolStripButton14.Size = new System.Drawing.Size(119, 52);
            this.ToolStripButton14.Text = "ToolStripButton9";
            this.ToolStripButton14.ToolTipText = "Help";
            this.ToolStripButton14.Visible = false;
            // 
            // ToolStripSeparator16
            // 
            this.ToolStripSeparator16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right;
            this.ToolStripSeparator16.Name = "ToolStripSeparator16";
            this.ToolStripSeparator16.Size = new System.Drawing.Size(119, 6);
            this.ToolStripSeparator16.Visible = false;
            // 
            // pnPurchaseOrderTop
            // 
            this.pnPurchaseOrderTop.Controls.Add(this.ugbPOSearch);
            this.pnPurchaseOrderTop.Dock = System.Windows.Forms.DockStyle.Top;
            this.pnPurchaseOrderTop.Location = new System.Drawing.Point(0, 0);
            this.pnPurchaseOrderTop.Name = "pnPurchaseOrderTop";
            this.pnPurchaseOrderTop.Size = new System.Drawing.Size(758, 220);
            this.pnPurchaseOrderTop.TabIndex = 2;
            // 
            // ugbPOSearch
            // 
            this.ugbPOSearch.Controls.Add(this.cmdSupplierReset);
            this.ugbPOSearch.Controls.Add(this.cmdSearchVendors);
            this.ugbPOSearch.Controls.Add(this.Label28);
            this.ugbPOSearch.Controls.Add(this.cboVendorResults);
            this.ugbPOSearch.Controls.Add(this.txtVendorSearchText);
            this.ugbPOSearch.Controls.Add(this.cboPOSearchType);
            this.ugbPOSearch.Controls.Add(this.cboPOSearchField);
            this.ugbPOSearch.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ugbPOSearch.Location = new System.Drawing.Point(3, 3);
            this.ugbPOSearch.Name = "ugbPOSearch";
            this.ugbPOSearch.Size = new System.Drawing.Size(229, 208);
            this.ugbPOSearch.TabIndex = 3;
            this.ugbPOSearch.Text = "Purchase Order Search";
            // 
            // cmdSupplierReset
            // 
            this.cmdSupplierReset.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmdSupplierReset.Location = new System.Drawing.Point(130, 158);
            this.cmdSupplierReset.Name = "cmdSupplierReset";
            this.cmdSupplierReset.Size = new System.Drawing.Size(86, 41);
            this.cmdSupplierReset.TabIndex = 116;
            this.cmdSupplierReset.Text = "Reset";
            this.cmdSupplierReset.UseVisualStyleBackColor = true;
            // 
            // cmdSearchVendors
            // 
            this.cmdSearchVendors.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.cmdSearchVendors.Location = new System.Drawing.Point(8, 158);
            this.cmdSearchVendors.Name = "cmdSearchVendors";
            this.cmdSearchVendors.Size = new System.Drawing.Size(86, 41);
            this.cmdSearchVendors.TabIndex = 115;
            this.cmdSearchVendors.Text = "Search Vendors";
            this.cmdSearchVendors.UseVisualStyleBackColor = true;
            this.cmdSearchVendors.Click += new System.EventHandler(this.cmdSearchVendors_Click);
            // 
            // Label28
            // 
            this.Label28.BackColor = System.Drawing.Color.Transparent;
            this.Label28.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label28.ForeColor = System.Drawing.Color.Black;
            this.Label28.Location = new System.Drawing.Point(74, 110);
            this.Label28.Name = "Label28";
            this.Label28.Size = new System.Drawing.Size(122, 16);
            this.Label28.TabIndex = 112;
            this.Label28.Text = "Results at a Time";
            // 
            // cboVendorResults
            // 
            this.cboVendorResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.cboVendorResults.Cursor = System.Windows.Forms.Cursors.IBeam;
            appearance33.BackColor = System.Drawing.Color.White;
            this.cboVendorResults.DisplayLayout.Appearance = appearance33;
            this.cboVendorResults.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            this.cboVendorResults.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.cboVendorResults.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.cboVendorResults.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;
            appearance34.BackColor = System.Drawing.Color.Transparent;
            this.cboVendorResults.DisplayLayout.Override.CardAreaAppearance = appearance34;
            this.cboVendorResults.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            this.cboVendorResults.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand;
            appearance35.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance35.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance35.FontData.BoldAsString = "True";
            appearance35.FontData.Name = "Arial";
            appearance35.FontData.SizeInPoints = 10F;
            appearance35.ForeColor = System.Drawing.Color.White;
            appearance35.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent;
            this.cboVendorResults.DisplayLayout.Override.HeaderAppearance = appearance35;
            this.cboVendorResults.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            appearance36.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance36.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.cboVendorResults.DisplayLayout.Override.RowSelectorAppearance = appearance36;
            appearance37.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(251)))), ((int)(((byte)(230)))), ((int)(((byte)(148)))));
            appearance37.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(238)))), ((int)(((byte)(149)))), ((int)(((byte)(21)))));
            appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.cboVendorResults.DisplayLayout.Override.SelectedRowAppearance = appearance37;
            this.cboVendorResults.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.cboVendorResults.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.cboVendorResults.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single;
            this.cboVendorResults.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.cboVendorResults.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.cboVendorResults.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl;
            this.cboVendorResults.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand;
            this.cboVendorResults.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP;
            this.cboVendorResults.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cboVendorResults.Location = new System.Drawing.Point(8, 106);
            this.cboVendorResults.Name = "cboVendorResults";
            this.cboVendorResults.Size = new System.Drawing.Size(62, 23);
            this.cboVendorResults.TabIndex = 111;
            this.cboVendorResults.Text = "100";
            // 
            // txtVendorSearchText
            // 
            this.txtVendorSearchText.BackColor = System.Drawing.Color.White;
            this.txtVendorSearchText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtVendorSearchText.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtVendorSearchText.Location = new System.Drawing.Point(8, 77);
            this.txtVendorSearchText.Name = "txtVendorSearchText";
            this.txtVendorSearchText.Size = new System.Drawing.Size(208, 23);
            this.txtVendorSearchText.TabIndex = 110;
            this.txtVendorSearchText.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtVendorSearchText_KeyDown);
            // 
            // cboPOSearchType
            // 
            this.cboPOSearchType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.cboPOSearchType.Cursor = System.Windows.Forms.Cursors.Hand;
            appearance38.BackColor = System.Drawing.Color.White;
            this.cboPOSearchType.DisplayLayout.Appearance = appearance38;
            this.cboPOSearchType.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            this.cboPOSearchType.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.cboPOSearchType.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.cboPOSearchType.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;
            appearance39.BackColor = System.Drawing.Color.Transparent;
            this.cboPOSearchType.DisplayLayout.Override.CardAreaAppearance = appearance39;
            this.cboPOSearchType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            this.cboPOSearchType.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand;
            appearance40.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance40.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance40.FontData.BoldAsString = "True";
            appearance40.FontData.Name = "Arial";
            appearance40.FontData.SizeInPoints = 10F;
            appearance40.ForeColor = System.Drawing.Color.White;
            appearance40.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent;
            this.cboPOSearchType.DisplayLayout.Override.HeaderAppearance = appearance40;
            this.cboPOSearchType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            appearance41.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance41.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.cboPOSearchType.DisplayLayout.Override.RowSelectorAppearance = appearance41;
            appearance42.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(251)))), ((int)(((byte)(230)))), ((int)(((byte)(148)))));
            appearance42.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(238)))), ((int)(((byte)(149)))), ((int)(((byte)(21)))));
            appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.cboPOSearchType.DisplayLayout.Override.SelectedRowAppearance = appearance42;
            this.cboPOSearchType.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.cboPOSearchType.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.cboPOSearchType.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single;
            this.cboPOSearchType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.cboPOSearchType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.cboPOSearchType.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl;
            this.cboPOSearchType.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand;
            this.cboPOSearchType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP;
            this.cboPOSearchType.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cboPOSearchType.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cboPOSearchType.Location = new System.Drawing.Point(8, 48);
            this.cboPOSearchType.Name = "cboPOSearchType";
            this.cboPOSearchType.Size = new System.Drawing.Size(208, 23);
            this.cboPOSearchType.TabIndex = 8;
            this.cboPOSearchType.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.cboPOSearchType_InitializeLayout);
            // 
            // cboPOSearchField
            // 
            this.cboPOSearchField.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.cboPOSearchField.Cursor = System.Windows.Forms.Cursors.Hand;
            appearance43.BackColor = System.Drawing.Color.White;
            this.cboPOSearchField.DisplayLayout.Appearance = appearance43;
            this.cboPOSearchField.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            this.cboPOSearchField.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.cboPOSearchField.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.cboPOSearchField.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False;
            appearance44.BackColor = System.Drawing.Color.Transparent;
            this.cboPOSearchField.DisplayLayout.Override.CardAreaAppearance = appearance44;
            this.cboPOSearchField.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            this.cboPOSearchField.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand;
            appearance45.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance45.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance45.FontData.BoldAsString = "True";
            appearance45.FontData.Name = "Arial";
            appearance45.FontData.SizeInPoints = 10F;
            appearance45.ForeColor = System.Drawing.Color.White;
            appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent;
            this.cboPOSearchField.DisplayLayout.Override.HeaderAppearance = appearance45;
            this.cboPOSearchField.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            appearance53.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance53.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.cboPOSearchField.DisplayLayout.Override.RowSelectorAppearance = appearance53;
            appearance46.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(251)))), ((int)(((byte)(230)))), ((int)(((byte)(148)))));
            appearance46.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(238)))), ((int)(((byte)(149)))), ((int)(((byte)(21)))));
            appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.cboPOSearchField.DisplayLayout.Override.SelectedRowAppearance = appearance46;
            this.cboPOSearchField.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.cboPOSearchField.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.cboPOSearchField.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single;
            this.cboPOSearchField.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.cboPOSearchField.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.cboPOSearchField.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl;
            this.cboPOSearchField.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand;
            this.cboPOSearchField.DisplayMember = "DisplayAs";
            this.cboPOSearchField.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP;
            this.cboPOSearchField.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cboPOSearchField.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.cboPOSearchField.Location = new System.Drawing.Point(8, 19);
            this.cboPOSearchField.Name = "cboPOSearchField";
            this.cboPOSearchField.Size = new System.Drawing.Size(208, 23);
            this.cboPOSearchField.TabIndex = 7;
            this.cboPOSearchField.ValueMember = "DisplayAs";
            this.cboPOSearchField.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.cboPOSearchField_InitializeLayout);
            // 
            // pnPOMain
            // 
            this.pnPOMain.Controls.Add(this.ugPurchaseOrderResults);
            this.pnPOMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnPOMain.Location = new System.Drawing.Point(0, 220);
            this.pnPOMain.Name = "pnPOMain";
            this.pnPOMain.Size = new System.Drawing.Size(758, 363);
            this.pnPOMain.TabIndex = 3;
            // 
            // ugPurchaseOrderResults
            // 
            this.ugPurchaseOrderResults.Cursor = System.Windows.Forms.Cursors.Hand;
            appearance47.BackColor = System.Drawing.Color.White;
            this.ugPurchaseOrderResults.DisplayLayout.Appearance = appearance47;
            this.ugPurchaseOrderResults.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            this.ugPurchaseOrderResults.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ugPurchaseOrderResults.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance48.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance48.BorderColor = System.Drawing.SystemColors.Window;
            this.ugPurchaseOrderResults.DisplayLayout.GroupByBox.Appearance = appearance48;
            appearance49.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugPurchaseOrderResults.DisplayLayout.GroupByBox.BandLabelAppearance = appearance49;
            this.ugPurchaseOrderResults.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance50.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance50.BackColor2 = System.Drawing.SystemColors.Control;
            appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance50.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ugPurchaseOrderResults.DisplayLayout.GroupByBox.PromptAppearance = appearance50;
            this.ugPurchaseOrderResults.DisplayLayout.MaxColScrollRegions = 1;
            this.ugPurchaseOrderResults.DisplayLayout.MaxRowScrollRegions = 1;
            appearance51.BackColor = System.Drawing.SystemColors.Window;
            appearance51.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ugPurchaseOrderResults.DisplayLayout.Override.ActiveCellAppearance = appearance51;
            appearance52.BackColor = System.Drawing.SystemColors.Highlight;
            appearance52.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ugPurchaseOrderResults.DisplayLayout.Override.ActiveRowAppearance = appearance52;
            this.ugPurchaseOrderResults.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No;
            this.ugPurchaseOrderResults.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False;
            this.ugPurchaseOrderResults.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True;
            this.ugPurchaseOrderResults.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ugPurchaseOrderResults.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance54.BackColor = System.Drawing.Color.Transparent;
            this.ugPurchaseOrderResults.DisplayLayout.Override.CardAreaAppearance = appearance54;
            appearance55.BorderColor = System.Drawing.Color.Silver;
            appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ugPurchaseOrderResults.DisplayLayout.Override.CellAppearance = appearance55;
            this.ugPurchaseOrderResults.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect;
            this.ugPurchaseOrderResults.DisplayLayout.Override.CellPadding = 0;
            this.ugPurchaseOrderResults.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand;
            appearance56.BackColor = System.Drawing.SystemColors.Control;
            appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance56.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance56.BorderColor = System.Drawing.SystemColors.Window;
            this.ugPurchaseOrderResults.DisplayLayout.Override.GroupByRowAppearance = appearance56;
            appearance57.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance57.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance57.FontData.BoldAsString = "True";
            appearance57.FontData.Name = "Arial";
            appearance57.FontData.SizeInPoints = 10F;
            appearance57.ForeColor = System.Drawing.Color.White;
            appearance57.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent;
            this.ugPurchaseOrderResults.DisplayLayout.Override.HeaderAppearance = appearance57;
            this.ugPurchaseOrderResults.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ugPurchaseOrderResults.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance58.BackColor = System.Drawing.SystemColors.Window;
            appearance58.BorderColor = System.Drawing.Color.Silver;
            this.ugPurchaseOrderResults.DisplayLayout.Override.RowAppearance = appearance58;
            appearance59.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(168)))), ((int)(((byte)(167)))), ((int)(((byte)(191)))));
            appearance59.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(112)))), ((int)(((byte)(111)))), ((int)(((byte)(145)))));
            appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.ugPurchaseOrderResults.DisplayLayout.Override.RowSelectorAppearance = appearance59;
            this.ugPurchaseOrderResults.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance60.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(251)))), ((int)(((byte)(230)))), ((int)(((byte)(148)))));
            appearance60.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(238)))), ((int)(((byte)(149)))), ((int)(((byte)(21)))));
            appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            this.ugPurchaseOrderResults.DisplayLayout.Override.SelectedRowAppearance = appearance60;
            this.ugPurchaseOrderResults.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None;
            this.ugPurchaseOrderResults.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None;
            appearance61.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ugPurchaseOrderResults.DisplayLayout.Override.TemplateAddRowAppearance = appearance61;
            this.ugPurchaseOrderResults.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ugPurchaseOrderResults.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ugPurchaseOrderResults.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl;
            this.ugPurchaseOrderResults.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand;
            this.ugPurchaseOrderResults.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ugPurchaseOrderResults.Font = new System.Drawing.Font("Microsoft Sans Serif", 10F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.ugPurchaseOrderResults.Location = new System.Drawing.Point(0, 0);
            this.ugPurchaseOrderResults.Name = "ugPurchaseOrderResults";
            this.ugPurchaseOrderResults.Size = new System.Drawing.Size(758, 363);
            this.ugPurchaseOrderResults.TabIndex = 4;
            this.ugPurchaseOrderResults.DoubleClick += new System.EventHandler(this.ugPurchaseOrderResults_DoubleClick);
            this.ugPurchaseOrderResults.InitializeLayout += new Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(this.ugPurchaseOrderResults_InitializeLayout);
            // 
            // ucPurchaseOrderSearch
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.pnPOMain);
            this.Controls.Add(this.pnPurchaseOrderTop);
            this.Controls.Add(this.pnPOMenu);
            this.Name = "ucPurchaseOrderSearch";
            this.Size = new System.Drawing.Size(881, 583);
            this.pnPOMenu.ResumeLayout(false);
            this.pnPOMenu.PerformLayout();
            this.tsPurchaseOrders.ResumeLayout(false);
            this.tsPurchaseOrders.PerformLayout();
            this.pnPurchaseOrderTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ugbPOSearch)).EndInit();
            this.ugbPOSearch.ResumeLayout(false);
            this.ugbPOSearch.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboVendorResults)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboPOSearchType)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboPOSearchField)).EndInit();
            this.pnPOMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ugPurchaseOrderResults)).EndInit();
            this.ResumeLayout(false);

        }
        private System.Windows.Forms.Panel pnPOMenu;
        internal System.Windows.Forms.ToolStrip tsPurchaseOrders;
        internal System.Windows.Forms.ToolStripButton tsbAddPO;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator5;
        internal System.Windows.Forms.ToolStripButton tsbEditPO;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator13;
        internal System.Windows.Forms.ToolStripButton tsbDeletePO;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator37;
        internal System.Windows.Forms.ToolStripButton tsbExportPOs;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator33;
        internal System.Windows.Forms.ToolStripButton cmdReloadPOs;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator23;
        internal System.Windows.Forms.ToolStripButton ToolStripButton14;
        internal System.Windows.Forms.ToolStripSeparator ToolStripSeparator16;
        private Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter ultraGridExcelExporter1;
        private System.Windows.Forms.Panel pnPurchaseOrderTop;
        internal Infragistics.Win.Misc.UltraGroupBox ugbPOSearch;
        internal System.Windows.Forms.Button cmdSupplierReset;
        internal System.Windows.Forms.Button cmdSearchVendors;
        internal System.Windows.Forms.Label Label28;
        private Infragistics.Win.UltraWinGrid.UltraCombo cboVendorResults;
        internal System.Windows.Forms.TextBox txtVendorSearchText;
        private Infragistics.Win.UltraWinGrid.UltraCombo cboPOSearchType;
        private Infragistics.Win.UltraWinGrid.UltraCombo cboPOSearchField;
        private System.Windows.Forms.Panel pnPOMain;
        internal Infragistics.Win.UltraWinGrid.UltraGrid ugPurchaseOrderResults;
    }

}
