Partial Class frmCustomerDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.utcCustomers.Controls.Add(Me.UltraTabPageControl4)
        Me.utcCustomers.Controls.Add(Me.UltraTabPageControl5)
        Me.utcCustomers.Controls.Add(Me.UltraTabPageControl3)
        Me.utcCustomers.Controls.Add(Me.UltraTabPageControl6)
        Me.utcCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utcCustomers.ImageList = Me.ImageList1
        Me.utcCustomers.ImageSize = New System.Drawing.Size(32, 32)
        Me.utcCustomers.Location = New System.Drawing.Point(0, 0)
        Me.utcCustomers.Name = "utcCustomers"
        Me.utcCustomers.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcCustomers.Size = New System.Drawing.Size(920, 330)
        Me.utcCustomers.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010Ribbon
        Me.utcCustomers.TabIndex = 1
        Me.utcCustomers.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.FixedWithUpDownButtons
        Me.utcCustomers.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Appearance4.Image = "profile.png"
        UltraTab2.ActiveAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.Image = My.Resources.Resources.profile
        UltraTab2.Appearance = Appearance5
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Customer Information"
        Appearance6.Image = My.Resources.Resources.archive
        UltraTab3.Appearance = Appearance6
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Ship To"
        Appearance7.Image = My.Resources.Resources.bar_chart
        UltraTab4.Appearance = Appearance7
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Account"
        Appearance8.Image = My.Resources.Resources.ipod
        UltraTab5.Appearance = Appearance8
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Contact / Other"
        Appearance9.Image = My.Resources.Resources.credit_card
        UltraTab6.Appearance = Appearance9
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Cards and ACH"
        Me.utcCustomers.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.utcCustomers.TabsPerRow = 5
        Me.utcCustomers.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(918, 291)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RibbonControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(930, 115)
        Me.Panel1.TabIndex = 0
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnUpdateCustomer, Me.btnReload, Me.btnPrintStatement, Me.btnPrintInvoiceHistory, Me.btnEmailCustomer, Me.btnAddInvoice, Me.btnRecurringAdd, Me.btnAddQuote, Me.btnInvoiceClose, Me.btnUpdateDatabase})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 12
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpCustomer})
        Me.RibbonControl1.Size = New System.Drawing.Size(930, 120)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnUpdateCustomer
        '
        Me.btnUpdateCustomer.Caption = "Add / Update Customer"
        Me.btnUpdateCustomer.Id = 1
        Me.btnUpdateCustomer.LargeGlyph = My.Resources.Resources.folder
        Me.btnUpdateCustomer.Name = "btnUpdateCustomer"
        '
        'btnReload
        '
        Me.btnReload.Caption = "Reload Customer"
        Me.btnReload.Id = 2
        Me.btnReload.LargeGlyph = My.Resources.Resources.refresh
        Me.btnReload.Name = "btnReload"
        '
        'btnPrintStatement
        '
        Me.btnPrintStatement.Caption = "Customer Statement"
        Me.btnPrintStatement.Id = 3
        Me.btnPrintStatement.LargeGlyph = My.Resources.Resources.printer
        Me.btnPrintStatement.Name = "btnPrintStatement"
        '
        'btnPrintInvoiceHistory
        '
        Me.btnPrintInvoiceHistory.Caption = "Invoice History"
        Me.btnPrintInvoiceHistory.Id = 4
        Me.btnPrintInvoiceHistory.LargeGlyph = My.Resources.Resources.printer
        Me.btnPrintInvoiceHistory.Name = "btnPrintInvoiceHistory"
        '
        'btnEmailCustomer
        '
        Me.btnEmailCustomer.Caption = "Email Customer"
        Me.btnEmailCustomer.Id = 5
        Me.btnEmailCustomer.LargeGlyph = My.Resources.Resources.email
        Me.btnEmailCustomer.Name = "btnEmailCustomer"
        '
        'btnAddInvoice
        '
        Me.btnAddInvoice.Caption = "Add Invoice"
        Me.btnAddInvoice.Id = 6
        Me.btnAddInvoice.LargeGlyph = My.Resources.Resources.shopping_cart_add
        Me.btnAddInvoice.Name = "btnAddInvoice"
        '
        'btnRecurringAdd
        '
        Me.btnRecurringAdd.Caption = "Add Recurring Invoice"
        Me.btnRecurringAdd.Id = 7
        Me.btnRecurringAdd.LargeGlyph = My.Resources.Resources.notice_board
        Me.btnRecurringAdd.Name = "btnRecurringAdd"
        '
        'btnAddQuote
        '
        Me.btnAddQuote.Caption = "Add Quote"
        Me.btnAddQuote.Id = 8
        Me.btnAddQuote.LargeGlyph = My.Resources.Resources.todo_list_add
        Me.btnAddQuote.Name = "btnAddQuote"
        '
        'btnInvoiceClose
        '
        Me.btnInvoiceClose.Caption = "Close"
        Me.btnInvoiceClose.Id = 9
        Me.btnInvoiceClose.LargeGlyph = My.Resources.Resources._exit
        Me.btnInvoiceClose.Name = "btnInvoiceClose"
        '
        'btnUpdateDatabase
        '
        Me.btnUpdateDatabase.Caption = "Update Active Records"
        Me.btnUpdateDatabase.Id = 11
        Me.btnUpdateDatabase.LargeGlyph = My.Resources.Resources.database
        Me.btnUpdateDatabase.Name = "btnUpdateDatabase"
        '
        'rpCustomer
        '
        Me.rpCustomer.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup4})
        Me.rpCustomer.Name = "rpCustomer"
        Me.rpCustomer.Text = "Customer Options"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnUpdateCustomer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnReload)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPrintStatement)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnPrintInvoiceHistory)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnEmailCustomer)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAddInvoice)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnRecurringAdd)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAddQuote)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Customer Options"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnUpdateDatabase)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "System Update"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnInvoiceClose)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Close"
        '
        'frmCustomerDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 715)
        Me.Controls.Add(Me.pnMain)
        Me.Name = "frmCustomerDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Detail"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.pnCustomerInvoices.ResumeLayout(False)
        CType(Me.ugInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCustomerInvoiceOptions.ResumeLayout(False)
        Me.pnCustomerInvoiceOptions.PerformLayout()
        Me.tsInvoiceOptions.ResumeLayout(False)
        Me.tsInvoiceOptions.PerformLayout()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.pnRecurInvoices.ResumeLayout(False)
        CType(Me.ugRecurInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRecurInvOptions.ResumeLayout(False)
        Me.pnRecurInvOptions.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.pnPayments.ResumeLayout(False)
        CType(Me.ugPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPaymentsLeft.ResumeLayout(False)
        Me.pnPaymentsLeft.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.pnGrid.ResumeLayout(False)
        CType(Me.ugQuoteResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.UltraTabPageControl10.ResumeLayout(False)
        CType(Me.ugCredits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        CType(Me.ugRefunds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.ugbBillToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBillToInformation.ResumeLayout(False)
        Me.ugbBillToInformation.PerformLayout()
        CType(Me.ugbCustomerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbCustomerInfo.ResumeLayout(False)
        Me.ugbCustomerInfo.PerformLayout()
        CType(Me.cboCustomerCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCustomerStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.ugbShipToInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbShipToInformation.ResumeLayout(False)
        Me.ugbShipToInformation.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.lblBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCreditNote_Balance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl120Days, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl90Days, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl60Days, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl30Days, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.cboPricingLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboQuoteTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboExempt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaymentTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvoiceTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.ugbCustomDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbCustomDetails.ResumeLayout(False)
        Me.ugbCustomDetails.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.ugCustomerSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnCustomerInfoTabs.ResumeLayout(False)
        CType(Me.utcCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
