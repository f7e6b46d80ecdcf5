Partial Class frmInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoice))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dtInvoiceDate.Size = New System.Drawing.Size(132, 21)
        Me.dtInvoiceDate.TabIndex = 137
        Me.dtInvoiceDate.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(3, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "Invoice Date"
        Me.txtInvoiceNumber.BackColor = System.Drawing.Color.White
        Me.txtInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(6, 77)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(132, 23)
        Me.txtInvoiceNumber.TabIndex = 135
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Invoice #"
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblStatus.Location = New System.Drawing.Point(3, 26)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(96, 19)
        Me.lblStatus.TabIndex = 133
        Me.lblStatus.Text = "Status"
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Status"
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(767, 276)
        Me.utcCustomers.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcCustomers.Controls.Add(Me.utcCustomerInfo)
        Me.utcCustomers.Controls.Add(Me.utcShipTo)
        Me.utcCustomers.Controls.Add(Me.utcInvoiceSettings)
        Me.utcCustomers.Controls.Add(Me.utcRecurring)
        Me.utcCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcCustomers.ImageList = Me.ImageList1
        Me.utcCustomers.ImageSize = New System.Drawing.Size(32, 32)
        Me.utcCustomers.Location = New System.Drawing.Point(0, 0)
        Me.utcCustomers.Name = "utcCustomers"
        Me.utcCustomers.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcCustomers.Size = New System.Drawing.Size(769, 315)
        Me.utcCustomers.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage2003
        Me.utcCustomers.TabIndex = 200
        Me.utcCustomers.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Me.utcCustomers.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance3.Image = "profile.png"
        UltraTab4.ActiveAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.Image = My.Resources.Resources.profile
        UltraTab4.Appearance = Appearance4
        UltraTab4.TabPage = Me.utcCustomerInfo
        UltraTab4.Text = "Customer Information"
        Appearance5.Image = My.Resources.Resources.archive
        UltraTab5.Appearance = Appearance5
        UltraTab5.TabPage = Me.utcShipTo
        UltraTab5.Text = "Ship To"
        Appearance6.Image = My.Resources.Resources.bar_chart
        UltraTab6.Appearance = Appearance6
        UltraTab6.TabPage = Me.utcInvoiceSettings
        UltraTab6.Text = "Invoice Settings / Other"
        Appearance7.Image = "chart.png"
        UltraTab7.Appearance = Appearance7
        UltraTab7.TabPage = Me.utcRecurring
        UltraTab7.Text = "Recurring Settings"
        UltraTab7.Visible = False
        Me.utcCustomers.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.utcCustomers.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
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
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(653, 251)
        Me.pnMain.BackColor = System.Drawing.Color.Gray
        Me.pnMain.Controls.Add(Me.Panel3)
        Me.pnMain.Controls.Add(Me.pnRight)
        Me.pnMain.Controls.Add(Me.pnInvoiceHeader)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(934, 702)
        Me.pnMain.TabIndex = 53
        Me.Panel3.Controls.Add(Me.pnMainBottom)
        Me.Panel3.Controls.Add(Me.pnCustomerInfoTabs)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 98)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(779, 604)
        Me.Panel3.TabIndex = 2
        Me.pnMainBottom.BackColor = System.Drawing.Color.Transparent
        Me.pnMainBottom.Controls.Add(Me.UltraTabControl1)
        Me.pnMainBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMainBottom.Location = New System.Drawing.Point(5, 320)
        Me.pnMainBottom.Name = "pnMainBottom"
        Me.pnMainBottom.Size = New System.Drawing.Size(769, 279)
        Me.pnMainBottom.TabIndex = 1
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.utcItems)
        Me.UltraTabControl1.Controls.Add(Me.utcPayments)
        Me.UltraTabControl1.Controls.Add(Me.utcAttachedDocs)
        Me.UltraTabControl1.Controls.Add(Me.utcEmailLog)
        Me.UltraTabControl1.Controls.Add(Me.utcNotes)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageList = Me.ImageList1
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(769, 279)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage2003
        Me.UltraTabControl1.TabIndex = 12
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance1.Image = My.Resources.Resources.import
        UltraTab1.ActiveAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.Image = My.Resources.Resources.import
        UltraTab1.Appearance = Appearance2
        UltraTab1.TabPage = Me.utcItems
        UltraTab1.Text = "Items"
        Appearance8.Image = My.Resources.Resources.bar_chart
        UltraTab2.Appearance = Appearance8
        UltraTab2.TabPage = Me.utcPayments
        UltraTab2.Text = "Payments"
        Appearance9.Image = My.Resources.Resources.attachment
        UltraTab3.Appearance = Appearance9
        UltraTab3.TabPage = Me.utcAttachedDocs
        UltraTab3.Text = "Attached Documents"
        UltraTab3.Visible = False
        Appearance10.Image = My.Resources.Resources.network
        UltraTab8.Appearance = Appearance10
        UltraTab8.TabPage = Me.utcEmailLog
        UltraTab8.Text = "Email Log"
        UltraTab8.Visible = False
        Appearance13.Image = My.Resources.Resources.message
        UltraTab9.Appearance = Appearance13
        UltraTab9.TabPage = Me.utcNotes
        UltraTab9.Text = "Notes"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab8, UltraTab9})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(767, 240)
        Me.pnCustomerInfoTabs.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInfoTabs.Controls.Add(Me.utcCustomers)
        Me.pnCustomerInfoTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnCustomerInfoTabs.Location = New System.Drawing.Point(5, 5)
        Me.pnCustomerInfoTabs.Name = "pnCustomerInfoTabs"
        Me.pnCustomerInfoTabs.Size = New System.Drawing.Size(769, 315)
        Me.pnCustomerInfoTabs.TabIndex = 0
        Me.pnInvoiceHeader.Controls.Add(Me.RibbonControl1)
        Me.pnInvoiceHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnInvoiceHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnInvoiceHeader.Name = "pnInvoiceHeader"
        Me.pnInvoiceHeader.Size = New System.Drawing.Size(934, 98)
        Me.pnInvoiceHeader.TabIndex = 0
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnUpdateInvoice, Me.btnReload, Me.btnPrintInvoice, Me.btnPrintPackingSlip, Me.btnEmailInvoice, Me.btnVoidInvoice, Me.btnItemAdd, Me.btnAddPayment, Me.btnInvoiceClose, Me.btnDiscount, Me.btnCustomerView, Me.btnCustomerStatement})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 13
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(934, 98)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.btnUpdateInvoice.Caption = "Add / Update Invoice"
        Me.btnUpdateInvoice.Id = 1
        Me.btnUpdateInvoice.LargeGlyph = My.Resources.Resources.folder
        Me.btnUpdateInvoice.Name = "btnUpdateInvoice"
        Me.btnReload.Caption = "Reload Invoice"
        Me.btnReload.Id = 2
        Me.btnReload.LargeGlyph = My.Resources.Resources.refresh
        Me.btnReload.Name = "btnReload"
        Me.btnPrintInvoice.Caption = "Print Invoice"
        Me.btnPrintInvoice.Id = 3
        Me.btnPrintInvoice.LargeGlyph = My.Resources.Resources.printer
        Me.btnPrintInvoice.Name = "btnPrintInvoice"
        Me.btnPrintPackingSlip.Caption = "Print Packing Slip"
        Me.btnPrintPackingSlip.Id = 4
        Me.btnPrintPackingSlip.LargeGlyph = My.Resources.Resources.printer
        Me.btnPrintPackingSlip.Name = "btnPrintPackingSlip"
        Me.btnEmailInvoice.Caption = "Email Invoice"
        Me.btnEmailInvoice.Id = 5
        Me.btnEmailInvoice.LargeGlyph = My.Resources.Resources.email
        Me.btnEmailInvoice.Name = "btnEmailInvoice"
        Me.btnVoidInvoice.Caption = "Void Invoice"
        Me.btnVoidInvoice.Id = 6
        Me.btnVoidInvoice.LargeGlyph = My.Resources.Resources.recycle_bin
        Me.btnVoidInvoice.Name = "btnVoidInvoice"
        Me.btnItemAdd.Caption = "Add Item"
        Me.btnItemAdd.Id = 7
        Me.btnItemAdd.LargeGlyph = My.Resources.Resources.folder_add
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnAddPayment.Caption = "Add Payment"
        Me.btnAddPayment.Id = 8
        Me.btnAddPayment.LargeGlyph = My.Resources.Resources.bar_chart_add
        Me.btnAddPayment.Name = "btnAddPayment"
        Me.btnInvoiceClose.Caption = "Close"
        Me.btnInvoiceClose.Id = 9
        Me.btnInvoiceClose.LargeGlyph = My.Resources.Resources._exit
        Me.btnInvoiceClose.Name = "btnInvoiceClose"
        Me.btnDiscount.Caption = "Add Discount"
        Me.btnDiscount.Id = 10
        Me.btnDiscount.LargeGlyph = My.Resources.Resources.calculator
        Me.btnDiscount.Name = "btnDiscount"
        Me.btnCustomerView.Caption = "View Customer"
        Me.btnCustomerView.Id = 11
        Me.btnCustomerView.LargeGlyph = My.Resources.Resources.profile
        Me.btnCustomerView.Name = "btnCustomerView"
        Me.btnCustomerStatement.Caption = "Customer Statement"
        Me.btnCustomerStatement.Id = 12
        Me.btnCustomerStatement.LargeGlyph = My.Resources.Resources.printer
        Me.btnCustomerStatement.Name = "btnCustomerStatement"
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup5, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Invoice Options"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnUpdateInvoice)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnReload)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPrintInvoice)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPrintPackingSlip)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEmailInvoice)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoidInvoice)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Invoice Options"
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnItemAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnDiscount)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Invoice Items"
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnAddPayment)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Invoice Payments"
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCustomerView)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCustomerStatement)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Customer Options"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnInvoiceClose)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Close"
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(934, 702)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.ugCustomerSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance14.BackColor = System.Drawing.Color.White
        Me.ugCustomerSearch.DisplayLayout.Appearance = Appearance14
        Me.ugCustomerSearch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugCustomerSearch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.ugCustomerSearch.DisplayLayout.MaxColScrollRegions = 1
        Me.ugCustomerSearch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugCustomerSearch.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugCustomerSearch.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.ugCustomerSearch.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugCustomerSearch.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugCustomerSearch.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugCustomerSearch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugCustomerSearch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.ugCustomerSearch.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugCustomerSearch.DisplayLayout.Override.CellAppearance = Appearance21
        Me.ugCustomerSearch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugCustomerSearch.DisplayLayout.Override.CellPadding = 0
        Me.ugCustomerSearch.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCustomerSearch.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Arial"
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugCustomerSearch.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.ugCustomerSearch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugCustomerSearch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.ugCustomerSearch.DisplayLayout.Override.RowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugCustomerSearch.DisplayLayout.Override.RowSelectorAppearance = Appearance25
        Me.ugCustomerSearch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugCustomerSearch.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.ugCustomerSearch.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugCustomerSearch.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugCustomerSearch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.ugCustomerSearch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugCustomerSearch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugCustomerSearch.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugCustomerSearch.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugCustomerSearch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugCustomerSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugCustomerSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugCustomerSearch.Location = New System.Drawing.Point(0, 0)
        Me.ugCustomerSearch.Name = "ugCustomerSearch"
        Me.ugCustomerSearch.Size = New System.Drawing.Size(582, 444)
        Me.ugCustomerSearch.TabIndex = 1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 702)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invoice Detail"
        Me.utcCustomerInfo.ResumeLayout(False)
        Me.utcCustomerInfo.PerformLayout()
        CType(Me.cboEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucItemsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugAllCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvoiceTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBillToInformation.ResumeLayout(False)
        Me.ugbBillToInformation.PerformLayout()
        CType(Me.ucCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucPrice, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbCustomInvoiceFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbCustomInvoiceFields.ResumeLayout(False)
        Me.ugbCustomInvoiceFields.PerformLayout()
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
        Me.utcPayments.ResumeLayout(False)
        Me.pnPayments.ResumeLayout(False)
        CType(Me.ugPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPaymentsLeft.ResumeLayout(False)
        Me.pnPaymentsLeft.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.utcAttachedDocs.ResumeLayout(False)
        CType(Me.ugDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcNotes.ResumeLayout(False)
        Me.pnRight.ResumeLayout(False)
        Me.pnInvoiceStatus.ResumeLayout(False)
        Me.pnInvoiceStatus.PerformLayout()
        CType(Me.ugbInvoiceProfit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbInvoiceProfit.ResumeLayout(False)
        Me.ugbInvoiceProfit.PerformLayout()
        CType(Me.ucProductProfit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucProductRetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucProductCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblShipping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDateDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnMainBottom.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCustomerInfoTabs.ResumeLayout(False)
        Me.pnInvoiceHeader.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugCustomerSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
