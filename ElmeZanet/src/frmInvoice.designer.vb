Partial Class frmInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.utcCustomerInfo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label37 = New System.Windows.Forms.Label
        Me.cboEmployee = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtCustomer_Phone = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPrintedOn = New System.Windows.Forms.TextBox
        Me.ucItemsList = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtEmailedOn = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCustomer_Email = New System.Windows.Forms.TextBox
        Me.ugAllCustomers = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboInvoiceTemplate = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.ugbBillToInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtCustBillCountry = New System.Windows.Forms.TextBox
        Me.ucCost = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.ucPrice = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtCustBillName = New System.Windows.Forms.TextBox
        Me.txtCustBillAddr2 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtCustBillPostal = New System.Windows.Forms.TextBox
        Me.txtCustBillState = New System.Windows.Forms.TextBox
        Me.txtCustBillCity = New System.Windows.Forms.TextBox
        Me.txtCustBillAddr1 = New System.Windows.Forms.TextBox
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.txtCustConName = New System.Windows.Forms.TextBox
        Me.utcShipTo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtShipCosts = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtShipOther = New System.Windows.Forms.TextBox
        Me.cboShipBy = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkShipSameBill = New System.Windows.Forms.CheckBox
        Me.ugbShipToInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtCustShipToCountry = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtCustShipToName = New System.Windows.Forms.TextBox
        Me.txtCustShipToAddress2 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCustShipToPostal = New System.Windows.Forms.TextBox
        Me.txtCustShipToState = New System.Windows.Forms.TextBox
        Me.txtCustShipToCity = New System.Windows.Forms.TextBox
        Me.txtCustShipToAddress1 = New System.Windows.Forms.TextBox
        Me.utcInvoiceSettings = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtTax2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtTax1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPONumber = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboPaymentTerms = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me.ugbCustomInvoiceFields = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblInvoiceField1 = New System.Windows.Forms.Label
        Me.txtInvoiceField1 = New System.Windows.Forms.TextBox
        Me.hdnInvoiceField1 = New System.Windows.Forms.TextBox
        Me.lblInvoiceField2 = New System.Windows.Forms.Label
        Me.txtInvoiceField2 = New System.Windows.Forms.TextBox
        Me.hdnInvoiceField2 = New System.Windows.Forms.TextBox
        Me.lblInvoiceField3 = New System.Windows.Forms.Label
        Me.txtInvoiceField3 = New System.Windows.Forms.TextBox
        Me.hdnInvoiceField3 = New System.Windows.Forms.TextBox
        Me.lblInvoiceField4 = New System.Windows.Forms.Label
        Me.txtInvoiceField4 = New System.Windows.Forms.TextBox
        Me.hdnInvoiceField4 = New System.Windows.Forms.TextBox
        Me.lblInvoiceField5 = New System.Windows.Forms.Label
        Me.txtInvoiceField5 = New System.Windows.Forms.TextBox
        Me.hdnInvoiceField5 = New System.Windows.Forms.TextBox
        Me.utcRecurring = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.utcItems = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnCustomerInvoices = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ugItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtQuantity = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.lblContactLastName = New System.Windows.Forms.Label
        Me.txtProductSKU = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnInvoiceItemsLeft = New System.Windows.Forms.Panel
        Me.tsInvoiceOptions = New System.Windows.Forms.ToolStrip
        Me.tsbAddInvoiceItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditInvoiceItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeleteInvoiceItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.utcPayments = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnPayments = New System.Windows.Forms.Panel
        Me.ugPayments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnPaymentsLeft = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbAddPayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditPayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeletePayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.utcAttachedDocs = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugDocuments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.utcEmailLog = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.utcNotes = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNotes = New System.Windows.Forms.RichTextBox
        Me.pnRight = New System.Windows.Forms.Panel
        Me.pnInvoiceStatus = New System.Windows.Forms.Panel
        Me.cmdProfitShowHide = New System.Windows.Forms.Button
        Me.ugbInvoiceProfit = New Infragistics.Win.Misc.UltraGroupBox
        Me.ucProductProfit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.ucProductRetail = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.ucProductCost = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblBalance = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblPayments = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblShipping = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTax2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTax = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblSubTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.chkPrintDueDate = New System.Windows.Forms.CheckBox
        Me.dtDateDue = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label23 = New System.Windows.Forms.Label
        Me.dtInvoiceDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.utcCustomers = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnMain = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnMainBottom = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnCustomerInfoTabs = New System.Windows.Forms.Panel
        Me.pnInvoiceHeader = New System.Windows.Forms.Panel
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnUpdateInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.btnReload = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintPackingSlip = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmailInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.btnVoidInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.btnItemAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddPayment = New DevExpress.XtraBars.BarButtonItem
        Me.btnInvoiceClose = New DevExpress.XtraBars.BarButtonItem
        Me.btnDiscount = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomerView = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomerStatement = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ugCustomerSearch = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.bwCustomerInvoice = New System.ComponentModel.BackgroundWorker
        Me.bwInvoiceObject = New System.ComponentModel.BackgroundWorker
        Me.bwCalcInvoice = New System.ComponentModel.BackgroundWorker
        Me.bwCustomerDrop = New System.ComponentModel.BackgroundWorker
        Me.bwProductsDrop = New System.ComponentModel.BackgroundWorker
        Me.bwGetPricingLevel = New System.ComponentModel.BackgroundWorker
        Me.utcCustomerInfo.SuspendLayout()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucItemsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvoiceTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBillToInformation.SuspendLayout()
        CType(Me.ucCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcShipTo.SuspendLayout()
        CType(Me.txtShipCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShipBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbShipToInformation.SuspendLayout()
        Me.utcInvoiceSettings.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbCustomInvoiceFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbCustomInvoiceFields.SuspendLayout()
        Me.utcItems.SuspendLayout()
        Me.pnCustomerInvoices.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnInvoiceItemsLeft.SuspendLayout()
        Me.tsInvoiceOptions.SuspendLayout()
        Me.utcPayments.SuspendLayout()
        Me.pnPayments.SuspendLayout()
        CType(Me.ugPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPaymentsLeft.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.utcAttachedDocs.SuspendLayout()
        CType(Me.ugDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcNotes.SuspendLayout()
        Me.pnRight.SuspendLayout()
        Me.pnInvoiceStatus.SuspendLayout()
        CType(Me.ugbInvoiceProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbInvoiceProfit.SuspendLayout()
        CType(Me.ucProductProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucProductRetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucProductCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDateDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnMainBottom.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCustomerInfoTabs.SuspendLayout()
        Me.pnInvoiceHeader.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugCustomerSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'utcCustomerInfo
        '
        Me.utcCustomerInfo.Controls.Add(Me.Label37)
        Me.utcCustomerInfo.Controls.Add(Me.cboEmployee)
        Me.utcCustomerInfo.Controls.Add(Me.Label35)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustomer_Phone)
        Me.utcCustomerInfo.Controls.Add(Me.Label17)
        Me.utcCustomerInfo.Controls.Add(Me.txtPrintedOn)
        Me.utcCustomerInfo.Controls.Add(Me.ucItemsList)
        Me.utcCustomerInfo.Controls.Add(Me.Label16)
        Me.utcCustomerInfo.Controls.Add(Me.txtEmailedOn)
        Me.utcCustomerInfo.Controls.Add(Me.Label2)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustomer_Email)
        Me.utcCustomerInfo.Controls.Add(Me.ugAllCustomers)
        Me.utcCustomerInfo.Controls.Add(Me.cboInvoiceTemplate)
        Me.utcCustomerInfo.Controls.Add(Me.Label1)
        Me.utcCustomerInfo.Controls.Add(Me.ugbBillToInformation)
        Me.utcCustomerInfo.Controls.Add(Me.lblCompanyName)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustConName)
        Me.utcCustomerInfo.Location = New System.Drawing.Point(1, 38)
        Me.utcCustomerInfo.Name = "utcCustomerInfo"
        Me.utcCustomerInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.utcCustomerInfo.Size = New System.Drawing.Size(767, 276)
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(324, 228)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(192, 16)
        Me.Label37.TabIndex = 140
        Me.Label37.Text = "Salesperson"
        '
        'cboEmployee
        '
        Me.cboEmployee.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboEmployee.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance89.BackColor = System.Drawing.Color.White
        Me.cboEmployee.DisplayLayout.Appearance = Appearance89
        Me.cboEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboEmployee.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboEmployee.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboEmployee.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Me.cboEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance90
        Me.cboEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboEmployee.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.FontData.Name = "Arial"
        Appearance91.FontData.SizeInPoints = 10.0!
        Appearance91.ForeColor = System.Drawing.Color.White
        Appearance91.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboEmployee.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.cboEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance92.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboEmployee.DisplayLayout.Override.RowSelectorAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance93.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboEmployee.DisplayLayout.Override.SelectedRowAppearance = Appearance93
        Me.cboEmployee.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboEmployee.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboEmployee.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboEmployee.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboEmployee.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboEmployee.DisplayMember = "Firstname"
        Me.cboEmployee.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboEmployee.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(327, 244)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(197, 23)
        Me.cboEmployee.TabIndex = 11
        Me.cboEmployee.ValueMember = "EmployeeId"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(6, 134)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(306, 16)
        Me.Label35.TabIndex = 137
        Me.Label35.Text = "Customer Phone"
        '
        'txtCustomer_Phone
        '
        Me.txtCustomer_Phone.BackColor = System.Drawing.Color.White
        Me.txtCustomer_Phone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomer_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomer_Phone.Location = New System.Drawing.Point(8, 152)
        Me.txtCustomer_Phone.Name = "txtCustomer_Phone"
        Me.txtCustomer_Phone.Size = New System.Drawing.Size(304, 23)
        Me.txtCustomer_Phone.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(168, 227)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 16)
        Me.Label17.TabIndex = 133
        Me.Label17.Text = "Printed"
        '
        'txtPrintedOn
        '
        Me.txtPrintedOn.BackColor = System.Drawing.Color.Blue
        Me.txtPrintedOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrintedOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrintedOn.ForeColor = System.Drawing.Color.White
        Me.txtPrintedOn.Location = New System.Drawing.Point(168, 243)
        Me.txtPrintedOn.Name = "txtPrintedOn"
        Me.txtPrintedOn.ReadOnly = True
        Me.txtPrintedOn.Size = New System.Drawing.Size(144, 23)
        Me.txtPrintedOn.TabIndex = 132
        Me.txtPrintedOn.TabStop = False
        '
        'ucItemsList
        '
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ucItemsList.DisplayLayout.Appearance = Appearance94
        Me.ucItemsList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ucItemsList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance95.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance95.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderColor = System.Drawing.SystemColors.Window
        Me.ucItemsList.DisplayLayout.GroupByBox.Appearance = Appearance95
        Appearance96.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucItemsList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance96
        Me.ucItemsList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance97.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance97.BackColor2 = System.Drawing.SystemColors.Control
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance97.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ucItemsList.DisplayLayout.GroupByBox.PromptAppearance = Appearance97
        Me.ucItemsList.DisplayLayout.MaxColScrollRegions = 1
        Me.ucItemsList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ucItemsList.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Appearance79.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ucItemsList.DisplayLayout.Override.ActiveRowAppearance = Appearance79
        Me.ucItemsList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ucItemsList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.ucItemsList.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Appearance85.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ucItemsList.DisplayLayout.Override.CellAppearance = Appearance85
        Me.ucItemsList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ucItemsList.DisplayLayout.Override.CellPadding = 0
        Appearance181.BackColor = System.Drawing.SystemColors.Control
        Appearance181.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance181.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance181.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance181.BorderColor = System.Drawing.SystemColors.Window
        Me.ucItemsList.DisplayLayout.Override.GroupByRowAppearance = Appearance181
        Appearance180.TextHAlignAsString = "Left"
        Me.ucItemsList.DisplayLayout.Override.HeaderAppearance = Appearance180
        Me.ucItemsList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ucItemsList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance87.BackColor = System.Drawing.SystemColors.Window
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Me.ucItemsList.DisplayLayout.Override.RowAppearance = Appearance87
        Me.ucItemsList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ucItemsList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance84
        Me.ucItemsList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ucItemsList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ucItemsList.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ucItemsList.DisplayMember = "Item"
        Me.ucItemsList.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ucItemsList.Location = New System.Drawing.Point(506, 44)
        Me.ucItemsList.MaxDropDownItems = 12
        Me.ucItemsList.Name = "ucItemsList"
        Me.ucItemsList.Size = New System.Drawing.Size(253, 23)
        Me.ucItemsList.TabIndex = 135
        Me.ucItemsList.TabStop = False
        Me.ucItemsList.ValueMember = "Item"
        Me.ucItemsList.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(8, 227)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 131
        Me.Label16.Text = "Emailed"
        '
        'txtEmailedOn
        '
        Me.txtEmailedOn.BackColor = System.Drawing.Color.Blue
        Me.txtEmailedOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailedOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailedOn.ForeColor = System.Drawing.Color.White
        Me.txtEmailedOn.Location = New System.Drawing.Point(8, 243)
        Me.txtEmailedOn.Name = "txtEmailedOn"
        Me.txtEmailedOn.ReadOnly = True
        Me.txtEmailedOn.Size = New System.Drawing.Size(154, 23)
        Me.txtEmailedOn.TabIndex = 7
        Me.txtEmailedOn.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(306, 15)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "Customer Email"
        '
        'txtCustomer_Email
        '
        Me.txtCustomer_Email.BackColor = System.Drawing.Color.White
        Me.txtCustomer_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomer_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomer_Email.Location = New System.Drawing.Point(8, 108)
        Me.txtCustomer_Email.Name = "txtCustomer_Email"
        Me.txtCustomer_Email.Size = New System.Drawing.Size(304, 23)
        Me.txtCustomer_Email.TabIndex = 2
        '
        'ugAllCustomers
        '
        Me.ugAllCustomers.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugAllCustomers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ugAllCustomers.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugAllCustomers.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugAllCustomers.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugAllCustomers.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugAllCustomers.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.ugAllCustomers.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance98.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugAllCustomers.DisplayLayout.Override.RowSelectorAppearance = Appearance98
        Appearance99.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance99.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugAllCustomers.DisplayLayout.Override.SelectedRowAppearance = Appearance99
        Me.ugAllCustomers.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugAllCustomers.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugAllCustomers.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugAllCustomers.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugAllCustomers.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugAllCustomers.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugAllCustomers.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugAllCustomers.DisplayMember = "Customer"
        Me.ugAllCustomers.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ugAllCustomers.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ugAllCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugAllCustomers.Location = New System.Drawing.Point(8, 17)
        Me.ugAllCustomers.Name = "ugAllCustomers"
        Me.ugAllCustomers.Size = New System.Drawing.Size(304, 23)
        Me.ugAllCustomers.TabIndex = 0
        Me.ugAllCustomers.ValueMember = "Customer_ID"
        '
        'cboInvoiceTemplate
        '
        Me.cboInvoiceTemplate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboInvoiceTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboInvoiceTemplate.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboInvoiceTemplate.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboInvoiceTemplate.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboInvoiceTemplate.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboInvoiceTemplate.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboInvoiceTemplate.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance100.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboInvoiceTemplate.DisplayLayout.Override.RowSelectorAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectedRowAppearance = Appearance101
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboInvoiceTemplate.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboInvoiceTemplate.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboInvoiceTemplate.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboInvoiceTemplate.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboInvoiceTemplate.DisplayMember = "Template_Name"
        Me.cboInvoiceTemplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboInvoiceTemplate.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboInvoiceTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInvoiceTemplate.Location = New System.Drawing.Point(8, 197)
        Me.cboInvoiceTemplate.Name = "cboInvoiceTemplate"
        Me.cboInvoiceTemplate.Size = New System.Drawing.Size(304, 23)
        Me.cboInvoiceTemplate.TabIndex = 30
        Me.cboInvoiceTemplate.ValueMember = "Template_Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Email / Print Template"
        '
        'ugbBillToInformation
        '
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Me.ugbBillToInformation.Appearance = Appearance102
        Me.ugbBillToInformation.Controls.Add(Me.Label41)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillCountry)
        Me.ugbBillToInformation.Controls.Add(Me.ucCost)
        Me.ugbBillToInformation.Controls.Add(Me.ucPrice)
        Me.ugbBillToInformation.Controls.Add(Me.Label53)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillName)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillAddr2)
        Me.ugbBillToInformation.Controls.Add(Me.Label29)
        Me.ugbBillToInformation.Controls.Add(Me.Label38)
        Me.ugbBillToInformation.Controls.Add(Me.Label39)
        Me.ugbBillToInformation.Controls.Add(Me.Label40)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillPostal)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillState)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillCity)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillAddr1)
        Me.ugbBillToInformation.Location = New System.Drawing.Point(318, 8)
        Me.ugbBillToInformation.Name = "ugbBillToInformation"
        Me.ugbBillToInformation.Size = New System.Drawing.Size(327, 218)
        Me.ugbBillToInformation.TabIndex = 4
        Me.ugbBillToInformation.Text = "Bill To Information"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(6, 175)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(192, 16)
        Me.Label41.TabIndex = 139
        Me.Label41.Text = "Country"
        '
        'txtCustBillCountry
        '
        Me.txtCustBillCountry.BackColor = System.Drawing.Color.White
        Me.txtCustBillCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillCountry.Location = New System.Drawing.Point(6, 191)
        Me.txtCustBillCountry.Multiline = True
        Me.txtCustBillCountry.Name = "txtCustBillCountry"
        Me.txtCustBillCountry.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillCountry.TabIndex = 10
        '
        'ucCost
        '
        Me.ucCost.Location = New System.Drawing.Point(176, 224)
        Me.ucCost.Name = "ucCost"
        Me.ucCost.Size = New System.Drawing.Size(100, 22)
        Me.ucCost.TabIndex = 137
        Me.ucCost.Visible = False
        '
        'ucPrice
        '
        Me.ucPrice.Location = New System.Drawing.Point(70, 225)
        Me.ucPrice.Name = "ucPrice"
        Me.ucPrice.Size = New System.Drawing.Size(58, 22)
        Me.ucPrice.TabIndex = 136
        Me.ucPrice.Visible = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(6, 23)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(192, 16)
        Me.Label53.TabIndex = 134
        Me.Label53.Text = "Billing To Name"
        '
        'txtCustBillName
        '
        Me.txtCustBillName.BackColor = System.Drawing.Color.White
        Me.txtCustBillName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillName.Location = New System.Drawing.Point(6, 39)
        Me.txtCustBillName.Multiline = True
        Me.txtCustBillName.Name = "txtCustBillName"
        Me.txtCustBillName.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillName.TabIndex = 4
        '
        'txtCustBillAddr2
        '
        Me.txtCustBillAddr2.BackColor = System.Drawing.Color.White
        Me.txtCustBillAddr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillAddr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillAddr2.Location = New System.Drawing.Point(6, 103)
        Me.txtCustBillAddr2.Multiline = True
        Me.txtCustBillAddr2.Name = "txtCustBillAddr2"
        Me.txtCustBillAddr2.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillAddr2.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(228, 132)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 16)
        Me.Label29.TabIndex = 131
        Me.Label29.Text = "Postal"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(166, 132)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 16)
        Me.Label38.TabIndex = 130
        Me.Label38.Text = "State"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(6, 132)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(96, 16)
        Me.Label39.TabIndex = 129
        Me.Label39.Text = "City"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(6, 65)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(192, 16)
        Me.Label40.TabIndex = 128
        Me.Label40.Text = "Billing Address"
        '
        'txtCustBillPostal
        '
        Me.txtCustBillPostal.BackColor = System.Drawing.Color.White
        Me.txtCustBillPostal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillPostal.Location = New System.Drawing.Point(228, 148)
        Me.txtCustBillPostal.Name = "txtCustBillPostal"
        Me.txtCustBillPostal.Size = New System.Drawing.Size(88, 23)
        Me.txtCustBillPostal.TabIndex = 9
        '
        'txtCustBillState
        '
        Me.txtCustBillState.BackColor = System.Drawing.Color.White
        Me.txtCustBillState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
