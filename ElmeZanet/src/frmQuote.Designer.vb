Partial Class frmQuote
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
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
        Dim CalendarCombo_DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim CalendarCombo_DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.utcItems = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnCustomerQuotes = New System.Windows.Forms.Panel
        Me.ugItems = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnQuoteItemsLeft = New System.Windows.Forms.Panel
        Me.tsQuoteOptions = New System.Windows.Forms.ToolStrip
        Me.tsbEditQuoteItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAddQuoteItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeleteQuoteItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.utcPayments = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnPayments = New System.Windows.Forms.Panel
        Me.ugPayments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnPaymentsLeft = New System.Windows.Forms.Panel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbEditPayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAddPayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeletePayment = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.utcAttachedDocs = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugDocuments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.utcEmailLog = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugEmailLog = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.utcNotes = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ugItems1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.tsQuoteItemOptions = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid4 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNotes = New System.Windows.Forms.RichTextBox
        Me.utcCustomerInfo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblPrintedOn = New System.Windows.Forms.Label
        Me.txtPrintedOn = New System.Windows.Forms.TextBox
        Me.lblEmailedOn = New System.Windows.Forms.Label
        Me.txtEmailedOn = New System.Windows.Forms.TextBox
        Me.lblCustomerEmail = New System.Windows.Forms.Label
        Me.txtCustomer_Email = New System.Windows.Forms.TextBox
        Me.ugAllCustomers = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboQuoteTemplate = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblQuoteTemplate = New System.Windows.Forms.Label
        Me.ugbBillToInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblBillCountry = New System.Windows.Forms.Label
        Me.txtCustBillCountry = New System.Windows.Forms.TextBox
        Me.lblBillName = New System.Windows.Forms.Label
        Me.txtCustBillName = New System.Windows.Forms.TextBox
        Me.txtCustBillAddr2 = New System.Windows.Forms.TextBox
        Me.lblBillPostal = New System.Windows.Forms.Label
        Me.lblBillState = New System.Windows.Forms.Label
        Me.lblBillCity = New System.Windows.Forms.Label
        Me.lblBillAddress = New System.Windows.Forms.Label
        Me.lblBillPhone = New System.Windows.Forms.Label
        Me.txtCustBillPostal = New System.Windows.Forms.TextBox
        Me.txtCustBillState = New System.Windows.Forms.TextBox
        Me.txtCustBillCity = New System.Windows.Forms.TextBox
        Me.txtCustBillAddr1 = New System.Windows.Forms.TextBox
        Me.txtCustomer_Phone = New System.Windows.Forms.TextBox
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
        Me.utcQuoteSettings = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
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
        Me.pnMain = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnMainBottom = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnCustomerInfoTabs = New System.Windows.Forms.Panel
        Me.utcCustomers = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.UltraTabControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnRight = New System.Windows.Forms.Panel
        Me.pnQuoteStatus = New System.Windows.Forms.Panel
        Me.cmdProfitShowHide = New System.Windows.Forms.Button
        Me.ugbQuoteProfit = New Infragistics.Win.Misc.UltraGroupBox
        Me.ucProductProfit = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.ucProductRetail = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.ucProductCost = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblBalance = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblShipping = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTax2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTax = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblSubTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.chkPrintDueDate = New System.Windows.Forms.CheckBox
        Me.dtValidUntil = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label23 = New System.Windows.Forms.Label
        Me.dtQuoteDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtQuoteNumber = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnQuoteHeader = New System.Windows.Forms.Panel
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnUpdateQuote = New DevExpress.XtraBars.BarButtonItem
        Me.btnReload = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintQuote = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmailQuote = New DevExpress.XtraBars.BarButtonItem
        Me.btnVoidQuote = New DevExpress.XtraBars.BarButtonItem
        Me.btnConvert = New DevExpress.XtraBars.BarButtonItem
        Me.btnDiscount = New DevExpress.XtraBars.BarButtonItem
        Me.btnClose = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddItem = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomerView = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomerStatement = New DevExpress.XtraBars.BarButtonItem
        Me.rpQuote = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.bwPricingLevel = New System.ComponentModel.BackgroundWorker
        Me.utcItems.SuspendLayout()
        Me.pnCustomerQuotes.SuspendLayout()
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnQuoteItemsLeft.SuspendLayout()
        Me.tsQuoteOptions.SuspendLayout()
        Me.utcPayments.SuspendLayout()
        Me.pnPayments.SuspendLayout()
        CType(Me.ugPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPaymentsLeft.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.utcAttachedDocs.SuspendLayout()
        CType(Me.ugDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEmailLog.SuspendLayout()
        CType(Me.ugEmailLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.ugItems1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.tsQuoteItemOptions.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.utcCustomerInfo.SuspendLayout()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboQuoteTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBillToInformation.SuspendLayout()
        Me.utcShipTo.SuspendLayout()
        CType(Me.txtShipCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShipBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbShipToInformation.SuspendLayout()
        Me.utcQuoteSettings.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnMainBottom.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRight.SuspendLayout()
        Me.pnQuoteStatus.SuspendLayout()
        CType(Me.ugbQuoteProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbQuoteProfit.SuspendLayout()
        CType(Me.ucProductProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucProductRetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucProductCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValidUntil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtQuoteDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnQuoteHeader.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'utcItems
        '
        Me.utcItems.Controls.Add(Me.pnCustomerQuotes)
        Me.utcItems.Controls.Add(Me.pnQuoteItemsLeft)
        Me.utcItems.Location = New System.Drawing.Point(1, 38)
        Me.utcItems.Name = "utcItems"
        Me.utcItems.Padding = New System.Windows.Forms.Padding(5)
        Me.utcItems.Size = New System.Drawing.Size(198, 61)
        '
        'pnCustomerQuotes
        '
        Me.pnCustomerQuotes.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerQuotes.Controls.Add(Me.ugItems)
        Me.pnCustomerQuotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCustomerQuotes.Location = New System.Drawing.Point(80, 5)
        Me.pnCustomerQuotes.Name = "pnCustomerQuotes"
        Me.pnCustomerQuotes.Size = New System.Drawing.Size(113, 51)
        Me.pnCustomerQuotes.TabIndex = 7
        '
        'ugItems
        '
        Me.ugItems.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1.BackColor = System.Drawing.Color.White
        Me.ugItems.DisplayLayout.Appearance = Appearance1
        Me.ugItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugItems.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.ugItems.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.ugItems.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugItems.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Arial"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugItems.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.ugItems.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugItems.DisplayLayout.Override.RowSelectorAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugItems.DisplayLayout.Override.SelectedRowAppearance = Appearance5
        Me.ugItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugItems.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugItems.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugItems.Location = New System.Drawing.Point(0, 0)
        Me.ugItems.Name = "ugItems"
        Me.ugItems.Size = New System.Drawing.Size(113, 51)
        Me.ugItems.TabIndex = 6
        '
        'pnQuoteItemsLeft
        '
        Me.pnQuoteItemsLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnQuoteItemsLeft.Controls.Add(Me.tsQuoteOptions)
        Me.pnQuoteItemsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnQuoteItemsLeft.Location = New System.Drawing.Point(5, 5)
        Me.pnQuoteItemsLeft.Name = "pnQuoteItemsLeft"
        Me.pnQuoteItemsLeft.Size = New System.Drawing.Size(75, 51)
        Me.pnQuoteItemsLeft.TabIndex = 6
        '
        'tsQuoteOptions
        '
        Me.tsQuoteOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsQuoteOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsQuoteOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsQuoteOptions.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsQuoteOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEditQuoteItem, Me.ToolStripSeparator1, Me.tsbAddQuoteItem, Me.ToolStripSeparator11, Me.tsbDeleteQuoteItem, Me.ToolStripSeparator2})
        Me.tsQuoteOptions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsQuoteOptions.Location = New System.Drawing.Point(0, 0)
        Me.tsQuoteOptions.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsQuoteOptions.Name = "tsQuoteOptions"
        Me.tsQuoteOptions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsQuoteOptions.Size = New System.Drawing.Size(75, 51)
        Me.tsQuoteOptions.TabIndex = 3
        Me.tsQuoteOptions.Text = "tsQuoteOptions"
        '
        'tsbEditQuoteItem
        '
        Me.tsbEditQuoteItem.Image = My.Resources.Resources.folder
        Me.tsbEditQuoteItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditQuoteItem.Name = "tsbEditQuoteItem"
        Me.tsbEditQuoteItem.Size = New System.Drawing.Size(58, 67)
        Me.tsbEditQuoteItem.Text = "Edit Item"
        Me.tsbEditQuoteItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditQuoteItem.ToolTipText = "Edit Item"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(73, 6)
        '
        'tsbAddQuoteItem
        '
        Me.tsbAddQuoteItem.Image = My.Resources.Resources.folder_add
        Me.tsbAddQuoteItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddQuoteItem.Name = "tsbAddQuoteItem"
        Me.tsbAddQuoteItem.Size = New System.Drawing.Size(87, 67)
        Me.tsbAddQuoteItem.Text = "Add New Item"
        Me.tsbAddQuoteItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddQuoteItem.ToolTipText = "Add New Item"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(73, 6)
        '
        'tsbDeleteQuoteItem
        '
        Me.tsbDeleteQuoteItem.Image = My.Resources.Resources.folder_remove
        Me.tsbDeleteQuoteItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeleteQuoteItem.Name = "tsbDeleteQuoteItem"
        Me.tsbDeleteQuoteItem.Size = New System.Drawing.Size(71, 67)
        Me.tsbDeleteQuoteItem.Text = "Delete Item"
        Me.tsbDeleteQuoteItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDeleteQuoteItem.ToolTipText = "Delete Item"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(73, 6)
        '
        'utcPayments
        '
        Me.utcPayments.Controls.Add(Me.pnPayments)
        Me.utcPayments.Controls.Add(Me.pnPaymentsLeft)
        Me.utcPayments.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcPayments.Name = "utcPayments"
        Me.utcPayments.Padding = New System.Windows.Forms.Padding(5)
        Me.utcPayments.Size = New System.Drawing.Size(198, 61)
        '
        'pnPayments
        '
        Me.pnPayments.BackColor = System.Drawing.Color.Transparent
        Me.pnPayments.Controls.Add(Me.ugPayments)
        Me.pnPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPayments.Location = New System.Drawing.Point(80, 5)
        Me.pnPayments.Name = "pnPayments"
        Me.pnPayments.Size = New System.Drawing.Size(113, 51)
        Me.pnPayments.TabIndex = 1
        '
        'ugPayments
        '
        Me.ugPayments.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance6.BackColor = System.Drawing.Color.White
        Me.ugPayments.DisplayLayout.Appearance = Appearance6
        Me.ugPayments.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugPayments.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugPayments.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.ugPayments.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.ugPayments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugPayments.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Arial"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.White
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugPayments.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.ugPayments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPayments.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPayments.DisplayLayout.Override.SelectedRowAppearance = Appearance10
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
        Me.ugPayments.Size = New System.Drawing.Size(113, 51)
        Me.ugPayments.TabIndex = 6
        '
        'pnPaymentsLeft
        '
        Me.pnPaymentsLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnPaymentsLeft.Controls.Add(Me.ToolStrip2)
        Me.pnPaymentsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnPaymentsLeft.Location = New System.Drawing.Point(5, 5)
        Me.pnPaymentsLeft.Name = "pnPaymentsLeft"
        Me.pnPaymentsLeft.Size = New System.Drawing.Size(75, 51)
        Me.pnPaymentsLeft.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEditPayment, Me.ToolStripSeparator9, Me.tsbAddPayment, Me.ToolStripSeparator10, Me.tsbDeletePayment, Me.ToolStripSeparator12})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(75, 51)
        Me.ToolStrip2.TabIndex = 4
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbEditPayment
        '
        Me.tsbEditPayment.Image = My.Resources.Resources.bar_chart
        Me.tsbEditPayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditPayment.Name = "tsbEditPayment"
        Me.tsbEditPayment.Size = New System.Drawing.Size(81, 67)
        Me.tsbEditPayment.Text = "Edit Payment"
        Me.tsbEditPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditPayment.ToolTipText = "Edit Payment"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(73, 6)
        '
        'tsbAddPayment
        '
        Me.tsbAddPayment.Image = My.Resources.Resources.bar_chart_add
        Me.tsbAddPayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddPayment.Name = "tsbAddPayment"
        Me.tsbAddPayment.Size = New System.Drawing.Size(83, 67)
        Me.tsbAddPayment.Text = "Add Payment"
        Me.tsbAddPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddPayment.ToolTipText = "Add New Payment"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(73, 6)
        '
        'tsbDeletePayment
        '
        Me.tsbDeletePayment.Image = My.Resources.Resources.bar_chart_remove
        Me.tsbDeletePayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeletePayment.Name = "tsbDeletePayment"
        Me.tsbDeletePayment.Size = New System.Drawing.Size(94, 67)
        Me.tsbDeletePayment.Text = "Delete Payment"
        Me.tsbDeletePayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDeletePayment.ToolTipText = "Delete Payment"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(73, 6)
        '
        'utcAttachedDocs
        '
        Me.utcAttachedDocs.Controls.Add(Me.ugDocuments)
        Me.utcAttachedDocs.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcAttachedDocs.Name = "utcAttachedDocs"
        Me.utcAttachedDocs.Padding = New System.Windows.Forms.Padding(3)
        Me.utcAttachedDocs.Size = New System.Drawing.Size(198, 61)
        '
        'ugDocuments
        '
        Me.ugDocuments.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance11.BackColor = System.Drawing.Color.White
        Me.ugDocuments.DisplayLayout.Appearance = Appearance11
        Me.ugDocuments.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugDocuments.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugDocuments.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.ugDocuments.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Me.ugDocuments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDocuments.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Arial"
        Appearance13.FontData.SizeInPoints = 10.0!
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugDocuments.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ugDocuments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDocuments.DisplayLayout.Override.RowSelectorAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDocuments.DisplayLayout.Override.SelectedRowAppearance = Appearance15
        Me.ugDocuments.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDocuments.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDocuments.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugDocuments.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDocuments.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDocuments.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugDocuments.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ugDocuments.Name = "ugDocuments"
        Me.ugDocuments.Size = New System.Drawing.Size(192, 55)
        Me.ugDocuments.TabIndex = 5
        '
        'utcEmailLog
        '
        Me.utcEmailLog.Controls.Add(Me.ugEmailLog)
        Me.utcEmailLog.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcEmailLog.Name = "utcEmailLog"
        Me.utcEmailLog.Padding = New System.Windows.Forms.Padding(3)
        Me.utcEmailLog.Size = New System.Drawing.Size(198, 61)
        '
        'ugEmailLog
        '
        Me.ugEmailLog.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance16.BackColor = System.Drawing.Color.White
        Me.ugEmailLog.DisplayLayout.Appearance = Appearance16
        Me.ugEmailLog.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugEmailLog.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugEmailLog.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.ugEmailLog.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.ugEmailLog.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugEmailLog.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Arial"
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.ForeColor = System.Drawing.Color.White
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugEmailLog.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.ugEmailLog.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugEmailLog.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugEmailLog.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.ugEmailLog.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugEmailLog.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugEmailLog.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugEmailLog.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugEmailLog.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugEmailLog.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugEmailLog.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugEmailLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugEmailLog.Location = New System.Drawing.Point(3, 3)
        Me.ugEmailLog.Name = "ugEmailLog"
        Me.ugEmailLog.Size = New System.Drawing.Size(192, 55)
        Me.ugEmailLog.TabIndex = 5
        '
        'utcNotes
        '
        Me.utcNotes.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcNotes.Name = "utcNotes"
        Me.utcNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.utcNotes.Size = New System.Drawing.Size(198, 61)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 38)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(757, 261)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.ugItems1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(90, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(662, 251)
        Me.Panel5.TabIndex = 7
        '
        'ugItems1
        '
        Me.ugItems1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance21.BackColor = System.Drawing.Color.White
        Me.ugItems1.DisplayLayout.Appearance = Appearance21
        Me.ugItems1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugItems1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugItems1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.ugItems1.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Me.ugItems1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugItems1.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Arial"
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ugItems1.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.ugItems1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugItems1.DisplayLayout.Override.RowSelectorAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugItems1.DisplayLayout.Override.SelectedRowAppearance = Appearance25
        Me.ugItems1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugItems1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugItems1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugItems1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugItems1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugItems1.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugItems1.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugItems1.Location = New System.Drawing.Point(0, 0)
        Me.ugItems1.Name = "ugItems1"
        Me.ugItems1.Size = New System.Drawing.Size(662, 251)
        Me.ugItems1.TabIndex = 6
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.tsQuoteItemOptions)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(5, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(85, 251)
        Me.Panel6.TabIndex = 6
        '
        'tsQuoteItemOptions
        '
        Me.tsQuoteItemOptions.AutoSize = False
        Me.tsQuoteItemOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsQuoteItemOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsQuoteItemOptions.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsQuoteItemOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripSeparator7, Me.ToolStripButton1, Me.ToolStripSeparator3, Me.ToolStripButton3, Me.ToolStripSeparator8})
        Me.tsQuoteItemOptions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsQuoteItemOptions.Location = New System.Drawing.Point(0, 0)
        Me.tsQuoteItemOptions.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsQuoteItemOptions.Name = "tsQuoteItemOptions"
        Me.tsQuoteItemOptions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsQuoteItemOptions.Size = New System.Drawing.Size(85, 249)
        Me.tsQuoteItemOptions.TabIndex = 3
        Me.tsQuoteItemOptions.Text = "ToolStrip1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.folder_add
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(83, 67)
        Me.ToolStripButton2.Text = "Add New Item"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "Add New Item"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(83, 6)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.folder
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(83, 67)
        Me.ToolStripButton1.Text = "Edit Item"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "Edit Item"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(83, 6)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.folder_remove
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(83, 67)
        Me.ToolStripButton3.Text = "Delete Item"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton3.ToolTipText = "Delete Item"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(83, 6)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGrid3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Padding = New System.Windows.Forms.Padding(3)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(757, 261)
        '
        'UltraGrid3
        '
        Me.UltraGrid3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance26.BackColor = System.Drawing.Color.White
        Me.UltraGrid3.DisplayLayout.Appearance = Appearance26
        Me.UltraGrid3.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid3.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid3.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid3.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid3.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.Name = "Arial"
        Appearance28.FontData.SizeInPoints = 10.0!
        Appearance28.ForeColor = System.Drawing.Color.White
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid3.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid3.DisplayLayout.Override.RowSelectorAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid3.DisplayLayout.Override.SelectedRowAppearance = Appearance30
        Me.UltraGrid3.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid3.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid3.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid3.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid3.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid3.Location = New System.Drawing.Point(3, 3)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(751, 255)
        Me.UltraGrid3.TabIndex = 5
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(3)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(757, 261)
        '
        'UltraGrid4
        '
        Me.UltraGrid4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance31.BackColor = System.Drawing.Color.White
        Me.UltraGrid4.DisplayLayout.Appearance = Appearance31
        Me.UltraGrid4.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid4.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid4.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid4.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Me.UltraGrid4.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid4.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.Name = "Arial"
        Appearance33.FontData.SizeInPoints = 10.0!
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraGrid4.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.UltraGrid4.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid4.DisplayLayout.Override.RowSelectorAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid4.DisplayLayout.Override.SelectedRowAppearance = Appearance35
        Me.UltraGrid4.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid4.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid4.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid4.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid4.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid4.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.UltraGrid4.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.UltraGrid4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid4.Location = New System.Drawing.Point(3, 3)
        Me.UltraGrid4.Name = "UltraGrid4"
        Me.UltraGrid4.Size = New System.Drawing.Size(751, 255)
        Me.UltraGrid4.TabIndex = 5
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.txtNotes)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Padding = New System.Windows.Forms.Padding(3)
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(757, 261)
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 3)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(751, 255)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.Text = ""
        '
        'utcCustomerInfo
        '
        Me.utcCustomerInfo.Controls.Add(Me.lblPrintedOn)
        Me.utcCustomerInfo.Controls.Add(Me.txtPrintedOn)
        Me.utcCustomerInfo.Controls.Add(Me.lblEmailedOn)
        Me.utcCustomerInfo.Controls.Add(Me.txtEmailedOn)
        Me.utcCustomerInfo.Controls.Add(Me.lblCustomerEmail)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustomer_Email)
        Me.utcCustomerInfo.Controls.Add(Me.ugAllCustomers)
        Me.utcCustomerInfo.Controls.Add(Me.cboQuoteTemplate)
        Me.utcCustomerInfo.Controls.Add(Me.lblQuoteTemplate)
        Me.utcCustomerInfo.Controls.Add(Me.ugbBillToInformation)
        Me.utcCustomerInfo.Controls.Add(Me.lblCompanyName)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustConName)
        Me.utcCustomerInfo.Location = New System.Drawing.Point(1, 38)
        Me.utcCustomerInfo.Name = "utcCustomerInfo"
        Me.utcCustomerInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.utcCustomerInfo.Size = New System.Drawing.Size(757, 237)
        '
        'lblPrintedOn
        '
        Me.lblPrintedOn.AutoSize = True
        Me.lblPrintedOn.BackColor = System.Drawing.Color.Transparent
        Me.lblPrintedOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrintedOn.ForeColor = System.Drawing.Color.Black
        Me.lblPrintedOn.Location = New System.Drawing.Point(166, 186)
        Me.lblPrintedOn.Name = "lblPrintedOn"
        Me.lblPrintedOn.Size = New System.Drawing.Size(47, 13)
        Me.lblPrintedOn.TabIndex = 133
        Me.lblPrintedOn.Text = "Printed"
        '
        'txtPrintedOn
        '
        Me.txtPrintedOn.BackColor = System.Drawing.Color.Blue
        Me.txtPrintedOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrintedOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrintedOn.ForeColor = System.Drawing.Color.White
        Me.txtPrintedOn.Location = New System.Drawing.Point(166, 202)
        Me.txtPrintedOn.Name = "txtPrintedOn"
        Me.txtPrintedOn.ReadOnly = True
        Me.txtPrintedOn.Size = New System.Drawing.Size(144, 23)
        Me.txtPrintedOn.TabIndex = 132
        '
        'lblEmailedOn
        '
        Me.lblEmailedOn.AutoSize = True
        Me.lblEmailedOn.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailedOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailedOn.ForeColor = System.Drawing.Color.Black
        Me.lblEmailedOn.Location = New System.Drawing.Point(6, 186)
        Me.lblEmailedOn.Name = "lblEmailedOn"
        Me.lblEmailedOn.Size = New System.Drawing.Size(51, 13)
        Me.lblEmailedOn.TabIndex = 131
        Me.lblEmailedOn.Text = "Emailed"
        '
        'txtEmailedOn
        '
        Me.txtEmailedOn.BackColor = System.Drawing.Color.Blue
        Me.txtEmailedOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailedOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailedOn.ForeColor = System.Drawing.Color.White
        Me.txtEmailedOn.Location = New System.Drawing.Point(6, 202)
        Me.txtEmailedOn.Name = "txtEmailedOn"
        Me.txtEmailedOn.ReadOnly = True
        Me.txtEmailedOn.Size = New System.Drawing.Size(154, 23)
        Me.txtEmailedOn.TabIndex = 7
        '
        'lblCustomerEmail
        '
        Me.lblCustomerEmail.AutoSize = True
        Me.lblCustomerEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerEmail.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerEmail.Location = New System.Drawing.Point(4, 90)
        Me.lblCustomerEmail.Name = "lblCustomerEmail"
        Me.lblCustomerEmail.Size = New System.Drawing.Size(85, 13)
        Me.lblCustomerEmail.TabIndex = 120
        Me.lblCustomerEmail.Text = "Contact Email"
        '
        'txtCustomer_Email
        '
        Me.txtCustomer_Email.BackColor = System.Drawing.Color.White
        Me.txtCustomer_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomer_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomer_Email.Location = New System.Drawing.Point(6, 108)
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
        Me.ugAllCustomers.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugAllCustomers.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugAllCustomers.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.ugAllCustomers.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugAllCustomers.DisplayLayout.Override.RowSelectorAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugAllCustomers.DisplayLayout.Override.SelectedRowAppearance = Appearance37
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
        Me.ugAllCustomers.Location = New System.Drawing.Point(6, 17)
        Me.ugAllCustomers.Name = "ugAllCustomers"
        Me.ugAllCustomers.Size = New System.Drawing.Size(304, 23)
        Me.ugAllCustomers.TabIndex = 0
        Me.ugAllCustomers.ValueMember = "Customer_ID"
        '
        'cboQuoteTemplate
        '
        Me.cboQuoteTemplate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboQuoteTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboQuoteTemplate.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboQuoteTemplate.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboQuoteTemplate.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboQuoteTemplate.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboQuoteTemplate.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboQuoteTemplate.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboQuoteTemplate.DisplayLayout.Override.RowSelectorAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectedRowAppearance = Appearance39
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboQuoteTemplate.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboQuoteTemplate.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboQuoteTemplate.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboQuoteTemplate.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboQuoteTemplate.DisplayMember = "Template_Name"
        Me.cboQuoteTemplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboQuoteTemplate.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboQuoteTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboQuoteTemplate.Location = New System.Drawing.Point(6, 156)
        Me.cboQuoteTemplate.Name = "cboQuoteTemplate"
        Me.cboQuoteTemplate.Size = New System.Drawing.Size(304, 23)
        Me.cboQuoteTemplate.TabIndex = 3
        Me.cboQuoteTemplate.ValueMember = "Template_Name"
        '
        'lblQuoteTemplate
        '
        Me.lblQuoteTemplate.AutoSize = True
        Me.lblQuoteTemplate.BackColor = System.Drawing.Color.Transparent
        Me.lblQuoteTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuoteTemplate.Location = New System.Drawing.Point(4, 139)
        Me.lblQuoteTemplate.Name = "lblQuoteTemplate"
        Me.lblQuoteTemplate.Size = New System.Drawing.Size(133, 13)
        Me.lblQuoteTemplate.TabIndex = 113
        Me.lblQuoteTemplate.Text = "Email / Print Template"
        '
        'ugbBillToInformation
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Me.ugbBillToInformation.Appearance = Appearance40
        Me.ugbBillToInformation.Controls.Add(Me.lblBillCountry)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillCountry)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillName)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillName)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillAddr2)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillPostal)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillState)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillCity)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillAddress)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillPhone)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillPostal)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillState)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillCity)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillAddr1)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustomer_Phone)
        Me.ugbBillToInformation.Location = New System.Drawing.Point(318, 8)
        Me.ugbBillToInformation.Name = "ugbBillToInformation"
        Me.ugbBillToInformation.Size = New System.Drawing.Size(327, 217)
        Me.ugbBillToInformation.TabIndex = 1
        Me.ugbBillToInformation.Text = "Bill To Information"
        '
        'lblBillCountry
        '
        Me.lblBillCountry.AutoSize = True
        Me.lblBillCountry.BackColor = System.Drawing.Color.Transparent
        Me.lblBillCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillCountry.ForeColor = System.Drawing.Color.Black
        Me.lblBillCountry.Location = New System.Drawing.Point(6, 174)
        Me.lblBillCountry.Name = "lblBillCountry"
        Me.lblBillCountry.Size = New System.Drawing.Size(50, 13)
        Me.lblBillCountry.TabIndex = 141
        Me.lblBillCountry.Text = "Country"
        '
        'txtCustBillCountry
        '
        Me.txtCustBillCountry.BackColor = System.Drawing.Color.White
        Me.txtCustBillCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillCountry.Location = New System.Drawing.Point(6, 190)
        Me.txtCustBillCountry.Multiline = True
        Me.txtCustBillCountry.Name = "txtCustBillCountry"
        Me.txtCustBillCountry.Size = New System.Drawing.Size(154, 23)
        Me.txtCustBillCountry.TabIndex = 6
        '
        'lblBillName
        '
        Me.lblBillName.AutoSize = True
        Me.lblBillName.BackColor = System.Drawing.Color.Transparent
        Me.lblBillName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillName.ForeColor = System.Drawing.Color.Black
        Me.lblBillName.Location = New System.Drawing.Point(6, 23)
        Me.lblBillName.Name = "lblBillName"
        Me.lblBillName.Size = New System.Drawing.Size(96, 13)
        Me.lblBillName.TabIndex = 134
        Me.lblBillName.Text = "Billing To Name"
        '
        'txtCustBillName
        '
        Me.txtCustBillName.BackColor = System.Drawing.Color.White
        Me.txtCustBillName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillName.Location = New System.Drawing.Point(6, 39)
        Me.txtCustBillName.Multiline = True
        Me.txtCustBillName.Name = "txtCustBillName"
        Me.txtCustBillName.Size = New System.Drawing.Size(314, 23)
        Me.txtCustBillName.TabIndex = 0
        '
        'txtCustBillAddr2
        '
        Me.txtCustBillAddr2.BackColor = System.Drawing.Color.White
        Me.txtCustBillAddr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillAddr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillAddr2.Location = New System.Drawing.Point(6, 103)
        Me.txtCustBillAddr2.Multiline = True
        Me.txtCustBillAddr2.Name = "txtCustBillAddr2"
        Me.txtCustBillAddr2.Size = New System.Drawing.Size(314, 23)
        Me.txtCustBillAddr2.TabIndex = 2
        '
        'lblBillPostal
        '
        Me.lblBillPostal.AutoSize = True
        Me.lblBillPostal.BackColor = System.Drawing.Color.Transparent
        Me.lblBillPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillPostal.ForeColor = System.Drawing.Color.Black
        Me.lblBillPostal.Location = New System.Drawing.Point(228, 132)
        Me.lblBillPostal.Name = "lblBillPostal"
        Me.lblBillPostal.Size = New System.Drawing.Size(42, 13)
        Me.lblBillPostal.TabIndex = 131
        Me.lblBillPostal.Text = "Postal"
        '
        'lblBillState
        '
        Me.lblBillState.AutoSize = True
        Me.lblBillState.BackColor = System.Drawing.Color.Transparent
        Me.lblBillState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillState.ForeColor = System.Drawing.Color.Black
        Me.lblBillState.Location = New System.Drawing.Point(166, 132)
        Me.lblBillState.Name = "lblBillState"
        Me.lblBillState.Size = New System.Drawing.Size(37, 13)
        Me.lblBillState.TabIndex = 130
        Me.lblBillState.Text = "State"
        '
        'lblBillCity
        '
        Me.lblBillCity.AutoSize = True
        Me.lblBillCity.BackColor = System.Drawing.Color.Transparent
        Me.lblBillCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillCity.ForeColor = System.Drawing.Color.Black
        Me.lblBillCity.Location = New System.Drawing.Point(6, 132)
        Me.lblBillCity.Name = "lblBillCity"
        Me.lblBillCity.Size = New System.Drawing.Size(28, 13)
        Me.lblBillCity.TabIndex = 129
        Me.lblBillCity.Text = "City"
        '
        'lblBillAddress
        '
        Me.lblBillAddress.AutoSize = True
        Me.lblBillAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblBillAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillAddress.ForeColor = System.Drawing.Color.Black
        Me.lblBillAddress.Location = New System.Drawing.Point(6, 65)
        Me.lblBillAddress.Name = "lblBillAddress"
        Me.lblBillAddress.Size = New System.Drawing.Size(90, 13)
        Me.lblBillAddress.TabIndex = 128
        Me.lblBillAddress.Text = "Billing Address"
        '
        'lblBillPhone
        '
        Me.lblBillPhone.AutoSize = True
        Me.lblBillPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblBillPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillPhone.ForeColor = System.Drawing.Color.Black
        Me.lblBillPhone.Location = New System.Drawing.Point(166, 174)
        Me.lblBillPhone.Name = "lblBillPhone"
        Me.lblBillPhone.Size = New System.Drawing.Size(90, 13)
        Me.lblBillPhone.TabIndex = 3
        Me.lblBillPhone.Text = "Phone Number"
        '
        'txtCustBillPostal
        '
        Me.txtCustBillPostal.BackColor = System.Drawing.Color.White
        Me.txtCustBillPostal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillPostal.Location = New System.Drawing.Point(228, 148)
        Me.txtCustBillPostal.Name = "txtCustBillPostal"
        Me.txtCustBillPostal.Size = New System.Drawing.Size(92, 23)
        Me.txtCustBillPostal.TabIndex = 5
        '
        'txtCustBillState
        '
        Me.txtCustBillState.BackColor = System.Drawing.Color.White
        Me.txtCustBillState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillState.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillState.Location = New System.Drawing.Point(166, 148)
        Me.txtCustBillState.Name = "txtCustBillState"
        Me.txtCustBillState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustBillState.TabIndex = 4
        '
        'txtCustBillCity
        '
        Me.txtCustBillCity.BackColor = System.Drawing.Color.White
        Me.txtCustBillCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillCity.Location = New System.Drawing.Point(6, 148)
        Me.txtCustBillCity.Name = "txtCustBillCity"
        Me.txtCustBillCity.Size = New System.Drawing.Size(154, 23)
        Me.txtCustBillCity.TabIndex = 3
        '
        'txtCustBillAddr1
        '
        Me.txtCustBillAddr1.BackColor = System.Drawing.Color.White
        Me.txtCustBillAddr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillAddr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillAddr1.Location = New System.Drawing.Point(6, 81)
        Me.txtCustBillAddr1.Multiline = True
        Me.txtCustBillAddr1.Name = "txtCustBillAddr1"
        Me.txtCustBillAddr1.Size = New System.Drawing.Size(314, 23)
        Me.txtCustBillAddr1.TabIndex = 1
        '
        'txtCustomer_Phone
        '
        Me.txtCustomer_Phone.BackColor = System.Drawing.Color.White
        Me.txtCustomer_Phone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomer_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomer_Phone.Location = New System.Drawing.Point(166, 190)
        Me.txtCustomer_Phone.Name = "txtCustomer_Phone"
        Me.txtCustomer_Phone.Size = New System.Drawing.Size(154, 23)
        Me.txtCustomer_Phone.TabIndex = 7
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyName.Location = New System.Drawing.Point(5, 44)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(96, 16)
        Me.lblCompanyName.TabIndex = 112
        Me.lblCompanyName.Text = "Customer Name"
        '
        'txtCustConName
        '
        Me.txtCustConName.BackColor = System.Drawing.Color.White
        Me.txtCustConName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustConName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustConName.Location = New System.Drawing.Point(6, 62)
        Me.txtCustConName.Name = "txtCustConName"
        Me.txtCustConName.Size = New System.Drawing.Size(304, 23)
        Me.txtCustConName.TabIndex = 1
        '
        'utcShipTo
        '
        Me.utcShipTo.Controls.Add(Me.txtShipCosts)
        Me.utcShipTo.Controls.Add(Me.Label5)
        Me.utcShipTo.Controls.Add(Me.Label3)
        Me.utcShipTo.Controls.Add(Me.txtShipOther)
        Me.utcShipTo.Controls.Add(Me.cboShipBy)
        Me.utcShipTo.Controls.Add(Me.Label4)
        Me.utcShipTo.Controls.Add(Me.chkShipSameBill)
        Me.utcShipTo.Controls.Add(Me.ugbShipToInformation)
        Me.utcShipTo.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcShipTo.Name = "utcShipTo"
        Me.utcShipTo.Padding = New System.Windows.Forms.Padding(5)
        Me.utcShipTo.Size = New System.Drawing.Size(757, 237)
        '
        'txtShipCosts
        '
        Me.txtShipCosts.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtShipCosts.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.txtShipCosts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCosts.Location = New System.Drawing.Point(450, 152)
        Me.txtShipCosts.Margin = New System.Windows.Forms.Padding(0)
        Me.txtShipCosts.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtShipCosts.Name = "txtShipCosts"
        Me.txtShipCosts.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtShipCosts.Size = New System.Drawing.Size(178, 22)
        Me.txtShipCosts.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(447, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "Ship Costs"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(447, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Ship Other"
        '
        'txtShipOther
        '
        Me.txtShipOther.BackColor = System.Drawing.Color.White
        Me.txtShipOther.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShipOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipOther.Location = New System.Drawing.Point(450, 102)
        Me.txtShipOther.Name = "txtShipOther"
        Me.txtShipOther.Size = New System.Drawing.Size(178, 23)
        Me.txtShipOther.TabIndex = 2
        '
        'cboShipBy
        '
        Me.cboShipBy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboShipBy.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance41.BackColor = System.Drawing.Color.White
        Me.cboShipBy.DisplayLayout.Appearance = Appearance41
        Me.cboShipBy.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboShipBy.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboShipBy.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboShipBy.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Me.cboShipBy.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Me.cboShipBy.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboShipBy.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "Arial"
        Appearance43.FontData.SizeInPoints = 10.0!
        Appearance43.ForeColor = System.Drawing.Color.White
        Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.cboShipBy.DisplayLayout.Override.HeaderAppearance = Appearance43
        Me.cboShipBy.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboShipBy.DisplayLayout.Override.RowSelectorAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboShipBy.DisplayLayout.Override.SelectedRowAppearance = Appearance45
        Me.cboShipBy.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboShipBy.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboShipBy.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboShipBy.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboShipBy.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboShipBy.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboShipBy.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboShipBy.DisplayMember = "Option_Name"
        Me.cboShipBy.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboShipBy.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboShipBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShipBy.Location = New System.Drawing.Point(450, 54)
        Me.cboShipBy.Name = "cboShipBy"
        Me.cboShipBy.Size = New System.Drawing.Size(178, 23)
        Me.cboShipBy.TabIndex = 1
        Me.cboShipBy.ValueMember = "Ship_ID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(447, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "Ship By"
        '
        'chkShipSameBill
        '
        Me.chkShipSameBill.AutoSize = True
        Me.chkShipSameBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShipSameBill.Location = New System.Drawing.Point(161, 8)
        Me.chkShipSameBill.Name = "chkShipSameBill"
        Me.chkShipSameBill.Size = New System.Drawing.Size(181, 17)
        Me.chkShipSameBill.TabIndex = 0
        Me.chkShipSameBill.Text = "Same as Bill To Information"
        Me.chkShipSameBill.UseVisualStyleBackColor = True
        '
        'ugbShipToInformation
        '
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Me.ugbShipToInformation.Appearance = Appearance46
        Me.ugbShipToInformation.Controls.Add(Me.Label42)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToCountry)
        Me.ugbShipToInformation.Controls.Add(Me.Label18)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToName)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToAddress2)
        Me.ugbShipToInformation.Controls.Add(Me.Label19)
        Me.ugbShipToInformation.Controls.Add(Me.Label20)
        Me.ugbShipToInformation.Controls.Add(Me.Label21)
        Me.ugbShipToInformation.Controls.Add(Me.Label22)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToPostal)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToState)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToCity)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToAddress1)
        Me.ugbShipToInformation.Location = New System.Drawing.Point(13, 17)
        Me.ugbShipToInformation.Name = "ugbShipToInformation"
        Me.ugbShipToInformation.Size = New System.Drawing.Size(431, 215)
        Me.ugbShipToInformation.TabIndex = 1
        Me.ugbShipToInformation.Text = "Ship To Information"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(6, 175)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(192, 16)
        Me.Label42.TabIndex = 142
        Me.Label42.Text = "Country"
        '
        'txtCustShipToCountry
        '
        Me.txtCustShipToCountry.BackColor = System.Drawing.Color.White
        Me.txtCustShipToCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToCountry.Location = New System.Drawing.Point(6, 191)
        Me.txtCustShipToCountry.Multiline = True
        Me.txtCustShipToCountry.Name = "txtCustShipToCountry"
        Me.txtCustShipToCountry.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToCountry.TabIndex = 141
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(6, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(192, 16)
        Me.Label18.TabIndex = 134
        Me.Label18.Text = "Ship To Name"
        '
        'txtCustShipToName
        '
        Me.txtCustShipToName.BackColor = System.Drawing.Color.White
        Me.txtCustShipToName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToName.Location = New System.Drawing.Point(6, 45)
        Me.txtCustShipToName.Multiline = True
        Me.txtCustShipToName.Name = "txtCustShipToName"
        Me.txtCustShipToName.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToName.TabIndex = 0
        '
        'txtCustShipToAddress2
        '
        Me.txtCustShipToAddress2.BackColor = System.Drawing.Color.White
        Me.txtCustShipToAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToAddress2.Location = New System.Drawing.Point(6, 109)
        Me.txtCustShipToAddress2.Multiline = True
        Me.txtCustShipToAddress2.Name = "txtCustShipToAddress2"
        Me.txtCustShipToAddress2.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToAddress2.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(332, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 16)
        Me.Label19.TabIndex = 131
        Me.Label19.Text = "Postal"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(270, 135)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 130
        Me.Label20.Text = "State"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 135)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 129
        Me.Label21.Text = "City"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 71)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(192, 16)
        Me.Label22.TabIndex = 128
        Me.Label22.Text = "Ship Address"
        '
        'txtCustShipToPostal
        '
        Me.txtCustShipToPostal.BackColor = System.Drawing.Color.White
        Me.txtCustShipToPostal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToPostal.Location = New System.Drawing.Point(332, 151)
        Me.txtCustShipToPostal.Name = "txtCustShipToPostal"
        Me.txtCustShipToPostal.Size = New System.Drawing.Size(88, 23)
        Me.txtCustShipToPostal.TabIndex = 5
        '
        'txtCustShipToState
        '
        Me.txtCustShipToState.BackColor = System.Drawing.Color.White
        Me.txtCustShipToState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToState.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToState.Location = New System.Drawing.Point(270, 151)
        Me.txtCustShipToState.Name = "txtCustShipToState"
        Me.txtCustShipToState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustShipToState.TabIndex = 4
        '
        'txtCustShipToCity
        '
        Me.txtCustShipToCity.BackColor = System.Drawing.Color.White
        Me.txtCustShipToCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToCity.Location = New System.Drawing.Point(6, 151)
        Me.txtCustShipToCity.Name = "txtCustShipToCity"
        Me.txtCustShipToCity.Size = New System.Drawing.Size(258, 23)
        Me.txtCustShipToCity.TabIndex = 3
        '
        'txtCustShipToAddress1
        '
        Me.txtCustShipToAddress1.BackColor = System.Drawing.Color.White
        Me.txtCustShipToAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToAddress1.Location = New System.Drawing.Point(6, 87)
        Me.txtCustShipToAddress1.Multiline = True
        Me.txtCustShipToAddress1.Name = "txtCustShipToAddress1"
        Me.txtCustShipToAddress1.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToAddress1.TabIndex = 1
        '
        'utcQuoteSettings
        '
        Me.utcQuoteSettings.Controls.Add(Me.UltraGroupBox2)
        Me.utcQuoteSettings.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcQuoteSettings.Name = "utcQuoteSettings"
        Me.utcQuoteSettings.Size = New System.Drawing.Size(757, 237)
        '
        'UltraGroupBox2
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.Appearance = Appearance47
        Me.UltraGroupBox2.Controls.Add(Me.txtTax2)
        Me.UltraGroupBox2.Controls.Add(Me.txtTax1)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.txtPONumber)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Controls.Add(Me.Label14)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.cboPaymentTerms)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(176, 18)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(362, 185)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Quote Settings"
        '
        'txtTax2
        '
        Appearance48.FontData.SizeInPoints = 9.0!
        Me.txtTax2.Appearance = Appearance48
        Me.txtTax2.Location = New System.Drawing.Point(175, 117)
        Me.txtTax2.MaskInput = "{LOC}nn.nnnn"
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.NullText = "0"
        Me.txtTax2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtTax2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTax2.Size = New System.Drawing.Size(42, 23)
        Me.txtTax2.TabIndex = 126
        '
        'txtTax1
        '
        Appearance49.FontData.SizeInPoints = 9.0!
        Me.txtTax1.Appearance = Appearance49
        Me.txtTax1.Location = New System.Drawing.Point(109, 117)
        Me.txtTax1.MaskInput = "{LOC}nn.nnnn"
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.NullText = "0"
        Me.txtTax1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtTax1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTax1.Size = New System.Drawing.Size(42, 23)
        Me.txtTax1.TabIndex = 125
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 122
        Me.Label7.Text = "PO Number"
        '
        'txtPONumber
        '
        Me.txtPONumber.BackColor = System.Drawing.Color.White
        Me.txtPONumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPONumber.Location = New System.Drawing.Point(109, 69)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Size = New System.Drawing.Size(178, 23)
        Me.txtPONumber.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(220, 121)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(152, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(177, 101)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Tax 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(112, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Tax"
        '
        'cboPaymentTerms
        '
        Me.cboPaymentTerms.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentTerms.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance50.BackColor = System.Drawing.Color.White
        Me.cboPaymentTerms.DisplayLayout.Appearance = Appearance50
        Me.cboPaymentTerms.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboPaymentTerms.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPaymentTerms.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboPaymentTerms.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.cboPaymentTerms.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Me.cboPaymentTerms.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPaymentTerms.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.FontData.BoldAsString = "True"
        Appearance52.FontData.Name = "Arial"
        Appearance52.FontData.SizeInPoints = 10.0!
        Appearance52.ForeColor = System.Drawing.Color.White
        Appearance52.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.RowSelectorAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance54.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.SelectedRowAppearance = Appearance54
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboPaymentTerms.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerms.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerms.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboPaymentTerms.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboPaymentTerms.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.cboPaymentTerms.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentTerms.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerms.Location = New System.Drawing.Point(109, 40)
        Me.cboPaymentTerms.Name = "cboPaymentTerms"
        Me.cboPaymentTerms.Size = New System.Drawing.Size(178, 23)
        Me.cboPaymentTerms.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Payment Terms"
        '
        'pnMain
        '
        Me.pnMain.BackColor = System.Drawing.Color.Gray
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(200, 100)
        Me.pnMain.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnMainBottom)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 100)
        Me.Panel3.TabIndex = 0
        '
        'pnMainBottom
        '
        Me.pnMainBottom.BackColor = System.Drawing.Color.Transparent
        Me.pnMainBottom.Controls.Add(Me.UltraTabControl1)
        Me.pnMainBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMainBottom.Location = New System.Drawing.Point(0, 0)
        Me.pnMainBottom.Name = "pnMainBottom"
        Me.pnMainBottom.Size = New System.Drawing.Size(200, 100)
        Me.pnMainBottom.TabIndex = 1
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.utcItems)
        Me.UltraTabControl1.Controls.Add(Me.utcPayments)
        Me.UltraTabControl1.Controls.Add(Me.utcAttachedDocs)
        Me.UltraTabControl1.Controls.Add(Me.utcEmailLog)
        Me.UltraTabControl1.Controls.Add(Me.utcNotes)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVistaCalendar
        Me.UltraTabControl1.TabIndex = 3
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixedWithSizingBox
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance55.Image = My.Resources.Resources.import
        UltraTab1.ActiveAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.Image = My.Resources.Resources.import
        UltraTab1.Appearance = Appearance56
        UltraTab1.TabPage = Me.utcItems
        UltraTab1.Text = "Items"
        Appearance57.Image = My.Resources.Resources.bar_chart
        UltraTab2.Appearance = Appearance57
        UltraTab2.TabPage = Me.utcPayments
        UltraTab2.Text = "Payments"
        Appearance58.Image = My.Resources.Resources.attachment
        UltraTab3.Appearance = Appearance58
        UltraTab3.TabPage = Me.utcAttachedDocs
        UltraTab3.Text = "Attached Documents"
        UltraTab3.Visible = False
        Appearance59.Image = My.Resources.Resources.network
        UltraTab4.Appearance = Appearance59
        UltraTab4.TabPage = Me.utcEmailLog
        UltraTab4.Text = "Email Log"
        UltraTab4.Visible = False
        Appearance60.Image = My.Resources.Resources.message
        UltraTab5.Appearance = Appearance60
        UltraTab5.TabPage = Me.utcNotes
        UltraTab5.Text = "Notes"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(198, 61)
        '
        'pnCustomerInfoTabs
        '
        Me.pnCustomerInfoTabs.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInfoTabs.Location = New System.Drawing.Point(0, 0)
        Me.pnCustomerInfoTabs.Name = "pnCustomerInfoTabs"
        Me.pnCustomerInfoTabs.Size = New System.Drawing.Size(200, 100)
        Me.pnCustomerInfoTabs.TabIndex = 0
        '
        'utcCustomers
        '
        Me.utcCustomers.Location = New System.Drawing.Point(0, 0)
        Me.utcCustomers.Name = "utcCustomers"
        Me.utcCustomers.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcCustomers.TabIndex = 0
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(196, 77)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.pnRight)
        Me.Panel1.Controls.Add(Me.pnQuoteHeader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 684)
        Me.Panel1.TabIndex = 54
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 98)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(769, 586)
        Me.Panel2.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.UltraTabControl2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(5, 281)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(759, 300)
        Me.Panel4.TabIndex = 1
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl2.Size = New System.Drawing.Size(759, 300)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVistaCalendar
        Me.UltraTabControl2.TabIndex = 3
        Me.UltraTabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixedWithSizingBox
        Me.UltraTabControl2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance61.Image = My.Resources.Resources.import
        UltraTab6.ActiveAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.Color.White
        Appearance62.Image = My.Resources.Resources.import
        UltraTab6.Appearance = Appearance62
        UltraTab6.TabPage = Me.UltraTabPageControl1
        UltraTab6.Text = "Items"
        Appearance63.Image = My.Resources.Resources.attachment
        UltraTab7.Appearance = Appearance63
        UltraTab7.TabPage = Me.UltraTabPageControl3
        UltraTab7.Text = "Attached Documents"
        UltraTab7.Visible = False
        Appearance64.Image = My.Resources.Resources.network
        UltraTab8.Appearance = Appearance64
        UltraTab8.TabPage = Me.UltraTabPageControl4
        UltraTab8.Text = "Email Log"
        UltraTab8.Visible = False
        Appearance65.Image = My.Resources.Resources.message
        UltraTab9.Appearance = Appearance65
        UltraTab9.TabPage = Me.UltraTabPageControl5
        UltraTab9.Text = "Notes"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        Me.UltraTabControl2.TabsPerRow = 2
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(757, 261)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.UltraTabControl3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(5, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(759, 276)
        Me.Panel9.TabIndex = 0
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl3.Controls.Add(Me.utcCustomerInfo)
        Me.UltraTabControl3.Controls.Add(Me.utcShipTo)
        Me.UltraTabControl3.Controls.Add(Me.utcQuoteSettings)
        Me.UltraTabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl3.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraTabControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.UltraTabControl3.Size = New System.Drawing.Size(759, 276)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVistaCalendar
        Me.UltraTabControl3.TabIndex = 1
        Me.UltraTabControl3.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixedWithSizingBox
        Me.UltraTabControl3.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance66.Image = My.Resources.Resources.profile
        UltraTab10.ActiveAppearance = Appearance66
        Appearance67.BackColor = System.Drawing.Color.White
        Appearance67.Image = My.Resources.Resources.profile
        UltraTab10.Appearance = Appearance67
        UltraTab10.TabPage = Me.utcCustomerInfo
        UltraTab10.Text = "Customer Information"
        Appearance68.Image = My.Resources.Resources.archive
        UltraTab11.Appearance = Appearance68
        UltraTab11.TabPage = Me.utcShipTo
        UltraTab11.Text = "Ship To"
        Appearance69.Image = My.Resources.Resources.bar_chart
        UltraTab12.Appearance = Appearance69
        UltraTab12.TabPage = Me.utcQuoteSettings
        UltraTab12.Text = "Quote Settings"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab11, UltraTab12})
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(757, 237)
        '
        'pnRight
        '
        Me.pnRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnRight.Controls.Add(Me.pnQuoteStatus)
        Me.pnRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnRight.Location = New System.Drawing.Point(769, 98)
        Me.pnRight.Name = "pnRight"
        Me.pnRight.Padding = New System.Windows.Forms.Padding(3)
        Me.pnRight.Size = New System.Drawing.Size(151, 586)
        Me.pnRight.TabIndex = 1
        '
        'pnQuoteStatus
        '
        Me.pnQuoteStatus.BackColor = System.Drawing.SystemColors.Control
        Me.pnQuoteStatus.Controls.Add(Me.cmdProfitShowHide)
        Me.pnQuoteStatus.Controls.Add(Me.ugbQuoteProfit)
        Me.pnQuoteStatus.Controls.Add(Me.lblBalance)
        Me.pnQuoteStatus.Controls.Add(Me.lblTotal)
        Me.pnQuoteStatus.Controls.Add(Me.lblShipping)
        Me.pnQuoteStatus.Controls.Add(Me.lblTax2)
        Me.pnQuoteStatus.Controls.Add(Me.lblTax)
        Me.pnQuoteStatus.Controls.Add(Me.lblSubTotal)
        Me.pnQuoteStatus.Controls.Add(Me.Label25)
        Me.pnQuoteStatus.Controls.Add(Me.Label36)
        Me.pnQuoteStatus.Controls.Add(Me.Label30)
        Me.pnQuoteStatus.Controls.Add(Me.Label32)
        Me.pnQuoteStatus.Controls.Add(Me.Label26)
        Me.pnQuoteStatus.Controls.Add(Me.Label24)
        Me.pnQuoteStatus.Controls.Add(Me.chkPrintDueDate)
        Me.pnQuoteStatus.Controls.Add(Me.dtValidUntil)
        Me.pnQuoteStatus.Controls.Add(Me.Label23)
        Me.pnQuoteStatus.Controls.Add(Me.dtQuoteDate)
        Me.pnQuoteStatus.Controls.Add(Me.Label13)
        Me.pnQuoteStatus.Controls.Add(Me.txtQuoteNumber)
        Me.pnQuoteStatus.Controls.Add(Me.Label10)
        Me.pnQuoteStatus.Controls.Add(Me.lblStatus)
        Me.pnQuoteStatus.Controls.Add(Me.Label6)
        Me.pnQuoteStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnQuoteStatus.Location = New System.Drawing.Point(3, 3)
        Me.pnQuoteStatus.Name = "pnQuoteStatus"
        Me.pnQuoteStatus.Size = New System.Drawing.Size(143, 578)
        Me.pnQuoteStatus.TabIndex = 102
        '
        'cmdProfitShowHide
        '
        Me.cmdProfitShowHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdProfitShowHide.Location = New System.Drawing.Point(4, 429)
        Me.cmdProfitShowHide.Name = "cmdProfitShowHide"
        Me.cmdProfitShowHide.Size = New System.Drawing.Size(134, 25)
        Me.cmdProfitShowHide.TabIndex = 164
        Me.cmdProfitShowHide.Text = "Show Profit Details"
        Me.cmdProfitShowHide.UseVisualStyleBackColor = True
        '
        'ugbQuoteProfit
        '
        Me.ugbQuoteProfit.Controls.Add(Me.ucProductProfit)
        Me.ugbQuoteProfit.Controls.Add(Me.ucProductRetail)
        Me.ugbQuoteProfit.Controls.Add(Me.ucProductCost)
        Me.ugbQuoteProfit.Controls.Add(Me.Label28)
        Me.ugbQuoteProfit.Controls.Add(Me.Label31)
        Me.ugbQuoteProfit.Controls.Add(Me.Label33)
        Me.ugbQuoteProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugbQuoteProfit.Location = New System.Drawing.Point(5, 460)
        Me.ugbQuoteProfit.Name = "ugbQuoteProfit"
        Me.ugbQuoteProfit.Size = New System.Drawing.Size(134, 82)
        Me.ugbQuoteProfit.TabIndex = 163
        Me.ugbQuoteProfit.Text = "Quote Profit"
        Me.ugbQuoteProfit.Visible = False
        '
        'ucProductProfit
        '
        Appearance70.BackColor = System.Drawing.Color.Transparent
        Me.ucProductProfit.Appearance = Appearance70
        Me.ucProductProfit.BackColor = System.Drawing.Color.Transparent
        Me.ucProductProfit.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ucProductProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucProductProfit.Location = New System.Drawing.Point(48, 54)
        Me.ucProductProfit.Name = "ucProductProfit"
        Me.ucProductProfit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ucProductProfit.ReadOnly = True
        Me.ucProductProfit.Size = New System.Drawing.Size(80, 17)
        Me.ucProductProfit.TabIndex = 165
        '
        'ucProductRetail
        '
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Me.ucProductRetail.Appearance = Appearance71
        Me.ucProductRetail.BackColor = System.Drawing.Color.Transparent
        Me.ucProductRetail.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ucProductRetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucProductRetail.Location = New System.Drawing.Point(48, 38)
        Me.ucProductRetail.Name = "ucProductRetail"
        Me.ucProductRetail.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ucProductRetail.ReadOnly = True
        Me.ucProductRetail.Size = New System.Drawing.Size(80, 17)
        Me.ucProductRetail.TabIndex = 164
        '
        'ucProductCost
        '
        Appearance72.BackColor = System.Drawing.Color.Transparent
        Me.ucProductCost.Appearance = Appearance72
        Me.ucProductCost.BackColor = System.Drawing.Color.Transparent
        Me.ucProductCost.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ucProductCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucProductCost.Location = New System.Drawing.Point(48, 22)
        Me.ucProductCost.Name = "ucProductCost"
        Me.ucProductCost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ucProductCost.ReadOnly = True
        Me.ucProductCost.Size = New System.Drawing.Size(80, 17)
        Me.ucProductCost.TabIndex = 163
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(6, 55)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 16)
        Me.Label28.TabIndex = 162
        Me.Label28.Text = "Profit"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(6, 39)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(47, 16)
        Me.Label31.TabIndex = 161
        Me.Label31.Text = "Retail"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(6, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 16)
        Me.Label33.TabIndex = 160
        Me.Label33.Text = "Cost"
        '
        'lblBalance
        '
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Appearance73.ForeColor = System.Drawing.Color.Blue
        Me.lblBalance.Appearance = Appearance73
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(21, 376)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblBalance.ReadOnly = True
        Me.lblBalance.TabIndex = 160
        '
        'lblTotal
        '
        Appearance74.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Appearance = Appearance74
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(58, 307)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblTotal.ReadOnly = True
        Me.lblTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblTotal.TabIndex = 158
        '
        'lblShipping
        '
        Appearance75.BackColor = System.Drawing.Color.Transparent
        Me.lblShipping.Appearance = Appearance75
        Me.lblShipping.BackColor = System.Drawing.Color.Transparent
        Me.lblShipping.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShipping.Location = New System.Drawing.Point(58, 291)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblShipping.ReadOnly = True
        Me.lblShipping.Size = New System.Drawing.Size(80, 17)
        Me.lblShipping.TabIndex = 157
        '
        'lblTax2
        '
        Appearance76.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2.Appearance = Appearance76
        Me.lblTax2.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax2.Location = New System.Drawing.Point(58, 275)
        Me.lblTax2.Name = "lblTax2"
        Me.lblTax2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblTax2.ReadOnly = True
        Me.lblTax2.Size = New System.Drawing.Size(80, 17)
        Me.lblTax2.TabIndex = 156
        '
        'lblTax
        '
        Appearance77.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.Appearance = Appearance77
        Me.lblTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.Location = New System.Drawing.Point(58, 259)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblTax.ReadOnly = True
        Me.lblTax.Size = New System.Drawing.Size(80, 17)
        Me.lblTax.TabIndex = 155
        '
        'lblSubTotal
        '
        Appearance78.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.Appearance = Appearance78
        Me.lblSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(58, 243)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblSubTotal.ReadOnly = True
        Me.lblSubTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblSubTotal.TabIndex = 154
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 277)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 16)
        Me.Label25.TabIndex = 153
        Me.Label25.Text = "Tax 2"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(8, 357)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 16)
        Me.Label36.TabIndex = 151
        Me.Label36.Text = "Balance"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(5, 309)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 16)
        Me.Label30.TabIndex = 147
        Me.Label30.Text = "Total"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(5, 293)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 16)
        Me.Label32.TabIndex = 145
        Me.Label32.Text = "Shipping"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(5, 261)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 16)
        Me.Label26.TabIndex = 143
        Me.Label26.Text = "Tax"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(5, 245)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 16)
        Me.Label24.TabIndex = 141
        Me.Label24.Text = "Sub Total"
        '
        'chkPrintDueDate
        '
        Me.chkPrintDueDate.AutoSize = True
        Me.chkPrintDueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintDueDate.Location = New System.Drawing.Point(8, 207)
        Me.chkPrintDueDate.Name = "chkPrintDueDate"
        Me.chkPrintDueDate.Size = New System.Drawing.Size(110, 17)
        Me.chkPrintDueDate.TabIndex = 140
        Me.chkPrintDueDate.Text = "Print Due Date"
        Me.chkPrintDueDate.UseVisualStyleBackColor = True
        '
        'dtValidUntil
        '
        Me.dtValidUntil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtValidUntil.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.dtValidUntil.DateButtons.Add(CalendarCombo_DateButton1)
        Me.dtValidUntil.Location = New System.Drawing.Point(8, 174)
        Me.dtValidUntil.Name = "dtValidUntil"
        Me.dtValidUntil.NonAutoSizeHeight = 21
        Me.dtValidUntil.Size = New System.Drawing.Size(132, 21)
        Me.dtValidUntil.TabIndex = 139
        Me.dtValidUntil.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(5, 155)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 16)
        Me.Label23.TabIndex = 138
        Me.Label23.Text = "Valid Until"
        '
        'dtQuoteDate
        '
        Me.dtQuoteDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtQuoteDate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.dtQuoteDate.DateButtons.Add(CalendarCombo_DateButton2)
        Me.dtQuoteDate.Location = New System.Drawing.Point(6, 126)
        Me.dtQuoteDate.Name = "dtQuoteDate"
        Me.dtQuoteDate.NonAutoSizeHeight = 21
        Me.dtQuoteDate.Size = New System.Drawing.Size(132, 21)
        Me.dtQuoteDate.TabIndex = 137
        Me.dtQuoteDate.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(3, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "Quote Date"
        '
        'txtQuoteNumber
        '
        Me.txtQuoteNumber.BackColor = System.Drawing.Color.White
        Me.txtQuoteNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQuoteNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuoteNumber.Location = New System.Drawing.Point(6, 77)
        Me.txtQuoteNumber.Name = "txtQuoteNumber"
        Me.txtQuoteNumber.Size = New System.Drawing.Size(132, 23)
        Me.txtQuoteNumber.TabIndex = 135
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Quote #"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblStatus.Location = New System.Drawing.Point(3, 26)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(96, 19)
        Me.lblStatus.TabIndex = 133
        Me.lblStatus.Text = "Status"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Status"
        '
        'pnQuoteHeader
        '
        Me.pnQuoteHeader.Controls.Add(Me.RibbonControl1)
        Me.pnQuoteHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnQuoteHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnQuoteHeader.Name = "pnQuoteHeader"
        Me.pnQuoteHeader.Size = New System.Drawing.Size(920, 98)
        Me.pnQuoteHeader.TabIndex = 0
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnUpdateQuote, Me.btnReload, Me.btnPrintQuote, Me.btnEmailQuote, Me.btnVoidQuote, Me.btnConvert, Me.btnDiscount, Me.btnClose, Me.btnAddItem, Me.btnCustomerView, Me.btnCustomerStatement})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 15
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpQuote})
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(920, 98)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnUpdateQuote
        '
        Me.btnUpdateQuote.Caption = "Add / Update Quote"
        Me.btnUpdateQuote.Id = 1
        Me.btnUpdateQuote.LargeGlyph = My.Resources.Resources.folder
        Me.btnUpdateQuote.Name = "btnUpdateQuote"
        '
        'btnReload
        '
        Me.btnReload.Caption = "Reload Quote"
        Me.btnReload.Id = 2
        Me.btnReload.LargeGlyph = My.Resources.Resources.refresh
        Me.btnReload.Name = "btnReload"
        '
        'btnPrintQuote
        '
        Me.btnPrintQuote.Caption = "Print Quote"
        Me.btnPrintQuote.Id = 3
        Me.btnPrintQuote.LargeGlyph = My.Resources.Resources.printer
        Me.btnPrintQuote.Name = "btnPrintQuote"
        '
        'btnEmailQuote
        '
        Me.btnEmailQuote.Caption = "Email Quote"
        Me.btnEmailQuote.Id = 5
        Me.btnEmailQuote.LargeGlyph = My.Resources.Resources.email
        Me.btnEmailQuote.Name = "btnEmailQuote"
        '
        'btnVoidQuote
        '
        Me.btnVoidQuote.Caption = "Void Quote"
        Me.btnVoidQuote.Id = 6
        Me.btnVoidQuote.LargeGlyph = My.Resources.Resources.recycle_bin
        Me.btnVoidQuote.Name = "btnVoidQuote"
        '
        'btnConvert
        '
        Me.btnConvert.Caption = "Convert to Invoice"
        Me.btnConvert.Id = 7
        Me.btnConvert.LargeGlyph = My.Resources.Resources.shopping_cart
        Me.btnConvert.Name = "btnConvert"
        '
        'btnDiscount
        '
        Me.btnDiscount.Caption = "Add Discount"
        Me.btnDiscount.Id = 10
        Me.btnDiscount.LargeGlyph = My.Resources.Resources.calculator
        Me.btnDiscount.Name = "btnDiscount"
        '
        'btnClose
        '
        Me.btnClose.Caption = "Close"
        Me.btnClose.Id = 11
        Me.btnClose.LargeGlyph = My.Resources.Resources._exit
        Me.btnClose.Name = "btnClose"
        '
        'btnAddItem
        '
        Me.btnAddItem.Caption = "Add Item"
        Me.btnAddItem.Id = 12
        Me.btnAddItem.LargeGlyph = My.Resources.Resources.folder_add
        Me.btnAddItem.Name = "btnAddItem"
        '
        'btnCustomerView
        '
        Me.btnCustomerView.Caption = "View Customer"
        Me.btnCustomerView.Id = 13
        Me.btnCustomerView.LargeGlyph = My.Resources.Resources.profile
        Me.btnCustomerView.Name = "btnCustomerView"
        '
        'btnCustomerStatement
        '
        Me.btnCustomerStatement.Caption = "Customer Statement"
        Me.btnCustomerStatement.Id = 14
        Me.btnCustomerStatement.LargeGlyph = My.Resources.Resources.printer
        Me.btnCustomerStatement.Name = "btnCustomerStatement"
        '
        'rpQuote
        '
        Me.rpQuote.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.rpQuote.Name = "rpQuote"
        Me.rpQuote.Text = "Quote Options"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnUpdateQuote)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnReload)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPrintQuote)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEmailQuote)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoidQuote)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Quote Options"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnConvert)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnDiscount)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAddItem)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Quote Tools"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCustomerView)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCustomerStatement)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Customer Options"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnClose)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Close"
        '
        'frmQuote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 684)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmQuote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quote Detail"
        Me.utcItems.ResumeLayout(False)
        Me.pnCustomerQuotes.ResumeLayout(False)
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnQuoteItemsLeft.ResumeLayout(False)
        Me.pnQuoteItemsLeft.PerformLayout()
        Me.tsQuoteOptions.ResumeLayout(False)
        Me.tsQuoteOptions.PerformLayout()
        Me.utcPayments.ResumeLayout(False)
        Me.pnPayments.ResumeLayout(False)
        CType(Me.ugPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPaymentsLeft.ResumeLayout(False)
        Me.pnPaymentsLeft.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.utcAttachedDocs.ResumeLayout(False)
        CType(Me.ugDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEmailLog.ResumeLayout(False)
        CType(Me.ugEmailLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.ugItems1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.tsQuoteItemOptions.ResumeLayout(False)
        Me.tsQuoteItemOptions.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.utcCustomerInfo.ResumeLayout(False)
        Me.utcCustomerInfo.PerformLayout()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboQuoteTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBillToInformation.ResumeLayout(False)
        Me.ugbBillToInformation.PerformLayout()
        Me.utcShipTo.ResumeLayout(False)
        Me.utcShipTo.PerformLayout()
        CType(Me.txtShipCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShipBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbShipToInformation.ResumeLayout(False)
        Me.ugbShipToInformation.PerformLayout()
        Me.utcQuoteSettings.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnMainBottom.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRight.ResumeLayout(False)
        Me.pnQuoteStatus.ResumeLayout(False)
        Me.pnQuoteStatus.PerformLayout()
        CType(Me.ugbQuoteProfit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbQuoteProfit.ResumeLayout(False)
        Me.ugbQuoteProfit.PerformLayout()
        CType(Me.ucProductProfit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucProductRetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucProductCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValidUntil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtQuoteDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnQuoteHeader.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
