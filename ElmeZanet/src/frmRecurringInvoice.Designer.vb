Partial Class frmRecurringInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim umDateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim umDateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEditInvoiceItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDeleteInvoiceItem = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.utcNotes = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtNotes = New System.Windows.Forms.RichTextBox
        Me.utcCustomerInfo = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCustomer_Email = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdTestEmail = New System.Windows.Forms.Button
        Me.ugAllCustomers = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.cboInvoiceTemplate = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.ugbBillToInformation = New Infragistics.Win.Misc.UltraGroupBox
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
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPONumber = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtTax2 = New System.Windows.Forms.TextBox
        Me.txtTax1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboPaymentTerms = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label9 = New System.Windows.Forms.Label
        Me.utcRecurring = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtRecurDaysBefore = New System.Windows.Forms.TextBox
        Me.chkRecurTilVoid = New System.Windows.Forms.CheckBox
        Me.dtLastInvoice = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.dtNextInvoice = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cboRecurType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.pnInvoiceHeader = New System.Windows.Forms.Panel
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnUpdateInvoice = New DevExpress.XtraBars.BarButtonItem
        Me.btnReload = New DevExpress.XtraBars.BarButtonItem
        Me.btnItemAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnInvoiceClose = New DevExpress.XtraBars.BarButtonItem
        Me.btnDiscount = New DevExpress.XtraBars.BarButtonItem
        Me.rpRecurring = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.pnRight = New System.Windows.Forms.Panel
        Me.pnInvoiceStatus = New System.Windows.Forms.Panel
        Me.lblTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblShipping = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTax2 = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblTax = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.lblSubTotal = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnMainBottom = New System.Windows.Forms.Panel
        Me.utcRecurringInvoices = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnCustomerInfoTabs = New System.Windows.Forms.Panel
        Me.utcCustomers = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.utcItems.SuspendLayout()
        Me.pnCustomerInvoices.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnInvoiceItemsLeft.SuspendLayout()
        Me.tsInvoiceOptions.SuspendLayout()
        Me.utcNotes.SuspendLayout()
        Me.utcCustomerInfo.SuspendLayout()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvoiceTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBillToInformation.SuspendLayout()
        Me.utcShipTo.SuspendLayout()
        CType(Me.txtShipCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShipBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbShipToInformation.SuspendLayout()
        Me.utcInvoiceSettings.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcRecurring.SuspendLayout()
        CType(Me.dtLastInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNextInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRecurType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnInvoiceHeader.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRight.SuspendLayout()
        Me.pnInvoiceStatus.SuspendLayout()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnMainBottom.SuspendLayout()
        CType(Me.utcRecurringInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcRecurringInvoices.SuspendLayout()
        Me.pnCustomerInfoTabs.SuspendLayout()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcCustomers.SuspendLayout()
        Me.SuspendLayout()
        '
        'utcItems
        '
        Me.utcItems.Controls.Add(Me.pnCustomerInvoices)
        Me.utcItems.Controls.Add(Me.pnInvoiceItemsLeft)
        Me.utcItems.Location = New System.Drawing.Point(1, 38)
        Me.utcItems.Name = "utcItems"
        Me.utcItems.Padding = New System.Windows.Forms.Padding(5)
        Me.utcItems.Size = New System.Drawing.Size(775, 254)
        '
        'pnCustomerInvoices
        '
        Me.pnCustomerInvoices.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInvoices.Controls.Add(Me.Panel2)
        Me.pnCustomerInvoices.Controls.Add(Me.Panel1)
        Me.pnCustomerInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCustomerInvoices.Location = New System.Drawing.Point(80, 5)
        Me.pnCustomerInvoices.Name = "pnCustomerInvoices"
        Me.pnCustomerInvoices.Size = New System.Drawing.Size(690, 244)
        Me.pnCustomerInvoices.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ugItems)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(690, 209)
        Me.Panel2.TabIndex = 8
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
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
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
        Me.ugItems.Size = New System.Drawing.Size(690, 209)
        Me.ugItems.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtQuantity)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.lblContactLastName)
        Me.Panel1.Controls.Add(Me.txtProductSKU)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 35)
        Me.Panel1.TabIndex = 7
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
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(452, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 16)
        Me.Label27.TabIndex = 169
        Me.Label27.Text = "QTY"
        '
        'lblContactLastName
        '
        Me.lblContactLastName.BackColor = System.Drawing.Color.Transparent
        Me.lblContactLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactLastName.ForeColor = System.Drawing.Color.Black
        Me.lblContactLastName.Location = New System.Drawing.Point(146, 9)
        Me.lblContactLastName.Name = "lblContactLastName"
        Me.lblContactLastName.Size = New System.Drawing.Size(117, 16)
        Me.lblContactLastName.TabIndex = 153
        Me.lblContactLastName.Text = "Item SKU/Barcode"
        Me.lblContactLastName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 21)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Scan Items"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnInvoiceItemsLeft
        '
        Me.pnInvoiceItemsLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnInvoiceItemsLeft.Controls.Add(Me.tsInvoiceOptions)
        Me.pnInvoiceItemsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnInvoiceItemsLeft.Location = New System.Drawing.Point(5, 5)
        Me.pnInvoiceItemsLeft.Name = "pnInvoiceItemsLeft"
        Me.pnInvoiceItemsLeft.Size = New System.Drawing.Size(75, 244)
        Me.pnInvoiceItemsLeft.TabIndex = 6
        '
        'tsInvoiceOptions
        '
        Me.tsInvoiceOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsInvoiceOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsInvoiceOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsInvoiceOptions.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsInvoiceOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddInvoiceItem, Me.ToolStripSeparator11, Me.tsbEditInvoiceItem, Me.ToolStripSeparator7, Me.tsbDeleteInvoiceItem, Me.ToolStripSeparator8})
        Me.tsInvoiceOptions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsInvoiceOptions.Location = New System.Drawing.Point(0, 0)
        Me.tsInvoiceOptions.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsInvoiceOptions.Name = "tsInvoiceOptions"
        Me.tsInvoiceOptions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsInvoiceOptions.Size = New System.Drawing.Size(75, 244)
        Me.tsInvoiceOptions.TabIndex = 3
        Me.tsInvoiceOptions.Text = "tsInvoiceOptions"
        '
        'tsbAddInvoiceItem
        '
        Me.tsbAddInvoiceItem.Image = My.Resources.Resources.folder_add
        Me.tsbAddInvoiceItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddInvoiceItem.Name = "tsbAddInvoiceItem"
        Me.tsbAddInvoiceItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbAddInvoiceItem.Text = "Add New Item"
        Me.tsbAddInvoiceItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddInvoiceItem.ToolTipText = "Add New Item"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(73, 6)
        '
        'tsbEditInvoiceItem
        '
        Me.tsbEditInvoiceItem.Image = My.Resources.Resources.folder
        Me.tsbEditInvoiceItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditInvoiceItem.Name = "tsbEditInvoiceItem"
        Me.tsbEditInvoiceItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbEditInvoiceItem.Text = "Edit Item"
        Me.tsbEditInvoiceItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditInvoiceItem.ToolTipText = "Edit Item"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(73, 6)
        '
        'tsbDeleteInvoiceItem
        '
        Me.tsbDeleteInvoiceItem.Image = My.Resources.Resources.folder_remove
        Me.tsbDeleteInvoiceItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeleteInvoiceItem.Name = "tsbDeleteInvoiceItem"
        Me.tsbDeleteInvoiceItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbDeleteInvoiceItem.Text = "Delete Item"
        Me.tsbDeleteInvoiceItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDeleteInvoiceItem.ToolTipText = "Delete Item"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(73, 6)
        '
        'utcNotes
        '
        Me.utcNotes.Controls.Add(Me.txtNotes)
        Me.utcNotes.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcNotes.Name = "utcNotes"
        Me.utcNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.utcNotes.Size = New System.Drawing.Size(775, 230)
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 3)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(769, 224)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.Text = ""
        '
        'utcCustomerInfo
        '
        Me.utcCustomerInfo.Controls.Add(Me.Label2)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustomer_Email)
        Me.utcCustomerInfo.Controls.Add(Me.Button1)
        Me.utcCustomerInfo.Controls.Add(Me.cmdTestEmail)
        Me.utcCustomerInfo.Controls.Add(Me.ugAllCustomers)
        Me.utcCustomerInfo.Controls.Add(Me.cboInvoiceTemplate)
        Me.utcCustomerInfo.Controls.Add(Me.Label1)
        Me.utcCustomerInfo.Controls.Add(Me.ugbBillToInformation)
        Me.utcCustomerInfo.Controls.Add(Me.lblCompanyName)
        Me.utcCustomerInfo.Controls.Add(Me.txtCustConName)
        Me.utcCustomerInfo.Location = New System.Drawing.Point(1, 38)
        Me.utcCustomerInfo.Name = "utcCustomerInfo"
        Me.utcCustomerInfo.Padding = New System.Windows.Forms.Padding(5)
        Me.utcCustomerInfo.Size = New System.Drawing.Size(775, 232)
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "Contact Email"
        '
        'txtCustomer_Email
        '
        Me.txtCustomer_Email.BackColor = System.Drawing.Color.White
        Me.txtCustomer_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomer_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomer_Email.Location = New System.Drawing.Point(6, 140)
        Me.txtCustomer_Email.Name = "txtCustomer_Email"
        Me.txtCustomer_Email.Size = New System.Drawing.Size(304, 23)
        Me.txtCustomer_Email.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(180, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 35)
        Me.Button1.TabIndex = 118
        Me.Button1.Text = "View Statement"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdTestEmail
        '
        Me.cmdTestEmail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdTestEmail.Location = New System.Drawing.Point(6, 8)
        Me.cmdTestEmail.Name = "cmdTestEmail"
        Me.cmdTestEmail.Size = New System.Drawing.Size(130, 35)
        Me.cmdTestEmail.TabIndex = 117
        Me.cmdTestEmail.Text = "View Customer"
        Me.cmdTestEmail.UseVisualStyleBackColor = True
        '
        'ugAllCustomers
        '
        Me.ugAllCustomers.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugAllCustomers.CheckedListSettings.CheckStateMember = ""
        Me.ugAllCustomers.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ugAllCustomers.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugAllCustomers.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugAllCustomers.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugAllCustomers.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugAllCustomers.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.ugAllCustomers.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugAllCustomers.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugAllCustomers.DisplayLayout.Override.SelectedRowAppearance = Appearance7
        Me.ugAllCustomers.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugAllCustomers.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugAllCustomers.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.ugAllCustomers.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugAllCustomers.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugAllCustomers.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugAllCustomers.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugAllCustomers.DisplayMember = "Customer"
        Me.ugAllCustomers.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ugAllCustomers.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ugAllCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugAllCustomers.Location = New System.Drawing.Point(6, 49)
        Me.ugAllCustomers.Name = "ugAllCustomers"
        Me.ugAllCustomers.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.ugAllCustomers.Size = New System.Drawing.Size(304, 23)
        Me.ugAllCustomers.TabIndex = 0
        Me.ugAllCustomers.ValueMember = "Customer_ID"
        '
        'cboInvoiceTemplate
        '
        Me.cboInvoiceTemplate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboInvoiceTemplate.CheckedListSettings.CheckStateMember = ""
        Me.cboInvoiceTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboInvoiceTemplate.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboInvoiceTemplate.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboInvoiceTemplate.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboInvoiceTemplate.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboInvoiceTemplate.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboInvoiceTemplate.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboInvoiceTemplate.DisplayLayout.Override.RowSelectorAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboInvoiceTemplate.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboInvoiceTemplate.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboInvoiceTemplate.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboInvoiceTemplate.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboInvoiceTemplate.DisplayMember = "Template_Name"
        Me.cboInvoiceTemplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboInvoiceTemplate.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboInvoiceTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInvoiceTemplate.Location = New System.Drawing.Point(6, 188)
        Me.cboInvoiceTemplate.Name = "cboInvoiceTemplate"
        Me.cboInvoiceTemplate.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.cboInvoiceTemplate.Size = New System.Drawing.Size(304, 23)
        Me.cboInvoiceTemplate.TabIndex = 3
        Me.cboInvoiceTemplate.ValueMember = "Template_Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Email / Print Template"
        '
        'ugbBillToInformation
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.ugbBillToInformation.Appearance = Appearance24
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
        Me.ugbBillToInformation.Size = New System.Drawing.Size(327, 203)
        Me.ugbBillToInformation.TabIndex = 1
        Me.ugbBillToInformation.Text = "Bill To Information"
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
        Me.txtCustBillAddr2.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillAddr2.TabIndex = 2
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
        Me.txtCustBillAddr1.Size = New System.Drawing.Size(310, 23)
        Me.txtCustBillAddr1.TabIndex = 1
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyName.Location = New System.Drawing.Point(5, 76)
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
        Me.txtCustConName.Location = New System.Drawing.Point(6, 94)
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
        Me.utcShipTo.Size = New System.Drawing.Size(775, 232)
        '
        'txtShipCosts
        '
        Me.txtShipCosts.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtShipCosts.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button
        Me.txtShipCosts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShipCosts.Location = New System.Drawing.Point(450, 152)
        Me.txtShipCosts.Margin = New System.Windows.Forms.Padding(0)
        Me.txtShipCosts.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtShipCosts.Name = "txtShipCosts"
        Me.txtShipCosts.PromptChar = ChrW(32)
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
        Me.cboShipBy.CheckedListSettings.CheckStateMember = ""
        Me.cboShipBy.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10.BackColor = System.Drawing.Color.White
        Me.cboShipBy.DisplayLayout.Appearance = Appearance10
        Me.cboShipBy.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboShipBy.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboShipBy.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboShipBy.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.cboShipBy.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Me.cboShipBy.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboShipBy.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.Name = "Arial"
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.ForeColor = System.Drawing.Color.White
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboShipBy.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cboShipBy.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboShipBy.DisplayLayout.Override.RowSelectorAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboShipBy.DisplayLayout.Override.SelectedRowAppearance = Appearance14
        Me.cboShipBy.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboShipBy.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboShipBy.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboShipBy.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboShipBy.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboShipBy.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboShipBy.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboShipBy.DisplayMember = "Option_Name"
        Me.cboShipBy.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboShipBy.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboShipBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShipBy.Location = New System.Drawing.Point(450, 54)
        Me.cboShipBy.Name = "cboShipBy"
        Me.cboShipBy.PreferredDropDownSize = New System.Drawing.Size(0, 0)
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
        Me.chkShipSameBill.Location = New System.Drawing.Point(121, 9)
        Me.chkShipSameBill.Name = "chkShipSameBill"
        Me.chkShipSameBill.Size = New System.Drawing.Size(189, 17)
        Me.chkShipSameBill.TabIndex = 0
        Me.chkShipSameBill.Text = "Same as Bill To Information"
        Me.chkShipSameBill.UseVisualStyleBackColor = True
        '
        'ugbShipToInformation
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.ugbShipToInformation.Appearance = Appearance25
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
        Me.ugbShipToInformation.Location = New System.Drawing.Point(13, 32)
        Me.ugbShipToInformation.Name = "ugbShipToInformation"
        Me.ugbShipToInformation.Size = New System.Drawing.Size(431, 191)
        Me.ugbShipToInformation.TabIndex = 1
        Me.ugbShipToInformation.Text = "Ship To Information"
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
        Me.Label19.Location = New System.Drawing.Point(332, 138)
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
        Me.Label20.Location = New System.Drawing.Point(270, 138)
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
        Me.Label21.Location = New System.Drawing.Point(6, 138)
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
        Me.txtCustShipToPostal.Location = New System.Drawing.Point(332, 154)
        Me.txtCustShipToPostal.Name = "txtCustShipToPostal"
        Me.txtCustShipToPostal.Size = New System.Drawing.Size(88, 23)
        Me.txtCustShipToPostal.TabIndex = 5
        '
        'txtCustShipToState
        '
        Me.txtCustShipToState.BackColor = System.Drawing.Color.White
        Me.txtCustShipToState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToState.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToState.Location = New System.Drawing.Point(270, 154)
        Me.txtCustShipToState.Name = "txtCustShipToState"
        Me.txtCustShipToState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustShipToState.TabIndex = 4
        '
        'txtCustShipToCity
        '
        Me.txtCustShipToCity.BackColor = System.Drawing.Color.White
        Me.txtCustShipToCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToCity.Location = New System.Drawing.Point(6, 154)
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
        'utcInvoiceSettings
        '
        Me.utcInvoiceSettings.Controls.Add(Me.UltraGroupBox2)
        Me.utcInvoiceSettings.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcInvoiceSettings.Name = "utcInvoiceSettings"
        Me.utcInvoiceSettings.Size = New System.Drawing.Size(775, 232)
        '
        'UltraGroupBox2
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.Appearance = Appearance26
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Controls.Add(Me.txtPONumber)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Controls.Add(Me.Label14)
        Me.UltraGroupBox2.Controls.Add(Me.txtTax2)
        Me.UltraGroupBox2.Controls.Add(Me.txtTax1)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.cboPaymentTerms)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(148, 12)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(362, 205)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Invoice Settings"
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
        'txtTax2
        '
        Me.txtTax2.BackColor = System.Drawing.Color.White
        Me.txtTax2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax2.Location = New System.Drawing.Point(175, 118)
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.Size = New System.Drawing.Size(42, 23)
        Me.txtTax2.TabIndex = 3
        '
        'txtTax1
        '
        Me.txtTax1.BackColor = System.Drawing.Color.White
        Me.txtTax1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax1.Location = New System.Drawing.Point(109, 118)
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.Size = New System.Drawing.Size(42, 23)
        Me.txtTax1.TabIndex = 2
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
        Me.cboPaymentTerms.CheckedListSettings.CheckStateMember = ""
        Me.cboPaymentTerms.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance27.BackColor = System.Drawing.Color.White
        Me.cboPaymentTerms.DisplayLayout.Appearance = Appearance27
        Me.cboPaymentTerms.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboPaymentTerms.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPaymentTerms.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboPaymentTerms.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.cboPaymentTerms.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Me.cboPaymentTerms.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPaymentTerms.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Arial"
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.RowSelectorAppearance = Appearance30
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboPaymentTerms.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerms.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerms.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboPaymentTerms.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboPaymentTerms.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboPaymentTerms.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentTerms.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerms.Location = New System.Drawing.Point(109, 40)
        Me.cboPaymentTerms.Name = "cboPaymentTerms"
        Me.cboPaymentTerms.PreferredDropDownSize = New System.Drawing.Size(0, 0)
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
        'utcRecurring
        '
        Me.utcRecurring.Controls.Add(Me.Label37)
        Me.utcRecurring.Controls.Add(Me.Label35)
        Me.utcRecurring.Controls.Add(Me.Label33)
        Me.utcRecurring.Controls.Add(Me.Label31)
        Me.utcRecurring.Controls.Add(Me.Label28)
        Me.utcRecurring.Controls.Add(Me.txtRecurDaysBefore)
        Me.utcRecurring.Controls.Add(Me.chkRecurTilVoid)
        Me.utcRecurring.Controls.Add(Me.dtLastInvoice)
        Me.utcRecurring.Controls.Add(Me.dtNextInvoice)
        Me.utcRecurring.Controls.Add(Me.cboRecurType)
        Me.utcRecurring.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcRecurring.Name = "utcRecurring"
        Me.utcRecurring.Size = New System.Drawing.Size(775, 232)
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(389, 148)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(203, 16)
        Me.Label37.TabIndex = 147
        Me.Label37.Text = "days before next invoice date"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(91, 148)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(154, 16)
        Me.Label35.TabIndex = 146
        Me.Label35.Text = "Generate new invoices"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(149, 105)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 16)
        Me.Label33.TabIndex = 145
        Me.Label33.Text = "Final Invoice"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(149, 66)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 16)
        Me.Label31.TabIndex = 144
        Me.Label31.Text = "Next Invoice"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(149, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 16)
        Me.Label28.TabIndex = 143
        Me.Label28.Text = "Recurrance"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtRecurDaysBefore
        '
        Me.txtRecurDaysBefore.BackColor = System.Drawing.Color.White
        Me.txtRecurDaysBefore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRecurDaysBefore.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecurDaysBefore.Location = New System.Drawing.Point(251, 144)
        Me.txtRecurDaysBefore.Name = "txtRecurDaysBefore"
        Me.txtRecurDaysBefore.Size = New System.Drawing.Size(132, 23)
        Me.txtRecurDaysBefore.TabIndex = 142
        '
        'chkRecurTilVoid
        '
        Me.chkRecurTilVoid.AutoSize = True
        Me.chkRecurTilVoid.BackColor = System.Drawing.Color.Transparent
        Me.chkRecurTilVoid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRecurTilVoid.Location = New System.Drawing.Point(400, 104)
        Me.chkRecurTilVoid.Name = "chkRecurTilVoid"
        Me.chkRecurTilVoid.Size = New System.Drawing.Size(130, 17)
        Me.chkRecurTilVoid.TabIndex = 141
        Me.chkRecurTilVoid.Text = "Recur until voided"
        Me.chkRecurTilVoid.UseVisualStyleBackColor = False
        '
        'dtLastInvoice
        '
        Me.dtLastInvoice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtLastInvoice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.dtLastInvoice.DateButtons.Add(umDateButton1)
        Me.dtLastInvoice.Location = New System.Drawing.Point(251, 102)
        Me.dtLastInvoice.Name = "dtLastInvoice"
        Me.dtLastInvoice.NonAutoSizeHeight = 21
        Me.dtLastInvoice.Size = New System.Drawing.Size(132, 21)
        Me.dtLastInvoice.TabIndex = 139
        Me.dtLastInvoice.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        '
        'dtNextInvoice
        '
        Me.dtNextInvoice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtNextInvoice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.dtNextInvoice.DateButtons.Add(umDateButton2)
        Me.dtNextInvoice.Location = New System.Drawing.Point(251, 63)
        Me.dtNextInvoice.Name = "dtNextInvoice"
        Me.dtNextInvoice.NonAutoSizeHeight = 21
        Me.dtNextInvoice.Size = New System.Drawing.Size(132, 21)
        Me.dtNextInvoice.TabIndex = 138
        Me.dtNextInvoice.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        '
        'cboRecurType
        '
        Me.cboRecurType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRecurType.CheckedListSettings.CheckStateMember = ""
        Me.cboRecurType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cboRecurType.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboRecurType.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboRecurType.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.cboRecurType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboRecurType.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Me.cboRecurType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboRecurType.DisplayLayout.Override.RowSelectorAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboRecurType.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.cboRecurType.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboRecurType.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboRecurType.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboRecurType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboRecurType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboRecurType.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboRecurType.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboRecurType.DisplayMember = "ReccuranceType"
        Me.cboRecurType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboRecurType.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboRecurType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRecurType.Location = New System.Drawing.Point(251, 19)
        Me.cboRecurType.Name = "cboRecurType"
        Me.cboRecurType.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.cboRecurType.Size = New System.Drawing.Size(210, 23)
        Me.cboRecurType.TabIndex = 1
        Me.cboRecurType.ValueMember = "ReccuranceType"
        '
        'pnInvoiceHeader
        '
        Me.pnInvoiceHeader.Controls.Add(Me.RibbonControl1)
        Me.pnInvoiceHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnInvoiceHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnInvoiceHeader.Name = "pnInvoiceHeader"
        Me.pnInvoiceHeader.Size = New System.Drawing.Size(937, 96)
        Me.pnInvoiceHeader.TabIndex = 1
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnUpdateInvoice, Me.btnReload, Me.btnItemAdd, Me.btnInvoiceClose, Me.btnDiscount})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 11
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpRecurring})
        Me.RibbonControl1.SelectedPage = Me.rpRecurring
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(937, 95)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnUpdateInvoice
        '
        Me.btnUpdateInvoice.Caption = "Add / Update Invoice"
        Me.btnUpdateInvoice.Id = 1
        Me.btnUpdateInvoice.LargeGlyph = My.Resources.Resources.folder
        Me.btnUpdateInvoice.Name = "btnUpdateInvoice"
        '
        'btnReload
        '
        Me.btnReload.Caption = "Reload Invoice"
        Me.btnReload.Id = 2
        Me.btnReload.LargeGlyph = My.Resources.Resources.refresh
        Me.btnReload.Name = "btnReload"
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Caption = "Add Item"
        Me.btnItemAdd.Id = 7
        Me.btnItemAdd.LargeGlyph = My.Resources.Resources.folder_add
        Me.btnItemAdd.Name = "btnItemAdd"
        '
        'btnInvoiceClose
        '
        Me.btnInvoiceClose.Caption = "Close"
        Me.btnInvoiceClose.Id = 9
        Me.btnInvoiceClose.LargeGlyph = My.Resources.Resources._exit
        Me.btnInvoiceClose.Name = "btnInvoiceClose"
        '
        'btnDiscount
        '
        Me.btnDiscount.Caption = "Add Discount"
        Me.btnDiscount.Id = 10
        Me.btnDiscount.LargeGlyph = My.Resources.Resources.calculator
        Me.btnDiscount.Name = "btnDiscount"
        '
        'rpRecurring
        '
        Me.rpRecurring.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4})
        Me.rpRecurring.Name = "rpRecurring"
        Me.rpRecurring.Text = "Recurring Invoice Options"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnUpdateInvoice)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnReload)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Recurring Invoice Options"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnItemAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnDiscount)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Recurring Invoice Items"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnInvoiceClose)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Close"
        '
        'pnRight
        '
        Me.pnRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnRight.Controls.Add(Me.pnInvoiceStatus)
        Me.pnRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnRight.Location = New System.Drawing.Point(787, 96)
        Me.pnRight.Name = "pnRight"
        Me.pnRight.Padding = New System.Windows.Forms.Padding(3)
        Me.pnRight.Size = New System.Drawing.Size(150, 574)
        Me.pnRight.TabIndex = 2
        '
        'pnInvoiceStatus
        '
        Me.pnInvoiceStatus.BackColor = System.Drawing.SystemColors.Control
        Me.pnInvoiceStatus.Controls.Add(Me.lblTotal)
        Me.pnInvoiceStatus.Controls.Add(Me.lblShipping)
        Me.pnInvoiceStatus.Controls.Add(Me.lblTax2)
        Me.pnInvoiceStatus.Controls.Add(Me.lblTax)
        Me.pnInvoiceStatus.Controls.Add(Me.lblSubTotal)
        Me.pnInvoiceStatus.Controls.Add(Me.Label25)
        Me.pnInvoiceStatus.Controls.Add(Me.Label30)
        Me.pnInvoiceStatus.Controls.Add(Me.Label32)
        Me.pnInvoiceStatus.Controls.Add(Me.Label26)
        Me.pnInvoiceStatus.Controls.Add(Me.Label24)
        Me.pnInvoiceStatus.Controls.Add(Me.txtInvoiceNumber)
        Me.pnInvoiceStatus.Controls.Add(Me.Label10)
        Me.pnInvoiceStatus.Controls.Add(Me.lblStatus)
        Me.pnInvoiceStatus.Controls.Add(Me.Label6)
        Me.pnInvoiceStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnInvoiceStatus.Location = New System.Drawing.Point(3, 3)
        Me.pnInvoiceStatus.Name = "pnInvoiceStatus"
        Me.pnInvoiceStatus.Size = New System.Drawing.Size(142, 566)
        Me.pnInvoiceStatus.TabIndex = 102
        '
        'lblTotal
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Appearance = Appearance20
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(58, 170)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.PromptChar = ChrW(32)
        Me.lblTotal.ReadOnly = True
        Me.lblTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblTotal.TabIndex = 158
        '
        'lblShipping
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.lblShipping.Appearance = Appearance19
        Me.lblShipping.BackColor = System.Drawing.Color.Transparent
        Me.lblShipping.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShipping.Location = New System.Drawing.Point(58, 154)
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.PromptChar = ChrW(32)
        Me.lblShipping.ReadOnly = True
        Me.lblShipping.Size = New System.Drawing.Size(80, 17)
        Me.lblShipping.TabIndex = 157
        '
        'lblTax2
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2.Appearance = Appearance17
        Me.lblTax2.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax2.Location = New System.Drawing.Point(58, 138)
        Me.lblTax2.Name = "lblTax2"
        Me.lblTax2.PromptChar = ChrW(32)
        Me.lblTax2.ReadOnly = True
        Me.lblTax2.Size = New System.Drawing.Size(80, 17)
        Me.lblTax2.TabIndex = 156
        '
        'lblTax
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.Appearance = Appearance18
        Me.lblTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.Location = New System.Drawing.Point(58, 122)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.PromptChar = ChrW(32)
        Me.lblTax.ReadOnly = True
        Me.lblTax.Size = New System.Drawing.Size(80, 17)
        Me.lblTax.TabIndex = 155
        '
        'lblSubTotal
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.Appearance = Appearance16
        Me.lblSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(58, 106)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.PromptChar = ChrW(32)
        Me.lblSubTotal.ReadOnly = True
        Me.lblSubTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblSubTotal.TabIndex = 154
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 16)
        Me.Label25.TabIndex = 153
        Me.Label25.Text = "Tax 2"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(5, 172)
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
        Me.Label32.Location = New System.Drawing.Point(5, 156)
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
        Me.Label26.Location = New System.Drawing.Point(5, 124)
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
        Me.Label24.Location = New System.Drawing.Point(5, 108)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 16)
        Me.Label24.TabIndex = 141
        Me.Label24.Text = "Sub Total"
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.BackColor = System.Drawing.Color.White
        Me.txtInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(6, 77)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(132, 23)
        Me.txtInvoiceNumber.TabIndex = 135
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
        Me.Label10.Text = "Invoice #"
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnMainBottom)
        Me.Panel3.Controls.Add(Me.pnCustomerInfoTabs)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 96)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(787, 574)
        Me.Panel3.TabIndex = 3
        '
        'pnMainBottom
        '
        Me.pnMainBottom.BackColor = System.Drawing.Color.Transparent
        Me.pnMainBottom.Controls.Add(Me.utcRecurringInvoices)
        Me.pnMainBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMainBottom.Location = New System.Drawing.Point(5, 276)
        Me.pnMainBottom.Name = "pnMainBottom"
        Me.pnMainBottom.Size = New System.Drawing.Size(777, 293)
        Me.pnMainBottom.TabIndex = 1
        '
        'utcRecurringInvoices
        '
        Me.utcRecurringInvoices.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utcRecurringInvoices.Controls.Add(Me.utcItems)
        Me.utcRecurringInvoices.Controls.Add(Me.utcNotes)
        Me.utcRecurringInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcRecurringInvoices.ImageSize = New System.Drawing.Size(32, 32)
        Me.utcRecurringInvoices.Location = New System.Drawing.Point(0, 0)
        Me.utcRecurringInvoices.MaxVisibleTabRows = 2
        Me.utcRecurringInvoices.Name = "utcRecurringInvoices"
        Me.utcRecurringInvoices.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utcRecurringInvoices.Size = New System.Drawing.Size(777, 293)
        Me.utcRecurringInvoices.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.utcRecurringInvoices.TabIndex = 3
        Me.utcRecurringInvoices.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Me.utcRecurringInvoices.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance31.Image = My.Resources.Resources.import
        UltraTab9.ActiveAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.Image = My.Resources.Resources.import
        UltraTab9.Appearance = Appearance32
        UltraTab9.TabPage = Me.utcItems
        UltraTab9.Text = "Items"
        Appearance33.Image = My.Resources.Resources.message
        UltraTab11.Appearance = Appearance33
        UltraTab11.TabPage = Me.utcNotes
        UltraTab11.Text = "Notes"
        Me.utcRecurringInvoices.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab11})
        Me.utcRecurringInvoices.TabsPerRow = 2
        Me.utcRecurringInvoices.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(775, 254)
        '
        'pnCustomerInfoTabs
        '
        Me.pnCustomerInfoTabs.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInfoTabs.Controls.Add(Me.utcCustomers)
        Me.pnCustomerInfoTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnCustomerInfoTabs.Location = New System.Drawing.Point(5, 5)
        Me.pnCustomerInfoTabs.Name = "pnCustomerInfoTabs"
        Me.pnCustomerInfoTabs.Size = New System.Drawing.Size(777, 271)
        Me.pnCustomerInfoTabs.TabIndex = 0
        '
        'utcCustomers
        '
        Me.utcCustomers.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcCustomers.Controls.Add(Me.utcCustomerInfo)
        Me.utcCustomers.Controls.Add(Me.utcShipTo)
        Me.utcCustomers.Controls.Add(Me.utcInvoiceSettings)
        Me.utcCustomers.Controls.Add(Me.utcRecurring)
        Me.utcCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcCustomers.ImageSize = New System.Drawing.Size(32, 32)
        Me.utcCustomers.Location = New System.Drawing.Point(0, 0)
        Me.utcCustomers.Name = "utcCustomers"
        Me.utcCustomers.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcCustomers.Size = New System.Drawing.Size(777, 271)
        Me.utcCustomers.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.utcCustomers.TabIndex = 1
        Me.utcCustomers.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Me.utcCustomers.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.Image = My.Resources.Resources.profile
        UltraTab7.Appearance = Appearance34
        UltraTab7.TabPage = Me.utcCustomerInfo
        UltraTab7.Text = "Customer Information"
        Appearance35.Image = My.Resources.Resources.archive
        UltraTab8.Appearance = Appearance35
        UltraTab8.TabPage = Me.utcShipTo
        UltraTab8.Text = "Ship To"
        Appearance15.Image = My.Resources.Resources.bar_chart
        UltraTab12.Appearance = Appearance15
        UltraTab12.TabPage = Me.utcInvoiceSettings
        UltraTab12.Text = "Invoice Settings"
        Appearance36.Image = My.Resources.Resources.notice_board
        UltraTab10.Appearance = Appearance36
        UltraTab10.TabPage = Me.utcRecurring
        UltraTab10.Text = "Recurring Settings"
        Me.utcCustomers.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab12, UltraTab10})
        Me.utcCustomers.TabsPerRow = 4
        Me.utcCustomers.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(775, 232)
        '
        'frmRecurringInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 670)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnRight)
        Me.Controls.Add(Me.pnInvoiceHeader)
        Me.Name = "frmRecurringInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recurring Invoice Details"
        Me.utcItems.ResumeLayout(False)
        Me.pnCustomerInvoices.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.ugItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnInvoiceItemsLeft.ResumeLayout(False)
        Me.pnInvoiceItemsLeft.PerformLayout()
        Me.tsInvoiceOptions.ResumeLayout(False)
        Me.tsInvoiceOptions.PerformLayout()
        Me.utcNotes.ResumeLayout(False)
        Me.utcCustomerInfo.ResumeLayout(False)
        Me.utcCustomerInfo.PerformLayout()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvoiceTemplate, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.utcInvoiceSettings.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcRecurring.ResumeLayout(False)
        Me.utcRecurring.PerformLayout()
        CType(Me.dtLastInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNextInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRecurType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnInvoiceHeader.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRight.ResumeLayout(False)
        Me.pnInvoiceStatus.ResumeLayout(False)
        Me.pnInvoiceStatus.PerformLayout()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnMainBottom.ResumeLayout(False)
        CType(Me.utcRecurringInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcRecurringInvoices.ResumeLayout(False)
        Me.pnCustomerInfoTabs.ResumeLayout(False)
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcCustomers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
