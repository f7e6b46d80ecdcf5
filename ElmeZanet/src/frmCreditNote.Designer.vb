Partial Class frmCreditNote
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton13 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreditNote))
        Me.utpcCustomerInfo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblSalesperson = New Library.Components.StyledLabel
        Me.cboEmployee = New Library.Components.StyledUltraCombo
        Me.lblCustomerPhone = New Library.Components.StyledLabel
        Me.txtCustomer_Phone = New Library.Components.StyledTextBox
        Me.lblPrintedOn = New Library.Components.StyledLabel
        Me.txtPrintedOn = New Library.Components.StyledTextBox
        Me.ucItemsList = New Library.Components.StyledUltraComboItems
        Me.lblEmailedOn = New Library.Components.StyledLabel
        Me.txtEmailedOn = New Library.Components.StyledTextBox
        Me.lblCustomerEmail = New Library.Components.StyledLabel
        Me.txtCustomer_Email = New Library.Components.StyledTextBox
        Me.ugAllCustomers = New Library.Components.StyledUltraCombo
        Me.cboTemplate = New Library.Components.StyledUltraCombo
        Me.lblEmailPrintTemplate = New Library.Components.StyledLabel
        Me.ugbBillToInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblCountry = New Library.Components.StyledLabel
        Me.txtCustBillCountry = New Library.Components.StyledTextBox
        Me.lblBillName = New Library.Components.StyledLabel
        Me.txtCustBillName = New Library.Components.StyledTextBox
        Me.txtCustBillAddr2 = New Library.Components.StyledTextBox
        Me.lblPostal = New Library.Components.StyledLabel
        Me.lblState = New Library.Components.StyledLabel
        Me.lblCity = New Library.Components.StyledLabel
        Me.lblBillAddress = New Library.Components.StyledLabel
        Me.txtCustBillPostal = New Library.Components.StyledTextBox
        Me.txtCustBillState = New Library.Components.StyledTextBox
        Me.txtCustBillCity = New Library.Components.StyledTextBox
        Me.txtCustBillAddr1 = New Library.Components.StyledTextBox
        Me.lblCompanyName = New Library.Components.StyledLabel
        Me.txtCustConName = New Library.Components.StyledTextBox
        Me.utpcShipTo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtShipCosts = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblShipCosts = New Library.Components.StyledLabel
        Me.lblShipOther = New Library.Components.StyledLabel
        Me.txtShipOther = New Library.Components.StyledTextBox
        Me.cboShipBy = New Library.Components.StyledUltraCombo
        Me.lblShipBy = New Library.Components.StyledLabel
        Me.chkShipSameBill = New System.Windows.Forms.CheckBox
        Me.ugbShipToInformation = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblShipCountry = New Library.Components.StyledLabel
        Me.txtCustShipToCountry = New Library.Components.StyledTextBox
        Me.lblShipToName = New Library.Components.StyledLabel
        Me.txtCustShipToName = New Library.Components.StyledTextBox
        Me.txtCustShipToAddress2 = New Library.Components.StyledTextBox
        Me.lblShipPostal = New Library.Components.StyledLabel
        Me.lblShipState = New Library.Components.StyledLabel
        Me.lblShipCity = New Library.Components.StyledLabel
        Me.lblShipAddress = New Library.Components.StyledLabel
        Me.txtCustShipToPostal = New Library.Components.StyledTextBox
        Me.txtCustShipToState = New Library.Components.StyledTextBox
        Me.txtCustShipToCity = New Library.Components.StyledTextBox
        Me.txtCustShipToAddress1 = New Library.Components.StyledTextBox
        Me.utpcSettingsOther = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ugbCreditNoteSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtTax2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtTax1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblTax1Percent = New System.Windows.Forms.Label
        Me.lblTax2Percent = New System.Windows.Forms.Label
        Me.lblCreditNoteTax2 = New System.Windows.Forms.Label
        Me.lblCreditNoteTax1 = New System.Windows.Forms.Label
        Me.utcRecurring = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.utcItems = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnCustomerCreditNoteItems = New System.Windows.Forms.Panel
        Me.pnItems = New System.Windows.Forms.Panel
        Me.ugItems = New Library.Components.StyledUltraGrid
        Me.pnItemsTop = New System.Windows.Forms.Panel
        Me.txtQuantity = New System.Windows.Forms.TextBox
        Me.lblQuantity = New System.Windows.Forms.Label
        Me.lblSkuBarcode = New System.Windows.Forms.Label
        Me.txtProductSKU = New System.Windows.Forms.TextBox
        Me.lblScanItems = New System.Windows.Forms.Label
        Me.pnCreditNoteItemsLeft = New System.Windows.Forms.Panel
        Me.tsCreditNoteItemOptions = New System.Windows.Forms.ToolStrip
        Me.tsbAddItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.utcAmountUsed = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnAmountUsed = New System.Windows.Forms.Panel
        Me.ugAmountUsed = New Library.Components.StyledUltraGrid
        Me.utcNotes = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNotes = New System.Windows.Forms.RichTextBox
        Me.pnRight = New System.Windows.Forms.Panel
        Me.pnCreditNoteStatus = New System.Windows.Forms.Panel
        Me.lblBalance = New Library.Components.UltraCurrencyEditorLabel
        Me.lblPayments = New Library.Components.UltraCurrencyEditorLabel
        Me.lblTotal = New Library.Components.UltraCurrencyEditorLabel
        Me.lblShipping = New Library.Components.UltraCurrencyEditorLabel
        Me.lblTax2 = New Library.Components.UltraCurrencyEditorLabel
        Me.lblTax = New Library.Components.UltraCurrencyEditorLabel
        Me.lblSubTotal = New Library.Components.UltraCurrencyEditorLabel
        Me.lblTax2Text = New System.Windows.Forms.Label
        Me.lblBalanceText = New System.Windows.Forms.Label
        Me.lblPaymentsText = New System.Windows.Forms.Label
        Me.lblTotalText = New System.Windows.Forms.Label
        Me.lblShippingText = New System.Windows.Forms.Label
        Me.lblTaxText = New System.Windows.Forms.Label
        Me.lblSubTotalText = New System.Windows.Forms.Label
        Me.dtCreditNoteDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblCreditNoteDate = New System.Windows.Forms.Label
        Me.txtCreditNoteNumber = New System.Windows.Forms.TextBox
        Me.lblCreditNoteNumber = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblStatusText = New System.Windows.Forms.Label
        Me.utscpCustomers = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.utcCustomers = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pnCreditNoteDetails = New System.Windows.Forms.Panel
        Me.pnMain = New System.Windows.Forms.Panel
        Me.pnMainBottom = New System.Windows.Forms.Panel
        Me.utcMainBottom = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.utscpItems = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnMainTop = New System.Windows.Forms.Panel
        Me.pnTop = New System.Windows.Forms.Panel
        Me.rcCreditNoteMenu = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnUpdateCreditNote = New DevExpress.XtraBars.BarButtonItem
        Me.btnReload = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrintCreditNote = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmailCreditNote = New DevExpress.XtraBars.BarButtonItem
        Me.btnVoidCreditNote = New DevExpress.XtraBars.BarButtonItem
        Me.btnPayOut = New DevExpress.XtraBars.BarButtonItem
        Me.btnItemAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnCreditNoteClose = New DevExpress.XtraBars.BarButtonItem
        Me.btnDiscount = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomerView = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomerStatement = New DevExpress.XtraBars.BarButtonItem
        Me.rpCreditNoteMenu = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rpgCreditNoteOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgCreditNoteItems = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgCustomerOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgClose = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.bwCreditNoteObject = New System.ComponentModel.BackgroundWorker
        Me.bwCalcCreditNote = New System.ComponentModel.BackgroundWorker
        Me.bwCustomerDrop = New System.ComponentModel.BackgroundWorker
        Me.bwProductsDrop = New System.ComponentModel.BackgroundWorker
        Me.bwGetPricingLevel = New System.ComponentModel.BackgroundWorker
        Me.utpcCustomerInfo.SuspendLayout()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucItemsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBillToInformation.SuspendLayout()
        Me.utpcShipTo.SuspendLayout()
        CType(Me.txtShipCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShipBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbShipToInformation.SuspendLayout()
        Me.utpcSettingsOther.SuspendLayout()
        CType(Me.ugbCreditNoteSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbCreditNoteSettings.SuspendLayout()
        CType(Me.txtTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcItems.SuspendLayout()
        Me.pnCustomerCreditNoteItems.SuspendLayout()
        Me.pnItems.SuspendLayout()
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnItemsTop.SuspendLayout()
        Me.pnCreditNoteItemsLeft.SuspendLayout()
        Me.tsCreditNoteItemOptions.SuspendLayout()
        Me.utcAmountUsed.SuspendLayout()
        Me.pnAmountUsed.SuspendLayout()
        CType(Me.ugAmountUsed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcNotes.SuspendLayout()
        Me.pnRight.SuspendLayout()
        Me.pnCreditNoteStatus.SuspendLayout()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtCreditNoteDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnCreditNoteDetails.SuspendLayout()
        Me.pnMain.SuspendLayout()
        Me.pnMainBottom.SuspendLayout()
        CType(Me.utcMainBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMainTop.SuspendLayout()
        Me.pnTop.SuspendLayout()
        CType(Me.rcCreditNoteMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnCreditNoteDetails
        '
        Me.pnCreditNoteDetails.BackColor = System.Drawing.Color.Gray
        Me.pnCreditNoteDetails.Controls.Add(Me.pnMain)
        Me.pnCreditNoteDetails.Controls.Add(Me.pnRight)
        Me.pnCreditNoteDetails.Controls.Add(Me.pnTop)
        Me.pnCreditNoteDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCreditNoteDetails.Location = New System.Drawing.Point(0, 0)
        Me.pnCreditNoteDetails.Name = "pnCreditNoteDetails"
        Me.pnCreditNoteDetails.Size = New System.Drawing.Size(934, 702)
        Me.pnCreditNoteDetails.TabIndex = 53
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.pnMainBottom)
        Me.pnMain.Controls.Add(Me.pnMainTop)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 98)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Padding = New System.Windows.Forms.Padding(5)
        Me.pnMain.Size = New System.Drawing.Size(779, 604)
        Me.pnMain.TabIndex = 2
        '
        'pnMainBottom
        '
        Me.pnMainBottom.BackColor = System.Drawing.Color.Transparent
        Me.pnMainBottom.Controls.Add(Me.utcMainBottom)
        Me.pnMainBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMainBottom.Location = New System.Drawing.Point(5, 320)
        Me.pnMainBottom.Name = "pnMainBottom"
        Me.pnMainBottom.Size = New System.Drawing.Size(769, 279)
        Me.pnMainBottom.TabIndex = 1
        '
        'utcMainBottom
        '
        Me.utcMainBottom.Controls.Add(Me.utscpItems)
        Me.utcMainBottom.Controls.Add(Me.utcItems)
        Me.utcMainBottom.Controls.Add(Me.utcAmountUsed)
        Me.utcMainBottom.Controls.Add(Me.utcNotes)
        Me.utcMainBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcMainBottom.ImageList = Me.ImageList1
        Me.utcMainBottom.ImageSize = New System.Drawing.Size(32, 32)
        Me.utcMainBottom.Location = New System.Drawing.Point(0, 0)
        Me.utcMainBottom.Name = "utcMainBottom"
        Me.utcMainBottom.SharedControlsPage = Me.utscpItems
        Me.utcMainBottom.Size = New System.Drawing.Size(769, 279)
        Me.utcMainBottom.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExplorerBarMaximizeButton
        Me.utcMainBottom.TabIndex = 12
        Me.utcMainBottom.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Me.utcMainBottom.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance195.Image = My.Resources.Resources.import
        UltraTab12.ActiveAppearance = Appearance195
        Appearance196.BackColor = System.Drawing.Color.White
        Appearance196.Image = My.Resources.Resources.import
        UltraTab12.Appearance = Appearance196
        UltraTab12.TabPage = Me.utcItems
        UltraTab12.Text = "Items"
        Appearance197.Image = My.Resources.Resources.bar_chart
        UltraTab13.Appearance = Appearance197
        UltraTab13.TabPage = Me.utcAmountUsed
        UltraTab13.Text = "Credit Note Amount Used"
        Appearance198.Image = My.Resources.Resources.message
        UltraTab15.Appearance = Appearance198
        UltraTab15.TabPage = Me.utcNotes
        UltraTab15.Text = "Notes"
        Me.utcMainBottom.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab12, UltraTab13, UltraTab15})
        Me.utcMainBottom.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'utscpItems
        '
        Me.utscpItems.Location = New System.Drawing.Point(-10000, -10000)
        Me.utscpItems.Name = "utscpItems"
        Me.utscpItems.Size = New System.Drawing.Size(767, 240)
        '
        'utcItems
        '
        Me.utcItems.Controls.Add(Me.pnCustomerCreditNoteItems)
        Me.utcItems.Controls.Add(Me.pnCreditNoteItemsLeft)
        Me.utcItems.Location = New System.Drawing.Point(1, 38)
        Me.utcItems.Name = "utcItems"
        Me.utcItems.Padding = New System.Windows.Forms.Padding(5)
        Me.utcItems.Size = New System.Drawing.Size(767, 240)
        '
        'pnCustomerCreditNoteItems
        '
        Me.pnCustomerCreditNoteItems.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerCreditNoteItems.Controls.Add(Me.pnItems)
        Me.pnCustomerCreditNoteItems.Controls.Add(Me.pnItemsTop)
        Me.pnCustomerCreditNoteItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCustomerCreditNoteItems.Location = New System.Drawing.Point(80, 5)
        Me.pnCustomerCreditNoteItems.Name = "pnCustomerCreditNoteItems"
        Me.pnCustomerCreditNoteItems.Size = New System.Drawing.Size(682, 230)
        Me.pnCustomerCreditNoteItems.TabIndex = 7
        '
        'pnItems
        '
        Me.pnItems.Controls.Add(Me.ugItems)
        Me.pnItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnItems.Location = New System.Drawing.Point(0, 35)
        Me.pnItems.Name = "pnItems"
        Me.pnItems.Size = New System.Drawing.Size(682, 195)
        Me.pnItems.TabIndex = 8
        '
        'ugItems
        '
        Me.ugItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.ugItems.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugItems.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextCell
        Me.ugItems.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        Me.ugItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugItems.Location = New System.Drawing.Point(0, 0)
        Me.ugItems.Name = "ugItems"
        Me.ugItems.Size = New System.Drawing.Size(682, 195)
        Me.ugItems.TabIndex = 13
        '
        'pnItemsTop
        '
        Me.pnItemsTop.Controls.Add(Me.txtQuantity)
        Me.pnItemsTop.Controls.Add(Me.lblQuantity)
        Me.pnItemsTop.Controls.Add(Me.lblSkuBarcode)
        Me.pnItemsTop.Controls.Add(Me.txtProductSKU)
        Me.pnItemsTop.Controls.Add(Me.lblScanItems)
        Me.pnItemsTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnItemsTop.Location = New System.Drawing.Point(0, 0)
        Me.pnItemsTop.Name = "pnItemsTop"
        Me.pnItemsTop.Size = New System.Drawing.Size(682, 35)
        Me.pnItemsTop.TabIndex = 7
        '
        'txtQuantity
        '
        Me.txtQuantity.BackColor = System.Drawing.Color.White
        Me.txtQuantity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(488, 6)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(77, 23)
        Me.txtQuantity.TabIndex = 168
        Me.txtQuantity.Text = "1"
        Me.txtQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblQuantity
        '
        Me.lblQuantity.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantity.ForeColor = System.Drawing.Color.Black
        Me.lblQuantity.Location = New System.Drawing.Point(452, 10)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(32, 16)
        Me.lblQuantity.TabIndex = 169
        Me.lblQuantity.Text = "QTY"
        '
        'lblSkuBarcode
        '
        Me.lblSkuBarcode.BackColor = System.Drawing.Color.Transparent
        Me.lblSkuBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkuBarcode.ForeColor = System.Drawing.Color.Black
        Me.lblSkuBarcode.Location = New System.Drawing.Point(146, 9)
        Me.lblSkuBarcode.Name = "lblSkuBarcode"
        Me.lblSkuBarcode.Size = New System.Drawing.Size(117, 16)
        Me.lblSkuBarcode.TabIndex = 153
        Me.lblSkuBarcode.Text = "Item SKU/Barcode"
        Me.lblSkuBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProductSKU
        '
        Me.txtProductSKU.BackColor = System.Drawing.Color.White
        Me.txtProductSKU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductSKU.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductSKU.Location = New System.Drawing.Point(269, 6)
        Me.txtProductSKU.Name = "txtProductSKU"
        Me.txtProductSKU.Size = New System.Drawing.Size(179, 23)
        Me.txtProductSKU.TabIndex = 152
        '
        'lblScanItems
        '
        Me.lblScanItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScanItems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblScanItems.Location = New System.Drawing.Point(8, 6)
        Me.lblScanItems.Name = "lblScanItems"
        Me.lblScanItems.Size = New System.Drawing.Size(93, 21)
        Me.lblScanItems.TabIndex = 0
        Me.lblScanItems.Text = "Scan Items"
        Me.lblScanItems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnCreditNoteItemsLeft
        '
        Me.pnCreditNoteItemsLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnCreditNoteItemsLeft.Controls.Add(Me.tsCreditNoteItemOptions)
        Me.pnCreditNoteItemsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnCreditNoteItemsLeft.Location = New System.Drawing.Point(5, 5)
        Me.pnCreditNoteItemsLeft.Name = "pnCreditNoteItemsLeft"
        Me.pnCreditNoteItemsLeft.Size = New System.Drawing.Size(75, 230)
        Me.pnCreditNoteItemsLeft.TabIndex = 6
        '
        'tsCreditNoteItemOptions
        '
        Me.tsCreditNoteItemOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsCreditNoteItemOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsCreditNoteItemOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsCreditNoteItemOptions.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsCreditNoteItemOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddItem, Me.ToolStripSeparator1, Me.tsbEditItem, Me.ToolStripSeparator2, Me.tsbDeleteItem, Me.ToolStripSeparator3})
        Me.tsCreditNoteItemOptions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsCreditNoteItemOptions.Location = New System.Drawing.Point(0, 0)
        Me.tsCreditNoteItemOptions.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsCreditNoteItemOptions.Name = "tsCreditNoteItemOptions"
        Me.tsCreditNoteItemOptions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsCreditNoteItemOptions.Size = New System.Drawing.Size(75, 230)
        Me.tsCreditNoteItemOptions.TabIndex = 3
        Me.tsCreditNoteItemOptions.Text = "tsCreditNoteItemOptions"
        '
        'tsbAddItem
        '
        Me.tsbAddItem.Image = My.Resources.Resources.folder_add
        Me.tsbAddItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddItem.Name = "tsbAddItem"
        Me.tsbAddItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbAddItem.Text = "Add Item"
        Me.tsbAddItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbEditItem
        '
        Me.tsbEditItem.Image = My.Resources.Resources.folder
        Me.tsbEditItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditItem.Name = "tsbEditItem"
        Me.tsbEditItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbEditItem.Text = "Edit Item"
        Me.tsbEditItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbDeleteItem
        '
        Me.tsbDeleteItem.Image = My.Resources.Resources.folder_remove
        Me.tsbDeleteItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeleteItem.Name = "tsbDeleteItem"
        Me.tsbDeleteItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbDeleteItem.Text = "Delete Item"
        Me.tsbDeleteItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'utcAmountUsed
        '
        Me.utcAmountUsed.Controls.Add(Me.pnAmountUsed)
        Me.utcAmountUsed.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcAmountUsed.Name = "utcAmountUsed"
        Me.utcAmountUsed.Padding = New System.Windows.Forms.Padding(5)
        Me.utcAmountUsed.Size = New System.Drawing.Size(767, 240)
        '
        'pnAmountUsed
        '
        Me.pnAmountUsed.BackColor = System.Drawing.Color.Transparent
        Me.pnAmountUsed.Controls.Add(Me.ugAmountUsed)
        Me.pnAmountUsed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnAmountUsed.Location = New System.Drawing.Point(80, 5)
        Me.pnAmountUsed.Name = "pnAmountUsed"
        Me.pnAmountUsed.Size = New System.Drawing.Size(682, 230)
        Me.pnAmountUsed.TabIndex = 1
        '
        'ugAmountUsed
        '
        Me.ugAmountUsed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugAmountUsed.Location = New System.Drawing.Point(0, 0)
        Me.ugAmountUsed.Name = "ugAmountUsed"
        Me.ugAmountUsed.Size = New System.Drawing.Size(682, 230)
        Me.ugAmountUsed.TabIndex = 6
        '
        'utcNotes
        '
        Me.utcNotes.Controls.Add(Me.txtNotes)
        Me.utcNotes.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcNotes.Name = "utcNotes"
        Me.utcNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.utcNotes.Size = New System.Drawing.Size(767, 240)
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 3)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(761, 234)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.Text = ""
        '
        'pnMainTop
        '
        Me.pnMainTop.BackColor = System.Drawing.Color.Transparent
        Me.pnMainTop.Controls.Add(Me.utcCustomers)
        Me.pnMainTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnMainTop.Location = New System.Drawing.Point(5, 5)
        Me.pnMainTop.Name = "pnMainTop"
        Me.pnMainTop.Size = New System.Drawing.Size(769, 315)
        Me.pnMainTop.TabIndex = 0
        '
        'utcCustomers
        '
        Me.utcCustomers.Controls.Add(Me.utscpCustomers)
        Me.utcCustomers.Controls.Add(Me.utpcCustomerInfo)
        Me.utcCustomers.Controls.Add(Me.utpcShipTo)
        Me.utcCustomers.Controls.Add(Me.utpcSettingsOther)
        Me.utcCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcCustomers.ImageList = Me.ImageList1
        Me.utcCustomers.ImageSize = New System.Drawing.Size(32, 32)
        Me.utcCustomers.Location = New System.Drawing.Point(0, 0)
        Me.utcCustomers.Name = "utcCustomers"
        Me.utcCustomers.SharedControlsPage = Me.utscpCustomers
        Me.utcCustomers.Size = New System.Drawing.Size(769, 315)
        Me.utcCustomers.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExplorerBarMaximizeButton
        Me.utcCustomers.TabIndex = 200
        Me.utcCustomers.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Me.utcCustomers.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance41.Image = "profile.png"
        UltraTab14.ActiveAppearance = Appearance41
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.Image = My.Resources.Resources.profile
        UltraTab14.Appearance = Appearance49
        UltraTab14.TabPage = Me.utpcCustomerInfo
        UltraTab14.Text = "Customer Information"
        Appearance53.Image = My.Resources.Resources.archive
        UltraTab16.Appearance = Appearance53
        UltraTab16.TabPage = Me.utpcShipTo
        UltraTab16.Text = "Ship To"
        Appearance84.Image = My.Resources.Resources.bar_chart
        UltraTab17.Appearance = Appearance84
        UltraTab17.TabPage = Me.utpcSettingsOther
        UltraTab17.Text = "Credit Note Settings / Other"
        Me.utcCustomers.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab14, UltraTab16, UltraTab17})
        Me.utcCustomers.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'utscpCustomers
        '
        Me.utscpCustomers.Location = New System.Drawing.Point(-10000, -10000)
        Me.utscpCustomers.Name = "utscpCustomers"
        Me.utscpCustomers.Size = New System.Drawing.Size(767, 276)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "binoculars.png")
        Me.ImageList1.Images.SetKeyName(1, "home.png")
        Me.ImageList1.Images.SetKeyName(2, "phone.png")
        Me.ImageList1.Images.SetKeyName(3, "message.png")
        Me.ImageList1.Images.SetKeyName(4, "shopping_cart.png")
        Me.ImageList1.Images.SetKeyName(5, "fax.png")
        Me.ImageList1.Images.SetKeyName(6, "credit_card.png")
        Me.ImageList1.Images.SetKeyName(7, "archive.png")
        Me.ImageList1.Images.SetKeyName(8, "chart.png")
        Me.ImageList1.Images.SetKeyName(9, "credit_card.png")
        Me.ImageList1.Images.SetKeyName(10, "ipod.png")
        Me.ImageList1.Images.SetKeyName(11, "profile.png")
        '
        'utpcCustomerInfo
        '
        Me.utpcCustomerInfo.Controls.Add(Me.lblSalesperson)
        Me.utpcCustomerInfo.Controls.Add(Me.cboEmployee)
        Me.utpcCustomerInfo.Controls.Add(Me.lblCustomerPhone)
        Me.utpcCustomerInfo.Controls.Add(Me.txtCustomer_Phone)
        Me.utpcCustomerInfo.Controls.Add(Me.lblPrintedOn)
        Me.utpcCustomerInfo.Controls.Add(Me.txtPrintedOn)
        Me.utpcCustomerInfo.Controls.Add(Me.ucItemsList)
        Me.utpcCustomerInfo.Controls.Add(Me.lblEmailedOn)
        Me.utpcCustomerInfo.Controls.Add(Me.txtEmailedOn)
        Me.utpcCustomerInfo.Controls.Add(Me.lblCustomerEmail)
        Me.utpcCustomerInfo.Controls.Add(Me.txtCustomer_Email)
        Me.utpcCustomerInfo.Controls.Add(Me.ugAllCustomers)
        Me.utpcCustomerInfo.Controls.Add(Me.cboTemplate)
        Me.utpcCustomerInfo.Controls.Add(Me.lblEmailPrintTemplate)
        Me.utpcCustomerInfo.Controls.Add(Me.ugbBillToInformation)
        Me.utpcCustomerInfo.Controls.Add(Me.lblCompanyName)
        Me.utpcCustomerInfo.Controls.Add(Me.txtCustConName)
        Me.utpcCustomerInfo.Location = New System.Drawing.Point(1, 38)
        Me.utpcCustomerInfo.Name = "utpcCustomerInfo"
        Me.utpcCustomerInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.utpcCustomerInfo.Size = New System.Drawing.Size(767, 276)
        '
        'lblSalesperson
        '
        Me.lblSalesperson.Location = New System.Drawing.Point(324, 228)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(192, 16)
        Me.lblSalesperson.TabIndex = 140
        Me.lblSalesperson.Text = "Salesperson"
        '
        'cboEmployee
        '
        Me.cboEmployee.DisplayMember = "Firstname"
        Me.cboEmployee.Location = New System.Drawing.Point(327, 244)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(197, 23)
        Me.cboEmployee.TabIndex = 11
        Me.cboEmployee.ValueMember = "EmployeeId"
        '
        'lblCustomerPhone
        '
        Me.lblCustomerPhone.Location = New System.Drawing.Point(6, 134)
        Me.lblCustomerPhone.Name = "lblCustomerPhone"
        Me.lblCustomerPhone.Size = New System.Drawing.Size(306, 16)
        Me.lblCustomerPhone.TabIndex = 137
        Me.lblCustomerPhone.Text = "Customer Phone"
        '
        'txtCustomer_Phone
        '
        Me.txtCustomer_Phone.Location = New System.Drawing.Point(8, 152)
        Me.txtCustomer_Phone.Name = "txtCustomer_Phone"
        Me.txtCustomer_Phone.Size = New System.Drawing.Size(304, 23)
        Me.txtCustomer_Phone.TabIndex = 3
        '
        'lblPrintedOn
        '
        Me.lblPrintedOn.Location = New System.Drawing.Point(168, 227)
        Me.lblPrintedOn.Name = "lblPrintedOn"
        Me.lblPrintedOn.Size = New System.Drawing.Size(96, 16)
        Me.lblPrintedOn.TabIndex = 133
        Me.lblPrintedOn.Text = "Printed"
        '
        'txtPrintedOn
        '
        Me.txtPrintedOn.BackColor = System.Drawing.Color.Blue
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
        Me.ucItemsList.DisplayMember = "Item"
        Me.ucItemsList.Location = New System.Drawing.Point(506, 44)
        Me.ucItemsList.MaxDropDownItems = 12
        Me.ucItemsList.Name = "ucItemsList"
        Me.ucItemsList.Size = New System.Drawing.Size(253, 23)
        Me.ucItemsList.TabIndex = 135
        Me.ucItemsList.TabStop = False
        Me.ucItemsList.ValueMember = "Item"
        Me.ucItemsList.Visible = False
        '
        'lblEmailedOn
        '
        Me.lblEmailedOn.Location = New System.Drawing.Point(8, 227)
        Me.lblEmailedOn.Name = "lblEmailedOn"
        Me.lblEmailedOn.Size = New System.Drawing.Size(96, 16)
        Me.lblEmailedOn.TabIndex = 131
        Me.lblEmailedOn.Text = "Emailed"
        '
        'txtEmailedOn
        '
        Me.txtEmailedOn.BackColor = System.Drawing.Color.Blue
        Me.txtEmailedOn.ForeColor = System.Drawing.Color.White
        Me.txtEmailedOn.Location = New System.Drawing.Point(8, 243)
        Me.txtEmailedOn.Name = "txtEmailedOn"
        Me.txtEmailedOn.ReadOnly = True
        Me.txtEmailedOn.Size = New System.Drawing.Size(154, 23)
        Me.txtEmailedOn.TabIndex = 7
        Me.txtEmailedOn.TabStop = False
        '
        'lblCustomerEmail
        '
        Me.lblCustomerEmail.Location = New System.Drawing.Point(6, 90)
        Me.lblCustomerEmail.Name = "lblCustomerEmail"
        Me.lblCustomerEmail.Size = New System.Drawing.Size(306, 15)
        Me.lblCustomerEmail.TabIndex = 120
        Me.lblCustomerEmail.Text = "Customer Email"
        '
        'txtCustomer_Email
        '
        Me.txtCustomer_Email.Location = New System.Drawing.Point(8, 108)
        Me.txtCustomer_Email.Name = "txtCustomer_Email"
        Me.txtCustomer_Email.Size = New System.Drawing.Size(304, 23)
        Me.txtCustomer_Email.TabIndex = 2
        '
        'ugAllCustomers
        '
        Me.ugAllCustomers.DisplayMember = "Customer"
        Me.ugAllCustomers.Location = New System.Drawing.Point(8, 17)
        Me.ugAllCustomers.Name = "ugAllCustomers"
        Me.ugAllCustomers.Size = New System.Drawing.Size(304, 23)
        Me.ugAllCustomers.TabIndex = 0
        Me.ugAllCustomers.ValueMember = "Customer_ID"
        '
        'cboTemplate
        '
        Me.cboTemplate.DisplayMember = "Template_Name"
        Me.cboTemplate.Location = New System.Drawing.Point(8, 197)
        Me.cboTemplate.Name = "cboTemplate"
        Me.cboTemplate.Size = New System.Drawing.Size(304, 23)
        Me.cboTemplate.TabIndex = 30
        Me.cboTemplate.ValueMember = "Template_Name"
        '
        'lblEmailPrintTemplate
        '
        Me.lblEmailPrintTemplate.AutoSize = True
        Me.lblEmailPrintTemplate.Location = New System.Drawing.Point(6, 181)
        Me.lblEmailPrintTemplate.Name = "lblEmailPrintTemplate"
        Me.lblEmailPrintTemplate.Size = New System.Drawing.Size(133, 13)
        Me.lblEmailPrintTemplate.TabIndex = 113
        Me.lblEmailPrintTemplate.Text = "Email / Print Template"
        '
        'ugbBillToInformation
        '
        Appearance78.BackColor = System.Drawing.Color.Transparent
        Me.ugbBillToInformation.Appearance = Appearance78
        Me.ugbBillToInformation.Controls.Add(Me.lblCountry)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillCountry)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillName)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillName)
        Me.ugbBillToInformation.Controls.Add(Me.txtCustBillAddr2)
        Me.ugbBillToInformation.Controls.Add(Me.lblPostal)
        Me.ugbBillToInformation.Controls.Add(Me.lblState)
        Me.ugbBillToInformation.Controls.Add(Me.lblCity)
        Me.ugbBillToInformation.Controls.Add(Me.lblBillAddress)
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
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(6, 175)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(192, 16)
        Me.lblCountry.TabIndex = 139
        Me.lblCountry.Text = "Country"
        '
        'txtCustBillCountry
        '
        Me.txtCustBillCountry.Location = New System.Drawing.Point(6, 191)
        Me.txtCustBillCountry.Multiline = True
        Me.txtCustBillCountry.Name = "txtCustBillCountry"
        Me.txtCustBillCountry.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillCountry.TabIndex = 10
        '
        'lblBillName
        '
        Me.lblBillName.Location = New System.Drawing.Point(6, 23)
        Me.lblBillName.Name = "lblBillName"
        Me.lblBillName.Size = New System.Drawing.Size(192, 16)
        Me.lblBillName.TabIndex = 134
        Me.lblBillName.Text = "Billing To Name"
        '
        'txtCustBillName
        '
        Me.txtCustBillName.Location = New System.Drawing.Point(6, 39)
        Me.txtCustBillName.Multiline = True
        Me.txtCustBillName.Name = "txtCustBillName"
        Me.txtCustBillName.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillName.TabIndex = 4
        '
        'txtCustBillAddr2
        '
        Me.txtCustBillAddr2.Location = New System.Drawing.Point(6, 103)
        Me.txtCustBillAddr2.Multiline = True
        Me.txtCustBillAddr2.Name = "txtCustBillAddr2"
        Me.txtCustBillAddr2.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillAddr2.TabIndex = 6
        '
        'lblPostal
        '
        Me.lblPostal.Location = New System.Drawing.Point(228, 132)
        Me.lblPostal.Name = "lblPostal"
        Me.lblPostal.Size = New System.Drawing.Size(88, 16)
        Me.lblPostal.TabIndex = 131
        Me.lblPostal.Text = "Postal"
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(166, 132)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(40, 16)
        Me.lblState.TabIndex = 130
        Me.lblState.Text = "State"
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(6, 132)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(96, 16)
        Me.lblCity.TabIndex = 129
        Me.lblCity.Text = "City"
        '
        'lblBillAddress
        '
        Me.lblBillAddress.Location = New System.Drawing.Point(6, 65)
        Me.lblBillAddress.Name = "lblBillAddress"
        Me.lblBillAddress.Size = New System.Drawing.Size(192, 16)
        Me.lblBillAddress.TabIndex = 128
        Me.lblBillAddress.Text = "Billing Address"
        '
        'txtCustBillPostal
        '
        Me.txtCustBillPostal.Location = New System.Drawing.Point(228, 148)
        Me.txtCustBillPostal.Name = "txtCustBillPostal"
        Me.txtCustBillPostal.Size = New System.Drawing.Size(88, 23)
        Me.txtCustBillPostal.TabIndex = 9
        '
        'txtCustBillState
        '
        Me.txtCustBillState.Location = New System.Drawing.Point(166, 148)
        Me.txtCustBillState.Name = "txtCustBillState"
        Me.txtCustBillState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustBillState.TabIndex = 8
        '
        'txtCustBillCity
        '
        Me.txtCustBillCity.Location = New System.Drawing.Point(6, 148)
        Me.txtCustBillCity.Name = "txtCustBillCity"
        Me.txtCustBillCity.Size = New System.Drawing.Size(154, 23)
        Me.txtCustBillCity.TabIndex = 7
        '
        'txtCustBillAddr1
        '
        Me.txtCustBillAddr1.Location = New System.Drawing.Point(6, 81)
        Me.txtCustBillAddr1.Multiline = True
        Me.txtCustBillAddr1.Name = "txtCustBillAddr1"
        Me.txtCustBillAddr1.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillAddr1.TabIndex = 5
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Location = New System.Drawing.Point(7, 44)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(305, 17)
        Me.lblCompanyName.TabIndex = 112
        Me.lblCompanyName.Text = "Customer Name"
        '
        'txtCustConName
        '
        Me.txtCustConName.Location = New System.Drawing.Point(8, 62)
        Me.txtCustConName.Name = "txtCustConName"
        Me.txtCustConName.Size = New System.Drawing.Size(304, 23)
        Me.txtCustConName.TabIndex = 1
        '
        'utpcShipTo
        '
        Me.utpcShipTo.Controls.Add(Me.txtShipCosts)
        Me.utpcShipTo.Controls.Add(Me.lblShipCosts)
        Me.utpcShipTo.Controls.Add(Me.lblShipOther)
        Me.utpcShipTo.Controls.Add(Me.txtShipOther)
        Me.utpcShipTo.Controls.Add(Me.cboShipBy)
        Me.utpcShipTo.Controls.Add(Me.lblShipBy)
        Me.utpcShipTo.Controls.Add(Me.chkShipSameBill)
        Me.utpcShipTo.Controls.Add(Me.ugbShipToInformation)
        Me.utpcShipTo.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcShipTo.Name = "utpcShipTo"
        Me.utpcShipTo.Padding = New System.Windows.Forms.Padding(5)
        Me.utpcShipTo.Size = New System.Drawing.Size(767, 276)
        '
        'txtShipCosts
        '
        Me.txtShipCosts.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtShipCosts.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.txtShipCosts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCosts.Location = New System.Drawing.Point(450, 152)
        Me.txtShipCosts.Margin = New System.Windows.Forms.Padding(0)
        Me.txtShipCosts.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtShipCosts.MaskInput = "{currency:-9.2}"
        Me.txtShipCosts.Name = "txtShipCosts"
        Me.txtShipCosts.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtShipCosts.Size = New System.Drawing.Size(178, 22)
        Me.txtShipCosts.TabIndex = 3
        '
        'lblShipCosts
        '
        Me.lblShipCosts.Location = New System.Drawing.Point(447, 133)
        Me.lblShipCosts.Name = "lblShipCosts"
        Me.lblShipCosts.Size = New System.Drawing.Size(96, 16)
        Me.lblShipCosts.TabIndex = 128
        Me.lblShipCosts.Text = "Ship Costs"
        '
        'lblShipOther
        '
        Me.lblShipOther.Location = New System.Drawing.Point(447, 83)
        Me.lblShipOther.Name = "lblShipOther"
        Me.lblShipOther.Size = New System.Drawing.Size(96, 16)
        Me.lblShipOther.TabIndex = 126
        Me.lblShipOther.Text = "Ship Other"
        '
        'txtShipOther
        '
        Me.txtShipOther.Location = New System.Drawing.Point(450, 102)
        Me.txtShipOther.Name = "txtShipOther"
        Me.txtShipOther.Size = New System.Drawing.Size(178, 23)
        Me.txtShipOther.TabIndex = 2
        '
        'cboShipBy
        '
        Me.cboShipBy.DisplayMember = "Option_Name"
        Me.cboShipBy.Location = New System.Drawing.Point(450, 54)
        Me.cboShipBy.Name = "cboShipBy"
        Me.cboShipBy.Size = New System.Drawing.Size(178, 23)
        Me.cboShipBy.TabIndex = 1
        Me.cboShipBy.ValueMember = "Ship_ID"
        '
        'lblShipBy
        '
        Me.lblShipBy.AutoSize = True
        Me.lblShipBy.Location = New System.Drawing.Point(447, 38)
        Me.lblShipBy.Name = "lblShipBy"
        Me.lblShipBy.Size = New System.Drawing.Size(50, 13)
        Me.lblShipBy.TabIndex = 124
        Me.lblShipBy.Text = "Ship By"
        '
        'chkShipSameBill
        '
        Me.chkShipSameBill.AutoSize = True
        Me.chkShipSameBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShipSameBill.Location = New System.Drawing.Point(150, 8)
        Me.chkShipSameBill.Name = "chkShipSameBill"
        Me.chkShipSameBill.Size = New System.Drawing.Size(181, 17)
        Me.chkShipSameBill.TabIndex = 0
        Me.chkShipSameBill.Text = "Same as Bill To Information"
        Me.chkShipSameBill.UseVisualStyleBackColor = True
        '
        'ugbShipToInformation
        '
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Me.ugbShipToInformation.Appearance = Appearance81
        Me.ugbShipToInformation.Controls.Add(Me.lblShipCountry)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToCountry)
        Me.ugbShipToInformation.Controls.Add(Me.lblShipToName)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToName)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToAddress2)
        Me.ugbShipToInformation.Controls.Add(Me.lblShipPostal)
        Me.ugbShipToInformation.Controls.Add(Me.lblShipState)
        Me.ugbShipToInformation.Controls.Add(Me.lblShipCity)
        Me.ugbShipToInformation.Controls.Add(Me.lblShipAddress)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToPostal)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToState)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToCity)
        Me.ugbShipToInformation.Controls.Add(Me.txtCustShipToAddress1)
        Me.ugbShipToInformation.Location = New System.Drawing.Point(13, 18)
        Me.ugbShipToInformation.Name = "ugbShipToInformation"
        Me.ugbShipToInformation.Size = New System.Drawing.Size(431, 217)
        Me.ugbShipToInformation.TabIndex = 1
        Me.ugbShipToInformation.Text = "Ship To Information"
        '
        'lblShipCountry
        '
        Me.lblShipCountry.Location = New System.Drawing.Point(6, 178)
        Me.lblShipCountry.Name = "lblShipCountry"
        Me.lblShipCountry.Size = New System.Drawing.Size(192, 16)
        Me.lblShipCountry.TabIndex = 140
        Me.lblShipCountry.Text = "Country"
        '
        'txtCustShipToCountry
        '
        Me.txtCustShipToCountry.Location = New System.Drawing.Point(6, 194)
        Me.txtCustShipToCountry.Multiline = True
        Me.txtCustShipToCountry.Name = "txtCustShipToCountry"
        Me.txtCustShipToCountry.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToCountry.TabIndex = 139
        '
        'lblShipToName
        '
        Me.lblShipToName.Location = New System.Drawing.Point(6, 29)
        Me.lblShipToName.Name = "lblShipToName"
        Me.lblShipToName.Size = New System.Drawing.Size(192, 16)
        Me.lblShipToName.TabIndex = 134
        Me.lblShipToName.Text = "Ship To Name"
        '
        'txtCustShipToName
        '
        Me.txtCustShipToName.Location = New System.Drawing.Point(6, 45)
        Me.txtCustShipToName.Multiline = True
        Me.txtCustShipToName.Name = "txtCustShipToName"
        Me.txtCustShipToName.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToName.TabIndex = 0
        '
        'txtCustShipToAddress2
        '
        Me.txtCustShipToAddress2.Location = New System.Drawing.Point(6, 109)
        Me.txtCustShipToAddress2.Multiline = True
        Me.txtCustShipToAddress2.Name = "txtCustShipToAddress2"
        Me.txtCustShipToAddress2.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToAddress2.TabIndex = 2
        '
        'lblShipPostal
        '
        Me.lblShipPostal.Location = New System.Drawing.Point(332, 136)
        Me.lblShipPostal.Name = "lblShipPostal"
        Me.lblShipPostal.Size = New System.Drawing.Size(88, 16)
        Me.lblShipPostal.TabIndex = 131
        Me.lblShipPostal.Text = "Postal"
        '
        'lblShipState
        '
        Me.lblShipState.Location = New System.Drawing.Point(270, 136)
        Me.lblShipState.Name = "lblShipState"
        Me.lblShipState.Size = New System.Drawing.Size(40, 16)
        Me.lblShipState.TabIndex = 130
        Me.lblShipState.Text = "State"
        '
        'lblShipCity
        '
        Me.lblShipCity.Location = New System.Drawing.Point(6, 136)
        Me.lblShipCity.Name = "lblShipCity"
        Me.lblShipCity.Size = New System.Drawing.Size(96, 16)
        Me.lblShipCity.TabIndex = 129
        Me.lblShipCity.Text = "City"
        '
        'lblShipAddress
        '
        Me.lblShipAddress.Location = New System.Drawing.Point(6, 71)
        Me.lblShipAddress.Name = "lblShipAddress"
        Me.lblShipAddress.Size = New System.Drawing.Size(192, 16)
        Me.lblShipAddress.TabIndex = 128
        Me.lblShipAddress.Text = "Ship Address"
        '
        'txtCustShipToPostal
        '
        Me.txtCustShipToPostal.Location = New System.Drawing.Point(332, 152)
        Me.txtCustShipToPostal.Name = "txtCustShipToPostal"
        Me.txtCustShipToPostal.Size = New System.Drawing.Size(88, 23)
        Me.txtCustShipToPostal.TabIndex = 5
        '
        'txtCustShipToState
        '
        Me.txtCustShipToState.Location = New System.Drawing.Point(270, 152)
        Me.txtCustShipToState.Name = "txtCustShipToState"
        Me.txtCustShipToState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustShipToState.TabIndex = 4
        '
        'txtCustShipToCity
        '
        Me.txtCustShipToCity.Location = New System.Drawing.Point(6, 152)
        Me.txtCustShipToCity.Name = "txtCustShipToCity"
        Me.txtCustShipToCity.Size = New System.Drawing.Size(258, 23)
        Me.txtCustShipToCity.TabIndex = 3
        '
        'txtCustShipToAddress1
        '
        Me.txtCustShipToAddress1.Location = New System.Drawing.Point(6, 87)
        Me.txtCustShipToAddress1.Multiline = True
        Me.txtCustShipToAddress1.Name = "txtCustShipToAddress1"
        Me.txtCustShipToAddress1.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToAddress1.TabIndex = 1
        '
        'utpcSettingsOther
        '
        Me.utpcSettingsOther.Controls.Add(Me.ugbCreditNoteSettings)
        Me.utpcSettingsOther.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcSettingsOther.Name = "utpcSettingsOther"
        Me.utpcSettingsOther.Size = New System.Drawing.Size(767, 276)
        '
        'ugbCreditNoteSettings
        '
        Appearance82.BackColor = System.Drawing.Color.Transparent
        Appearance82.FontData.BoldAsString = "True"
        Me.ugbCreditNoteSettings.Appearance = Appearance82
        Me.ugbCreditNoteSettings.Controls.Add(Me.txtTax2)
        Me.ugbCreditNoteSettings.Controls.Add(Me.txtTax1)
        Me.ugbCreditNoteSettings.Controls.Add(Me.lblTax1Percent)
        Me.ugbCreditNoteSettings.Controls.Add(Me.lblTax2Percent)
        Me.ugbCreditNoteSettings.Controls.Add(Me.lblCreditNoteTax2)
        Me.ugbCreditNoteSettings.Controls.Add(Me.lblCreditNoteTax1)
        Me.ugbCreditNoteSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugbCreditNoteSettings.Location = New System.Drawing.Point(15, 10)
        Me.ugbCreditNoteSettings.Name = "ugbCreditNoteSettings"
        Me.ugbCreditNoteSettings.Size = New System.Drawing.Size(360, 250)
        Me.ugbCreditNoteSettings.TabIndex = 0
        Me.ugbCreditNoteSettings.Text = "Credit Note Settings"
        '
        'txtTax2
        '
        Appearance79.FontData.SizeInPoints = 9.0!
        Me.txtTax2.Appearance = Appearance79
        Me.txtTax2.Location = New System.Drawing.Point(80, 36)
        Me.txtTax2.MaskInput = "{LOC}nn.nnnn"
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.NullText = "0"
        Me.txtTax2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtTax2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTax2.Size = New System.Drawing.Size(42, 23)
        Me.txtTax2.TabIndex = 124
        '
        'txtTax1
        '
        Appearance83.FontData.SizeInPoints = 9.0!
        Me.txtTax1.Appearance = Appearance83
        Me.txtTax1.Location = New System.Drawing.Point(15, 36)
        Me.txtTax1.MaskInput = "{LOC}nn.nnnn"
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.NullText = "0"
        Me.txtTax1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtTax1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTax1.Size = New System.Drawing.Size(42, 23)
        Me.txtTax1.TabIndex = 123
        '
        'lblTax1Percent
        '
        Me.lblTax1Percent.AutoSize = True
        Me.lblTax1Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax1Percent.Location = New System.Drawing.Point(125, 40)
        Me.lblTax1Percent.Name = "lblTax1Percent"
        Me.lblTax1Percent.Size = New System.Drawing.Size(16, 13)
        Me.lblTax1Percent.TabIndex = 100
        Me.lblTax1Percent.Text = "%"
        '
        'lblTax2Percent
        '
        Me.lblTax2Percent.AutoSize = True
        Me.lblTax2Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax2Percent.Location = New System.Drawing.Point(59, 40)
        Me.lblTax2Percent.Name = "lblTax2Percent"
        Me.lblTax2Percent.Size = New System.Drawing.Size(16, 13)
        Me.lblTax2Percent.TabIndex = 99
        Me.lblTax2Percent.Text = "%"
        '
        'lblCreditNoteTax2
        '
        Me.lblCreditNoteTax2.AutoSize = True
        Me.lblCreditNoteTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditNoteTax2.Location = New System.Drawing.Point(83, 20)
        Me.lblCreditNoteTax2.Name = "lblCreditNoteTax2"
        Me.lblCreditNoteTax2.Size = New System.Drawing.Size(39, 13)
        Me.lblCreditNoteTax2.TabIndex = 8
        Me.lblCreditNoteTax2.Text = "Tax 2"
        '
        'lblCreditNoteTax1
        '
        Me.lblCreditNoteTax1.AutoSize = True
        Me.lblCreditNoteTax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditNoteTax1.Location = New System.Drawing.Point(18, 20)
        Me.lblCreditNoteTax1.Name = "lblCreditNoteTax1"
        Me.lblCreditNoteTax1.Size = New System.Drawing.Size(28, 13)
        Me.lblCreditNoteTax1.TabIndex = 7
        Me.lblCreditNoteTax1.Text = "Tax"
        '
        'pnRight
        '
        Me.pnRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnRight.Controls.Add(Me.pnCreditNoteStatus)
        Me.pnRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnRight.Location = New System.Drawing.Point(779, 98)
        Me.pnRight.Name = "pnRight"
        Me.pnRight.Padding = New System.Windows.Forms.Padding(3)
        Me.pnRight.Size = New System.Drawing.Size(155, 604)
        Me.pnRight.TabIndex = 100
        '
        'pnCreditNoteStatus
        '
        Me.pnCreditNoteStatus.BackColor = System.Drawing.SystemColors.Control
        Me.pnCreditNoteStatus.Controls.Add(Me.lblBalance)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblPayments)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblTotal)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblShipping)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblTax2)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblTax)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblSubTotal)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblTax2Text)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblBalanceText)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblPaymentsText)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblTotalText)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblShippingText)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblTaxText)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblSubTotalText)
        Me.pnCreditNoteStatus.Controls.Add(Me.dtCreditNoteDate)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblCreditNoteDate)
        Me.pnCreditNoteStatus.Controls.Add(Me.txtCreditNoteNumber)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblCreditNoteNumber)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblStatus)
        Me.pnCreditNoteStatus.Controls.Add(Me.lblStatusText)
        Me.pnCreditNoteStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCreditNoteStatus.Location = New System.Drawing.Point(3, 3)
        Me.pnCreditNoteStatus.Name = "pnCreditNoteStatus"
        Me.pnCreditNoteStatus.Size = New System.Drawing.Size(147, 596)
        Me.pnCreditNoteStatus.TabIndex = 102
        '
        'lblBalance
        '
        Me.lblBalance.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(21, 376)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.TabIndex = 160
        '
        'lblPayments
        '
        Me.lblPayments.Location = New System.Drawing.Point(58, 323)
        Me.lblPayments.Name = "lblPayments"
        Me.lblPayments.Size = New System.Drawing.Size(80, 17)
        Me.lblPayments.TabIndex = 159
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(58, 307)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblTotal.TabIndex = 158
        '
        'lblShipping
        '
        Me.lblShipping.Location = New System.Drawing.Point(58, 291)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.Size = New System.Drawing.Size(80, 17)
        Me.lblShipping.TabIndex = 157
        '
        'lblTax2
        '
        Me.lblTax2.Location = New System.Drawing.Point(58, 275)
        Me.lblTax2.Name = "lblTax2"
        Me.lblTax2.Size = New System.Drawing.Size(80, 17)
        Me.lblTax2.TabIndex = 156
        '
        'lblTax
        '
        Me.lblTax.Location = New System.Drawing.Point(58, 259)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(80, 17)
        Me.lblTax.TabIndex = 155
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Location = New System.Drawing.Point(58, 243)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblSubTotal.TabIndex = 154
        '
        'lblTax2Text
        '
        Me.lblTax2Text.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax2Text.ForeColor = System.Drawing.Color.Black
        Me.lblTax2Text.Location = New System.Drawing.Point(5, 277)
        Me.lblTax2Text.Name = "lblTax2Text"
        Me.lblTax2Text.Size = New System.Drawing.Size(60, 16)
        Me.lblTax2Text.TabIndex = 153
        Me.lblTax2Text.Text = "Tax 2"
        '
        'lblBalanceText
        '
        Me.lblBalanceText.BackColor = System.Drawing.Color.Transparent
        Me.lblBalanceText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceText.ForeColor = System.Drawing.Color.Black
        Me.lblBalanceText.Location = New System.Drawing.Point(8, 357)
        Me.lblBalanceText.Name = "lblBalanceText"
        Me.lblBalanceText.Size = New System.Drawing.Size(130, 16)
        Me.lblBalanceText.TabIndex = 151
        Me.lblBalanceText.Text = "Balance"
        Me.lblBalanceText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPaymentsText
        '
        Me.lblPaymentsText.BackColor = System.Drawing.Color.Transparent
        Me.lblPaymentsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentsText.ForeColor = System.Drawing.Color.Black
        Me.lblPaymentsText.Location = New System.Drawing.Point(5, 325)
        Me.lblPaymentsText.Name = "lblPaymentsText"
        Me.lblPaymentsText.Size = New System.Drawing.Size(60, 16)
        Me.lblPaymentsText.TabIndex = 149
        Me.lblPaymentsText.Text = "Payments"
        '
        'lblTotalText
        '
        Me.lblTotalText.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalText.ForeColor = System.Drawing.Color.Black
        Me.lblTotalText.Location = New System.Drawing.Point(5, 309)
        Me.lblTotalText.Name = "lblTotalText"
        Me.lblTotalText.Size = New System.Drawing.Size(60, 16)
        Me.lblTotalText.TabIndex = 147
        Me.lblTotalText.Text = "Total"
        '
        'lblShippingText
        '
        Me.lblShippingText.BackColor = System.Drawing.Color.Transparent
        Me.lblShippingText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShippingText.ForeColor = System.Drawing.Color.Black
        Me.lblShippingText.Location = New System.Drawing.Point(5, 293)
        Me.lblShippingText.Name = "lblShippingText"
        Me.lblShippingText.Size = New System.Drawing.Size(60, 16)
        Me.lblShippingText.TabIndex = 145
        Me.lblShippingText.Text = "Shipping"
        '
        'lblTaxText
        '
        Me.lblTaxText.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxText.ForeColor = System.Drawing.Color.Black
        Me.lblTaxText.Location = New System.Drawing.Point(5, 261)
        Me.lblTaxText.Name = "lblTaxText"
        Me.lblTaxText.Size = New System.Drawing.Size(60, 16)
        Me.lblTaxText.TabIndex = 143
        Me.lblTaxText.Text = "Tax"
        '
        'lblSubTotalText
        '
        Me.lblSubTotalText.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotalText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotalText.ForeColor = System.Drawing.Color.Black
        Me.lblSubTotalText.Location = New System.Drawing.Point(5, 245)
        Me.lblSubTotalText.Name = "lblSubTotalText"
        Me.lblSubTotalText.Size = New System.Drawing.Size(60, 16)
        Me.lblSubTotalText.TabIndex = 141
        Me.lblSubTotalText.Text = "Sub Total"
        '
        'dtCreditNoteDate
        '
        Me.dtCreditNoteDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtCreditNoteDate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.dtCreditNoteDate.DateButtons.Add(DateButton13)
        Me.dtCreditNoteDate.Location = New System.Drawing.Point(6, 126)
        Me.dtCreditNoteDate.Name = "dtCreditNoteDate"
        Me.dtCreditNoteDate.NonAutoSizeHeight = 21
        Me.dtCreditNoteDate.Size = New System.Drawing.Size(132, 21)
        Me.dtCreditNoteDate.TabIndex = 137
        Me.dtCreditNoteDate.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        '
        'lblCreditNoteDate
        '
        Me.lblCreditNoteDate.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditNoteDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditNoteDate.ForeColor = System.Drawing.Color.Black
        Me.lblCreditNoteDate.Location = New System.Drawing.Point(3, 107)
        Me.lblCreditNoteDate.Name = "lblCreditNoteDate"
        Me.lblCreditNoteDate.Size = New System.Drawing.Size(96, 16)
        Me.lblCreditNoteDate.TabIndex = 136
        Me.lblCreditNoteDate.Text = "Credit Note Date"
        '
        'txtCreditNoteNumber
        '
        Me.txtCreditNoteNumber.BackColor = System.Drawing.Color.White
        Me.txtCreditNoteNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditNoteNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditNoteNumber.Location = New System.Drawing.Point(6, 77)
        Me.txtCreditNoteNumber.Name = "txtCreditNoteNumber"
        Me.txtCreditNoteNumber.Size = New System.Drawing.Size(132, 23)
        Me.txtCreditNoteNumber.TabIndex = 135
        '
        'lblCreditNoteNumber
        '
        Me.lblCreditNoteNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditNoteNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditNoteNumber.ForeColor = System.Drawing.Color.Black
        Me.lblCreditNoteNumber.Location = New System.Drawing.Point(3, 58)
        Me.lblCreditNoteNumber.Name = "lblCreditNoteNumber"
        Me.lblCreditNoteNumber.Size = New System.Drawing.Size(96, 16)
        Me.lblCreditNoteNumber.TabIndex = 134
        Me.lblCreditNoteNumber.Text = "Credit Note #"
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
        'lblStatusText
        '
        Me.lblStatusText.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusText.ForeColor = System.Drawing.Color.Black
        Me.lblStatusText.Location = New System.Drawing.Point(3, 10)
        Me.lblStatusText.Name = "lblStatusText"
        Me.lblStatusText.Size = New System.Drawing.Size(96, 16)
        Me.lblStatusText.TabIndex = 132
        Me.lblStatusText.Text = "Status"
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.rcCreditNoteMenu)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(934, 98)
        Me.pnTop.TabIndex = 0
        '
        'rcCreditNoteMenu
        '
        Me.rcCreditNoteMenu.ApplicationButtonText = Nothing
        '
        '
        '
        Me.rcCreditNoteMenu.ExpandCollapseItem.Id = 0
        Me.rcCreditNoteMenu.ExpandCollapseItem.Name = ""
        Me.rcCreditNoteMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcCreditNoteMenu.ExpandCollapseItem, Me.btnUpdateCreditNote, Me.btnReload, Me.btnPrintCreditNote, Me.btnEmailCreditNote, Me.btnVoidCreditNote, Me.btnPayOut, Me.btnItemAdd, Me.btnCreditNoteClose, Me.btnDiscount, Me.btnCustomerView, Me.btnCustomerStatement})
        Me.rcCreditNoteMenu.Location = New System.Drawing.Point(0, 0)
        Me.rcCreditNoteMenu.MaxItemId = 13
        Me.rcCreditNoteMenu.Name = "rcCreditNoteMenu"
        Me.rcCreditNoteMenu.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpCreditNoteMenu})
        Me.rcCreditNoteMenu.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.rcCreditNoteMenu.Size = New System.Drawing.Size(934, 98)
        Me.rcCreditNoteMenu.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'rpCreditNoteMenu
        '
        Me.rpCreditNoteMenu.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgCreditNoteOptions, Me.rpgCreditNoteItems, Me.rpgCustomerOptions, Me.rpgClose})
        '
        'rpgCreditNoteOptions
        '
        Me.rpgCreditNoteOptions.ItemLinks.Add(Me.btnUpdateCreditNote)
        Me.rpgCreditNoteOptions.ItemLinks.Add(Me.btnReload)
        Me.rpgCreditNoteOptions.ItemLinks.Add(Me.btnPrintCreditNote)
        Me.rpgCreditNoteOptions.ItemLinks.Add(Me.btnEmailCreditNote)
        Me.rpgCreditNoteOptions.ItemLinks.Add(Me.btnVoidCreditNote)
        Me.rpgCreditNoteOptions.ItemLinks.Add(Me.btnPayOut)
        Me.rpgCreditNoteOptions.Text = "Credit Note Options"
        '
        'rpgCreditNoteItems
        '
        Me.rpgCreditNoteItems.ItemLinks.Add(Me.btnItemAdd)
        Me.rpgCreditNoteItems.ItemLinks.Add(Me.btnDiscount)
        Me.rpgCreditNoteItems.Text = "Credit Note Items"
        '
        'rpgCustomerOptions
        '
        Me.rpgCustomerOptions.ItemLinks.Add(Me.btnCustomerView)
        Me.rpgCustomerOptions.ItemLinks.Add(Me.btnCustomerStatement)
        Me.rpgCustomerOptions.Text = "Customer Options"
        '
        'rpgClose
        '
        Me.rpgClose.ItemLinks.Add(Me.btnCreditNoteClose)
        Me.rpgClose.Text = "Close"
        '
        'btnUpdateCreditNote
        '
        Me.btnUpdateCreditNote.Caption = "Add / Update Credit Note"
        Me.btnUpdateCreditNote.Id = 1
        Me.btnUpdateCreditNote.LargeGlyph = My.Resources.Resources.folder
        Me.btnUpdateCreditNote.Name = "btnUpdateCreditNote"
        '
        'btnReload
        '
        Me.btnReload.Caption = "Reload Credit Note"
        Me.btnReload.Id = 2
        Me.btnReload.LargeGlyph = My.Resources.Resources.refresh
        Me.btnReload.Name = "btnReload"
        '
        'btnPrintCreditNote
        '
        Me.btnPrintCreditNote.Caption = "Print Credit Note"
        Me.btnPrintCreditNote.Id = 3
        Me.btnPrintCreditNote.LargeGlyph = My.Resources.Resources.printer
        Me.btnPrintCreditNote.Name = "btnPrintCreditNote"
        '
        'btnEmailCreditNote
        '
        Me.btnEmailCreditNote.Caption = "Email Credit Note"
        Me.btnEmailCreditNote.Id = 4
        Me.btnEmailCreditNote.LargeGlyph = My.Resources.Resources.email
        Me.btnEmailCreditNote.Name = "btnEmailCreditNote"
        '
        'btnVoidCreditNote
        '
        Me.btnVoidCreditNote.Caption = "Void Credit Note"
        Me.btnVoidCreditNote.Id = 5
        Me.btnVoidCreditNote.LargeGlyph = My.Resources.Resources.recycle_bin
        Me.btnVoidCreditNote.Name = "btnVoidCreditNote"
        '
        'btnPayOut
        '
        Me.btnPayOut.Caption = "Pay Out Credit Note"
        Me.btnPayOut.Id = 6
        Me.btnPayOut.LargeGlyph = My.Resources.Resources.bar_chart_add
        Me.btnPayOut.Name = "btnPayOut"
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Caption = "Add Item"
        Me.btnItemAdd.Id = 7
        Me.btnItemAdd.LargeGlyph = My.Resources.Resources.folder_add
        Me.btnItemAdd.Name = "btnItemAdd"
        '
        'btnDiscount
        '
        Me.btnDiscount.Caption = "Add Discount"
        Me.btnDiscount.Id = 8
        Me.btnDiscount.LargeGlyph = My.Resources.Resources.calculator
        Me.btnDiscount.Name = "btnDiscount"
        '
        'btnCustomerView
        '
        Me.btnCustomerView.Caption = "View Customer"
        Me.btnCustomerView.Id = 9
        Me.btnCustomerView.LargeGlyph = My.Resources.Resources.profile
        Me.btnCustomerView.Name = "btnCustomerView"
        '
        'btnCustomerStatement
        '
        Me.btnCustomerStatement.Caption = "Customer Statement"
        Me.btnCustomerStatement.Id = 10
        Me.btnCustomerStatement.LargeGlyph = My.Resources.Resources.printer
        Me.btnCustomerStatement.Name = "btnCustomerStatement"
        '
        'btnCreditNoteClose
        '
        Me.btnCreditNoteClose.Caption = "Close"
        Me.btnCreditNoteClose.Id = 11
        Me.btnCreditNoteClose.LargeGlyph = My.Resources.Resources._exit
        Me.btnCreditNoteClose.Name = "btnCreditNoteClose"
        '
        'frmCreditNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 702)
        Me.Controls.Add(Me.pnCreditNoteDetails)
        Me.Name = "frmCreditNote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Credit Note Detail"
        Me.utpcCustomerInfo.ResumeLayout(False)
        Me.utpcCustomerInfo.PerformLayout()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucItemsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBillToInformation.ResumeLayout(False)
        Me.ugbBillToInformation.PerformLayout()
        Me.utpcShipTo.ResumeLayout(False)
        Me.utpcShipTo.PerformLayout()
        CType(Me.txtShipCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShipBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbShipToInformation.ResumeLayout(False)
        Me.ugbShipToInformation.PerformLayout()
        Me.utpcSettingsOther.ResumeLayout(False)
        CType(Me.ugbCreditNoteSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbCreditNoteSettings.ResumeLayout(False)
        Me.ugbCreditNoteSettings.PerformLayout()
        CType(Me.txtTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcItems.ResumeLayout(False)
        Me.pnCustomerCreditNoteItems.ResumeLayout(False)
        Me.pnItems.ResumeLayout(False)
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnItemsTop.ResumeLayout(False)
        Me.pnItemsTop.PerformLayout()
        Me.pnCreditNoteItemsLeft.ResumeLayout(False)
        Me.pnCreditNoteItemsLeft.PerformLayout()
        Me.tsCreditNoteItemOptions.ResumeLayout(False)
        Me.tsCreditNoteItemOptions.PerformLayout()
        Me.utcAmountUsed.ResumeLayout(False)
        Me.pnAmountUsed.ResumeLayout(False)
        CType(Me.ugAmountUsed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcNotes.ResumeLayout(False)
        Me.pnRight.ResumeLayout(False)
        Me.pnCreditNoteStatus.ResumeLayout(False)
        Me.pnCreditNoteStatus.PerformLayout()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtCreditNoteDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCreditNoteDetails.ResumeLayout(False)
        Me.pnMain.ResumeLayout(False)
        Me.pnMainBottom.ResumeLayout(False)
        CType(Me.utcMainBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMainTop.ResumeLayout(False)
        Me.pnTop.ResumeLayout(False)
        CType(Me.rcCreditNoteMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
