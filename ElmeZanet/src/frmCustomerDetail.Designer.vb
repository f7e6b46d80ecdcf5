Partial Class frmCustomerDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnCustomerInvoices = New System.Windows.Forms.Panel
        Me.ugInvoices = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnCustomerInvoiceOptions = New System.Windows.Forms.Panel
        Me.tsInvoiceOptions = New System.Windows.Forms.ToolStrip
        Me.tsbAddInvoiceTab = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditInvoiceTab = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnRecurInvoices = New System.Windows.Forms.Panel
        Me.ugRecurInvoices = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnRecurInvOptions = New System.Windows.Forms.Panel
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.tsbAddRecurInvoice = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditRecurInvoice = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnPayments = New System.Windows.Forms.Panel
        Me.ugPayments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnPaymentsLeft = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbEditPayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAddPayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeletePayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnGrid = New System.Windows.Forms.Panel
        Me.ugQuoteResults = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbAddQuote1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditQuote = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugCredits = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugRefunds = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNotes = New System.Windows.Forms.RichTextBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugbBillToInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtCustBillCountry = New System.Windows.Forms.TextBox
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
        Me.ugbCustomerInfo = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdEmailCustomer = New System.Windows.Forms.Button
        Me.cboCustomerCategory = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboCustomerStatus = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCustNumber = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCustConPhone = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCustConEmail = New System.Windows.Forms.TextBox
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.txtCustConName = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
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
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblBalance = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblCreditNote_Balance = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lbl120Days = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lbl90Days = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lbl60Days = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lbl30Days = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtTaxNumber = New System.Windows.Forms.TextBox
        Me.cboPricingLevel = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label35 = New System.Windows.Forms.Label
        Me.chkCustomerMailingList = New System.Windows.Forms.CheckBox
        Me.chkCustomerEmailInvoice = New System.Windows.Forms.CheckBox
        Me.chkCustomerAlwaysForwardBalances = New System.Windows.Forms.CheckBox
        Me.chkCustomerPenalizeBalanceForward = New System.Windows.Forms.CheckBox
        Me.chkCustomerPaperInvoice = New System.Windows.Forms.CheckBox
        Me.cboQuoteTemplate = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboExempt = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtTax2 = New System.Windows.Forms.TextBox
        Me.txtTax1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboPaymentType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboPaymentTerms = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboInvoiceTemplate = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtCustContactFax = New System.Windows.Forms.TextBox
        Me.txtCustContactPhone2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtCustContactTitle = New System.Windows.Forms.TextBox
        Me.txtCustContactName = New System.Windows.Forms.TextBox
        Me.ugbCustomDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblCustomerField1 = New System.Windows.Forms.Label
        Me.txtCustomerField1 = New System.Windows.Forms.TextBox
        Me.hdnCustomerField1 = New System.Windows.Forms.TextBox
        Me.lblCustomerField2 = New System.Windows.Forms.Label
        Me.txtCustomerField2 = New System.Windows.Forms.TextBox
        Me.hdnCustomerField2 = New System.Windows.Forms.TextBox
        Me.lblCustomerField3 = New System.Windows.Forms.Label
        Me.txtCustomerField3 = New System.Windows.Forms.TextBox
        Me.hdnCustomerField3 = New System.Windows.Forms.TextBox
        Me.lblCustomerField4 = New System.Windows.Forms.Label
        Me.txtCustomerField4 = New System.Windows.Forms.TextBox
        Me.hdnCustomerField4 = New System.Windows.Forms.TextBox
        Me.lblCustomerField5 = New System.Windows.Forms.Label
        Me.txtCustomerField5 = New System.Windows.Forms.TextBox
        Me.hdnCustomerField5 = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtCustCHKAccountNum = New System.Windows.Forms.TextBox
        Me.txtCustCHKRouting = New System.Windows.Forms.TextBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtCustCCCVV = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCustCCExpMonth = New System.Windows.Forms.TextBox
        Me.txtCustCCExpYear = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtCustCCCardNumber = New System.Windows.Forms.TextBox
        Me.txtCustCCNameOnCard = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugCustomerSearch = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnMain = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnCustomerInfoTabs = New System.Windows.Forms.Panel
        Me.utcCustomers = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnUpdateCustomer = New DevExpress.XtraBars.BarButtonItem
        Me.btnReload = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintStatement = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintInvoiceHistory = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmailCustomer = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.btnRecurringAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddQuote = New DevExpress.XtraBars.BarButtonItem
        Me.btnInvoiceClose = New DevExpress.XtraBars.BarButtonItem
        Me.btnUpdateDatabase = New DevExpress.XtraBars.BarButtonItem
        Me.rpCustomer = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.bwInvoices = New System.ComponentModel.BackgroundWorker
        Me.bwQuotes = New System.ComponentModel.BackgroundWorker
        Me.bwPayments = New System.ComponentModel.BackgroundWorker
        Me.bwRecurring = New System.ComponentModel.BackgroundWorker
        Me.UltraTabPageControl7.SuspendLayout()
        Me.pnCustomerInvoices.SuspendLayout()
        CType(Me.ugInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCustomerInvoiceOptions.SuspendLayout()
        Me.tsInvoiceOptions.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.pnRecurInvoices.SuspendLayout()
        CType(Me.ugRecurInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRecurInvOptions.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.pnPayments.SuspendLayout()
        CType(Me.ugPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPaymentsLeft.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.pnGrid.SuspendLayout()
        CType(Me.ugQuoteResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.ugCredits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.ugRefunds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBillToInformation.SuspendLayout()
        CType(Me.ugbCustomerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbCustomerInfo.SuspendLayout()
        CType(Me.cboCustomerCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCustomerStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbShipToInformation.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCreditNote_Balance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl120Days, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl90Days, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl60Days, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl30Days, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cboPricingLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboQuoteTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboExempt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvoiceTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.ugbCustomDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbCustomDetails.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.ugCustomerSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCustomerInfoTabs.SuspendLayout()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.pnCustomerInvoices)
        Me.UltraTabPageControl7.Controls.Add(Me.pnCustomerInvoiceOptions)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 38)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(918, 221)
        '
        'pnCustomerInvoices
        '
        Me.pnCustomerInvoices.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInvoices.Controls.Add(Me.ugInvoices)
        Me.pnCustomerInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCustomerInvoices.Location = New System.Drawing.Point(104, 5)
        Me.pnCustomerInvoices.Name = "pnCustomerInvoices"
        Me.pnCustomerInvoices.Size = New System.Drawing.Size(809, 211)
        Me.pnCustomerInvoices.TabIndex = 7
        '
        'ugInvoices
        '
        Me.ugInvoices.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance60.BackColor = System.Drawing.Color.White
        Me.ugInvoices.DisplayLayout.Appearance = Appearance60
        Me.ugInvoices.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugInvoices.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugInvoices.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Me.ugInvoices.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Me.ugInvoices.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugInvoices.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.FontData.Name = "Arial"
        Appearance62.FontData.SizeInPoints = 10.0!
        Appearance62.ForeColor = System.Drawing.Color.White
        Appearance62.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugInvoices.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.ugInvoices.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugInvoices.DisplayLayout.Override.RowSelectorAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugInvoices.DisplayLayout.Override.SelectedRowAppearance = Appearance64
        Me.ugInvoices.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugInvoices.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugInvoices.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugInvoices.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugInvoices.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugInvoices.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugInvoices.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugInvoices.Location = New System.Drawing.Point(0, 0)
        Me.ugInvoices.Name = "ugInvoices"
        Me.ugInvoices.Size = New System.Drawing.Size(809, 211)
        Me.ugInvoices.TabIndex = 6
        '
        'pnCustomerInvoiceOptions
        '
        Me.pnCustomerInvoiceOptions.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInvoiceOptions.Controls.Add(Me.tsInvoiceOptions)
        Me.pnCustomerInvoiceOptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnCustomerInvoiceOptions.Location = New System.Drawing.Point(5, 5)
        Me.pnCustomerInvoiceOptions.Name = "pnCustomerInvoiceOptions"
        Me.pnCustomerInvoiceOptions.Size = New System.Drawing.Size(99, 211)
        Me.pnCustomerInvoiceOptions.TabIndex = 6
        '
        'tsInvoiceOptions
        '
        Me.tsInvoiceOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsInvoiceOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsInvoiceOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsInvoiceOptions.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsInvoiceOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddInvoiceTab, Me.ToolStripSeparator7, Me.tsbEditInvoiceTab, Me.ToolStripSeparator11})
        Me.tsInvoiceOptions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsInvoiceOptions.Location = New System.Drawing.Point(0, 0)
        Me.tsInvoiceOptions.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsInvoiceOptions.Name = "tsInvoiceOptions"
        Me.tsInvoiceOptions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsInvoiceOptions.Size = New System.Drawing.Size(99, 211)
        Me.tsInvoiceOptions.TabIndex = 3
        Me.tsInvoiceOptions.Text = "tsInvoiceOptions"
        '
        'tsbAddInvoiceTab
        '
        Me.tsbAddInvoiceTab.Image = Global.ElmeZa.net.My.Resources.Resources.shopping_cart_add
        Me.tsbAddInvoiceTab.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddInvoiceTab.Name = "tsbAddInvoiceTab"
        Me.tsbAddInvoiceTab.Size = New System.Drawing.Size(97, 67)
        Me.tsbAddInvoiceTab.Text = "Add New Invoice"
        Me.tsbAddInvoiceTab.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddInvoiceTab.ToolTipText = "Add New Invoice"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(97, 6)
        '
        'tsbEditInvoiceTab
        '
        Me.tsbEditInvoiceTab.Image = Global.ElmeZa.net.My.Resources.Resources.shopping_cart
        Me.tsbEditInvoiceTab.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditInvoiceTab.Name = "tsbEditInvoiceTab"
        Me.tsbEditInvoiceTab.Size = New System.Drawing.Size(97, 67)
        Me.tsbEditInvoiceTab.Text = "Edit Invoice"
        Me.tsbEditInvoiceTab.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditInvoiceTab.ToolTipText = "Edit Invoice"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(97, 6)
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.pnRecurInvoices)
        Me.UltraTabPageControl13.Controls.Add(Me.pnRecurInvOptions)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(918, 221)
        '
        'pnRecurInvoices
        '
        Me.pnRecurInvoices.BackColor = System.Drawing.Color.Transparent
        Me.pnRecurInvoices.Controls.Add(Me.ugRecurInvoices)
        Me.pnRecurInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnRecurInvoices.Location = New System.Drawing.Point(104, 5)
        Me.pnRecurInvoices.Name = "pnRecurInvoices"
        Me.pnRecurInvoices.Size = New System.Drawing.Size(809, 211)
        Me.pnRecurInvoices.TabIndex = 8
        '
        'ugRecurInvoices
        '
        Me.ugRecurInvoices.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance65.BackColor = System.Drawing.Color.White
        Me.ugRecurInvoices.DisplayLayout.Appearance = Appearance65
        Me.ugRecurInvoices.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugRecurInvoices.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugRecurInvoices.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Me.ugRecurInvoices.DisplayLayout.Override.CardAreaAppearance = Appearance66
        Me.ugRecurInvoices.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugRecurInvoices.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.FontData.Name = "Arial"
        Appearance67.FontData.SizeInPoints = 10.0!
        Appearance67.ForeColor = System.Drawing.Color.White
        Appearance67.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugRecurInvoices.DisplayLayout.Override.HeaderAppearance = Appearance67
        Me.ugRecurInvoices.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance68.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance68.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugRecurInvoices.DisplayLayout.Override.RowSelectorAppearance = Appearance68
        Appearance69.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugRecurInvoices.DisplayLayout.Override.SelectedRowAppearance = Appearance69
        Me.ugRecurInvoices.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugRecurInvoices.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugRecurInvoices.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugRecurInvoices.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugRecurInvoices.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugRecurInvoices.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugRecurInvoices.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugRecurInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugRecurInvoices.Location = New System.Drawing.Point(0, 0)
        Me.ugRecurInvoices.Name = "ugRecurInvoices"
        Me.ugRecurInvoices.Size = New System.Drawing.Size(809, 211)
        Me.ugRecurInvoices.TabIndex = 6
        '
        'pnRecurInvOptions
        '
        Me.pnRecurInvOptions.BackColor = System.Drawing.Color.Transparent
        Me.pnRecurInvOptions.Controls.Add(Me.ToolStrip3)
        Me.pnRecurInvOptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnRecurInvOptions.Location = New System.Drawing.Point(5, 5)
        Me.pnRecurInvOptions.Name = "pnRecurInvOptions"
        Me.pnRecurInvOptions.Size = New System.Drawing.Size(99, 211)
        Me.pnRecurInvOptions.TabIndex = 7
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddRecurInvoice, Me.ToolStripSeparator14, Me.tsbEditRecurInvoice, Me.ToolStripSeparator15})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip3.Size = New System.Drawing.Size(99, 211)
        Me.ToolStrip3.TabIndex = 3
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tsbAddRecurInvoice
        '
        Me.tsbAddRecurInvoice.Image = Global.ElmeZa.net.My.Resources.Resources.shopping_cart_add
        Me.tsbAddRecurInvoice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddRecurInvoice.Name = "tsbAddRecurInvoice"
        Me.tsbAddRecurInvoice.Size = New System.Drawing.Size(97, 67)
        Me.tsbAddRecurInvoice.Text = "Add Recur Invoice"
        Me.tsbAddRecurInvoice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddRecurInvoice.ToolTipText = "Add Recur Invoice"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(97, 6)
        '
        'tsbEditRecurInvoice
        '
        Me.tsbEditRecurInvoice.Image = Global.ElmeZa.net.My.Resources.Resources.shopping_cart
        Me.tsbEditRecurInvoice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditRecurInvoice.Name = "tsbEditRecurInvoice"
        Me.tsbEditRecurInvoice.Size = New System.Drawing.Size(97, 67)
        Me.tsbEditRecurInvoice.Text = "Edit Recur Invoice"
        Me.tsbEditRecurInvoice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditRecurInvoice.ToolTipText = "Edit Recur Invoice"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(97, 6)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.pnPayments)
        Me.UltraTabPageControl9.Controls.Add(Me.pnPaymentsLeft)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(918, 221)
        '
        'pnPayments
        '
        Me.pnPayments.BackColor = System.Drawing.Color.Transparent
        Me.pnPayments.Controls.Add(Me.ugPayments)
        Me.pnPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPayments.Location = New System.Drawing.Point(104, 5)
        Me.pnPayments.Name = "pnPayments"
        Me.pnPayments.Size = New System.Drawing.Size(809, 211)
        Me.pnPayments.TabIndex = 2
        '
        'ugPayments
        '
        Me.ugPayments.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance70.BackColor = System.Drawing.Color.White
        Me.ugPayments.DisplayLayout.Appearance = Appearance70
        Me.ugPayments.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugPayments.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugPayments.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Me.ugPayments.DisplayLayout.Override.CardAreaAppearance = Appearance71
        Me.ugPayments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugPayments.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.FontData.Name = "Arial"
        Appearance72.FontData.SizeInPoints = 10.0!
        Appearance72.ForeColor = System.Drawing.Color.White
        Appearance72.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugPayments.DisplayLayout.Override.HeaderAppearance = Appearance72
        Me.ugPayments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPayments.DisplayLayout.Override.RowSelectorAppearance = Appearance73
        Appearance74.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance74.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPayments.DisplayLayout.Override.SelectedRowAppearance = Appearance74
        Me.ugPayments.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugPayments.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugPayments.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugPayments.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugPayments.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugPayments.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugPayments.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugPayments.Location = New System.Drawing.Point(0, 0)
        Me.ugPayments.Name = "ugPayments"
        Me.ugPayments.Size = New System.Drawing.Size(809, 211)
        Me.ugPayments.TabIndex = 6
        '
        'pnPaymentsLeft
        '
        Me.pnPaymentsLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnPaymentsLeft.Controls.Add(Me.ToolStrip1)
        Me.pnPaymentsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnPaymentsLeft.Location = New System.Drawing.Point(5, 5)
        Me.pnPaymentsLeft.Name = "pnPaymentsLeft"
        Me.pnPaymentsLeft.Size = New System.Drawing.Size(99, 211)
        Me.pnPaymentsLeft.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEditPayment, Me.ToolStripSeparator9, Me.tsbAddPayment, Me.ToolStripSeparator10, Me.tsbDeletePayment, Me.ToolStripSeparator12})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(99, 211)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbEditPayment
        '
        Me.tsbEditPayment.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart
        Me.tsbEditPayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditPayment.Name = "tsbEditPayment"
        Me.tsbEditPayment.Size = New System.Drawing.Size(97, 67)
        Me.tsbEditPayment.Text = "Edit Payment"
        Me.tsbEditPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditPayment.ToolTipText = "Edit Payment"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(97, 6)
        '
        'tsbAddPayment
        '
        Me.tsbAddPayment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddPayment.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart_add
        Me.tsbAddPayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddPayment.Name = "tsbAddPayment"
        Me.tsbAddPayment.Size = New System.Drawing.Size(97, 52)
        Me.tsbAddPayment.Text = "ToolStripButton1"
        Me.tsbAddPayment.ToolTipText = "Add New Payment"
        Me.tsbAddPayment.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(97, 6)
        Me.ToolStripSeparator10.Visible = False
        '
        'tsbDeletePayment
        '
        Me.tsbDeletePayment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDeletePayment.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart_remove
        Me.tsbDeletePayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeletePayment.Name = "tsbDeletePayment"
        Me.tsbDeletePayment.Size = New System.Drawing.Size(97, 52)
        Me.tsbDeletePayment.Text = "tsbItemDelete"
        Me.tsbDeletePayment.ToolTipText = "Delete Payment"
        Me.tsbDeletePayment.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(97, 6)
        Me.ToolStripSeparator12.Visible = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.pnGrid)
        Me.UltraTabPageControl8.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(918, 221)
        '
        'pnGrid
        '
        Me.pnGrid.BackColor = System.Drawing.Color.Transparent
        Me.pnGrid.Controls.Add(Me.ugQuoteResults)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(104, 5)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(809, 211)
        Me.pnGrid.TabIndex = 8
        '
        'ugQuoteResults
        '
        Me.ugQuoteResults.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance75.BackColor = System.Drawing.Color.White
        Me.ugQuoteResults.DisplayLayout.Appearance = Appearance75
        Me.ugQuoteResults.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugQuoteResults.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugQuoteResults.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance76.BackColor = System.Drawing.Color.Transparent
        Me.ugQuoteResults.DisplayLayout.Override.CardAreaAppearance = Appearance76
        Me.ugQuoteResults.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugQuoteResults.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.FontData.Name = "Arial"
        Appearance77.FontData.SizeInPoints = 10.0!
        Appearance77.ForeColor = System.Drawing.Color.White
        Appearance77.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugQuoteResults.DisplayLayout.Override.HeaderAppearance = Appearance77
        Me.ugQuoteResults.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance78.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugQuoteResults.DisplayLayout.Override.RowSelectorAppearance = Appearance78
        Appearance79.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance79.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugQuoteResults.DisplayLayout.Override.SelectedRowAppearance = Appearance79
        Me.ugQuoteResults.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugQuoteResults.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugQuoteResults.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugQuoteResults.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugQuoteResults.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugQuoteResults.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugQuoteResults.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugQuoteResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugQuoteResults.Location = New System.Drawing.Point(0, 0)
        Me.ugQuoteResults.Name = "ugQuoteResults"
        Me.ugQuoteResults.Size = New System.Drawing.Size(809, 211)
        Me.ugQuoteResults.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(99, 211)
        Me.Panel2.TabIndex = 7
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddQuote1, Me.ToolStripSeparator8, Me.tsbEditQuote, Me.ToolStripSeparator13})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(99, 211)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbAddQuote1
        '
        Me.tsbAddQuote1.Image = Global.ElmeZa.net.My.Resources.Resources.todo_list_add
        Me.tsbAddQuote1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
