Imports Infragistics.Win

Partial Class frmCustomerDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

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
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(918, 291)
        '
        'UltraGroupBox1
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.FontData.BoldAsString = "True"
        Me.UltraGroupBox1.Appearance = Appearance41
        Me.UltraGroupBox1.Controls.Add(Me.lblBalance)
        Me.UltraGroupBox1.Controls.Add(Me.lblCreditNote_Balance)
        Me.UltraGroupBox1.Controls.Add(Me.lbl120Days)
        Me.UltraGroupBox1.Controls.Add(Me.lbl90Days)
        Me.UltraGroupBox1.Controls.Add(Me.lbl60Days)
        Me.UltraGroupBox1.Controls.Add(Me.lbl30Days)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.Label70)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(6, 8)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(217, 276)
        Me.UltraGroupBox1.TabIndex = 116
        Me.UltraGroupBox1.Text = "Account Status"
        '
        'lblBalance
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.Appearance = Appearance42
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(82, 122)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblBalance.ReadOnly = True
        Me.lblBalance.Size = New System.Drawing.Size(115, 20)
        Me.lblBalance.TabIndex = 15
        '
        'lblCreditNote_Balance
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditNote_Balance.Appearance = Appearance42
        Me.lblCreditNote_Balance.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditNote_Balance.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblCreditNote_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditNote_Balance.Location = New System.Drawing.Point(82, 102)
        Me.lblCreditNote_Balance.Name = "lblCreditNote_Balance"
        Me.lblCreditNote_Balance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblCreditNote_Balance.ReadOnly = True
        Me.lblCreditNote_Balance.Size = New System.Drawing.Size(115, 20)
        Me.lblCreditNote_Balance.TabIndex = 14
        '
        'lbl120Days
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.lbl120Days.Appearance = Appearance44
        Me.lbl120Days.BackColor = System.Drawing.Color.Transparent
        Me.lbl120Days.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lbl120Days.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl120Days.Location = New System.Drawing.Point(82, 82)
        Me.lbl120Days.Name = "lbl120Days"
        Me.lbl120Days.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lbl120Days.ReadOnly = True
        Me.lbl120Days.Size = New System.Drawing.Size(115, 20)
        Me.lbl120Days.TabIndex = 13
        '
        'lbl90Days
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Me.lbl90Days.Appearance = Appearance33
        Me.lbl90Days.BackColor = System.Drawing.Color.Transparent
        Me.lbl90Days.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lbl90Days.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl90Days.Location = New System.Drawing.Point(82, 62)
        Me.lbl90Days.Name = "lbl90Days"
        Me.lbl90Days.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lbl90Days.ReadOnly = True
        Me.lbl90Days.Size = New System.Drawing.Size(115, 20)
        Me.lbl90Days.TabIndex = 12
        '
        'lbl60Days
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Me.lbl60Days.Appearance = Appearance34
        Me.lbl60Days.BackColor = System.Drawing.Color.Transparent
        Me.lbl60Days.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lbl60Days.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl60Days.Location = New System.Drawing.Point(82, 42)
        Me.lbl60Days.Name = "lbl60Days"
        Me.lbl60Days.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lbl60Days.ReadOnly = True
        Me.lbl60Days.Size = New System.Drawing.Size(115, 20)
        Me.lbl60Days.TabIndex = 11
        '
        'lbl30Days
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Me.lbl30Days.Appearance = Appearance36
        Me.lbl30Days.BackColor = System.Drawing.Color.Transparent
        Me.lbl30Days.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lbl30Days.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl30Days.Location = New System.Drawing.Point(82, 22)
        Me.lbl30Days.Name = "lbl30Days"
        Me.lbl30Days.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lbl30Days.ReadOnly = True
        Me.lbl30Days.Size = New System.Drawing.Size(115, 20)
        Me.lbl30Days.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "BAL:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(10, 102)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(72, 17)
        Me.Label70.TabIndex = 8
        Me.Label70.Text = "CN BAL:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "90+:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "60-90:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "30-60:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "1-30:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraGroupBox2
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.Appearance = Appearance14
        Me.UltraGroupBox2.Controls.Add(Me.Label43)
        Me.UltraGroupBox2.Controls.Add(Me.txtTaxNumber)
        Me.UltraGroupBox2.Controls.Add(Me.cboPricingLevel)
        Me.UltraGroupBox2.Controls.Add(Me.Label35)
        Me.UltraGroupBox2.Controls.Add(Me.chkCustomerMailingList)
        Me.UltraGroupBox2.Controls.Add(Me.chkCustomerEmailInvoice)
        Me.UltraGroupBox2.Controls.Add(Me.chkCustomerAlwaysForwardBalances)
        Me.UltraGroupBox2.Controls.Add(Me.chkCustomerPenalizeBalanceForward)
        Me.UltraGroupBox2.Controls.Add(Me.chkCustomerPaperInvoice)
        Me.UltraGroupBox2.Controls.Add(Me.cboQuoteTemplate)
        Me.UltraGroupBox2.Controls.Add(Me.Label30)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Controls.Add(Me.Label14)
        Me.UltraGroupBox2.Controls.Add(Me.cboExempt)
        Me.UltraGroupBox2.Controls.Add(Me.txtTax2)
        Me.UltraGroupBox2.Controls.Add(Me.txtTax1)
        Me.UltraGroupBox2.Controls.Add(Me.Label13)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Controls.Add(Me.Label12)
        Me.UltraGroupBox2.Controls.Add(Me.cboPaymentType)
        Me.UltraGroupBox2.Controls.Add(Me.Label10)
        Me.UltraGroupBox2.Controls.Add(Me.cboPaymentTerms)
        Me.UltraGroupBox2.Controls.Add(Me.Label9)
        Me.UltraGroupBox2.Controls.Add(Me.cboInvoiceTemplate)
        Me.UltraGroupBox2.Controls.Add(Me.Label7)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(229, 8)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(540, 276)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Customer Settings"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 217)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 105
        Me.Label43.Text = "Tax Number"
        '
        'txtTaxNumber
        '
        Me.txtTaxNumber.BackColor = System.Drawing.Color.White
        Me.txtTaxNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTaxNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxNumber.Location = New System.Drawing.Point(13, 233)
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Size = New System.Drawing.Size(242, 23)
        Me.txtTaxNumber.TabIndex = 104
        '
        'cboPricingLevel
        '
        Me.cboPricingLevel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPricingLevel.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance43.BackColor = System.Drawing.Color.White
        Me.cboPricingLevel.DisplayLayout.Appearance = Appearance43
        Me.cboPricingLevel.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboPricingLevel.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPricingLevel.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPricingLevel.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.cboPricingLevel.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Me.cboPricingLevel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPricingLevel.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.Name = "Arial"
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.ForeColor = System.Drawing.Color.White
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboPricingLevel.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.cboPricingLevel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPricingLevel.DisplayLayout.Override.RowSelectorAppearance = Appearance13
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPricingLevel.DisplayLayout.Override.SelectedRowAppearance = Appearance1
        Me.cboPricingLevel.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPricingLevel.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPricingLevel.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboPricingLevel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPricingLevel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPricingLevel.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboPricingLevel.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboPricingLevel.DisplayMember = "PricingLevel"
        Me.cboPricingLevel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cboPricingLevel.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPricingLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPricingLevel.Location = New System.Drawing.Point(271, 45)
        Me.cboPricingLevel.Name = "cboPricingLevel"
        Me.cboPricingLevel.Size = New System.Drawing.Size(115, 23)
        Me.cboPricingLevel.TabIndex = 102
        Me.cboPricingLevel.ValueMember = "PricingLevel"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(278, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 13)
        Me.Label35.TabIndex = 103
        Me.Label35.Text = "Default Pricing Level"
        '
        'chkCustomerMailingList
        '
        Me.chkCustomerMailingList.AutoSize = True
        Me.chkCustomerMailingList.Location = New System.Drawing.Point(271, 136)
        Me.chkCustomerMailingList.Name = "chkCustomerMailingList"
        Me.chkCustomerMailingList.Size = New System.Drawing.Size(126, 17)
        Me.chkCustomerMailingList.TabIndex = 9
        Me.chkCustomerMailingList.Text = "Include in Mailing List"
        Me.chkCustomerMailingList.UseVisualStyleBackColor = True
        '
        'chkCustomerEmailInvoice
        '
        Me.chkCustomerEmailInvoice.AutoSize = True
        Me.chkCustomerEmailInvoice.Location = New System.Drawing.Point(271, 114)
        Me.chkCustomerEmailInvoice.Name = "chkCustomerEmailInvoice"
        Me.chkCustomerEmailInvoice.Size = New System.Drawing.Size(88, 17)
        Me.chkCustomerEmailInvoice.TabIndex = 9
        Me.chkCustomerEmailInvoice.Text = "Email Invoice"
        Me.chkCustomerEmailInvoice.UseVisualStyleBackColor = True
        '
        'chkCustomerAlwaysForwardBalances
        '
        Me.chkCustomerAlwaysForwardBalances.AutoSize = True
        Me.chkCustomerAlwaysForwardBalances.Location = New System.Drawing.Point(271, 158)
        Me.chkCustomerAlwaysForwardBalances.Name = "chkCustomerAlwaysForwardBalances"
        Me.chkCustomerAlwaysForwardBalances.Size = New System.Drawing.Size(186, 17)
        Me.chkCustomerAlwaysForwardBalances.TabIndex = 10
        Me.chkCustomerAlwaysForwardBalances.Text = "Always forward existing balances"
        Me.chkCustomerAlwaysForwardBalances.UseVisualStyleBackColor = True
        Me.chkCustomerAlwaysForwardBalances.Visible = False
        '
        'chkCustomerPenalizeBalanceForward
        '
        Me.chkCustomerPenalizeBalanceForward.AutoSize = True
        Me.chkCustomerPenalizeBalanceForward.Location = New System.Drawing.Point(271, 187)
        Me.chkCustomerPenalizeBalanceForward.Name = "chkCustomerPenalizeBalanceForward"
        Me.chkCustomerPenalizeBalanceForward.Size = New System.Drawing.Size(177, 17)
        Me.chkCustomerPenalizeBalanceForward.TabIndex = 11
        Me.chkCustomerPenalizeBalanceForward.Text = "Penalize for balance forwarding"
        Me.chkCustomerPenalizeBalanceForward.UseVisualStyleBackColor = True
        Me.chkCustomerPenalizeBalanceForward.Visible = False
        '
        'chkCustomerPaperInvoice
        '
        Me.chkCustomerPaperInvoice.AutoSize = True
        Me.chkCustomerPaperInvoice.Location = New System.Drawing.Point(271, 92)
        Me.chkCustomerPaperInvoice.Name = "chkCustomerPaperInvoice"
        Me.chkCustomerPaperInvoice.Size = New System.Drawing.Size(92, 17)
        Me.chkCustomerPaperInvoice.TabIndex = 8
        Me.chkCustomerPaperInvoice.Text = "Paper Invoice"
        Me.chkCustomerPaperInvoice.UseVisualStyleBackColor = True
        '
        'cboQuoteTemplate
        '
        Me.cboQuoteTemplate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboQuoteTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance2.BackColor = System.Drawing.Color.White
        Me.cboQuoteTemplate.DisplayLayout.Appearance = Appearance2
        Me.cboQuoteTemplate.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboQuoteTemplate.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboQuoteTemplate.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboQuoteTemplate.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.cboQuoteTemplate.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.cboQuoteTemplate.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboQuoteTemplate.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Arial"
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.ForeColor = System.Drawing.Color.White
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboQuoteTemplate.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.cboQuoteTemplate.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboQuoteTemplate.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboQuoteTemplate.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboQuoteTemplate.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboQuoteTemplate.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboQuoteTemplate.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboQuoteTemplate.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboQuoteTemplate.DisplayMember = "Template_Name"
        Me.cboQuoteTemplate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cboQuoteTemplate.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboQuoteTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboQuoteTemplate.Location = New System.Drawing.Point(13, 92)
        Me.cboQuoteTemplate.Name = "cboQuoteTemplate"
        Me.cboQuoteTemplate.Size = New System.Drawing.Size(242, 23)
        Me.cboQuoteTemplate.TabIndex = 1
        Me.cboQuoteTemplate.ValueMember = "Template_Name"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(16, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 13)
        Me.Label30.TabIndex = 101
        Me.Label30.Text = "Quote Template"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(124, 191)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(18, 13)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(56, 191)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "%"
        '
        'cboExempt
        '
        Me.cboExempt.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboExempt.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance26.BackColor = System.Drawing.Color.White
        Me.cboExempt.DisplayLayout.Appearance = Appearance26
        Me.cboExempt.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboExempt.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboExempt.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboExempt.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.cboExempt.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Me.cboExempt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboExempt.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Arial"
        Appearance25.FontData.SizeInPoints = 10.0!
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboExempt.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.cboExempt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboExempt.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboExempt.DisplayLayout.Override.SelectedRowAppearance = Appearance3
        Me.cboExempt.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboExempt.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboExempt.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboExempt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboExempt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboExempt.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboExempt.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboExempt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cboExempt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboExempt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboExempt.Location = New System.Drawing.Point(150, 188)
        Me.cboExempt.Name = "cboExempt"
        Me.cboExempt.Size = New System.Drawing.Size(105, 23)
        Me.cboExempt.TabIndex = 8
        '
        'txtTax2
        '
        Me.txtTax2.BackColor = System.Drawing.Color.White
        Me.txtTax2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax2.Location = New System.Drawing.Point(79, 188)
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.Size = New System.Drawing.Size(42, 23)
        Me.txtTax2.TabIndex = 7
        '
        'txtTax1
        '
        Me.txtTax1.BackColor = System.Drawing.Color.White
        Me.txtTax1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTax1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax1.Location = New System.Drawing.Point(13, 188)
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.Size = New System.Drawing.Size(42, 23)
        Me.txtTax1.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(153, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Tax Exempt"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(81, 171)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Tax 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Tax"
        '
        'cboPaymentType
        '
        Me.cboPaymentType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentType.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.BackColor = System.Drawing.Color.White
        Me.cboPaymentType.DisplayLayout.Appearance = Appearance5
        Me.cboPaymentType.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboPaymentType.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPaymentType.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPaymentType.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.cboPaymentType.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Me.cboPaymentType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPaymentType.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Arial"
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboPaymentType.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.cboPaymentType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentType.DisplayLayout.Override.RowSelectorAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentType.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.cboPaymentType.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentType.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentType.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboPaymentType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentType.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboPaymentType.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboPaymentType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cboPaymentType.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentType.Location = New System.Drawing.Point(134, 142)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.Size = New System.Drawing.Size(121, 23)
        Me.cboPaymentType.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(137, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Payment Type"
        '
        'cboPaymentTerms
        '
        Me.cboPaymentTerms.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPaymentTerms.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10.BackColor = System.Drawing.Color.White
        Me.cboPaymentTerms.DisplayLayout.Appearance = Appearance10
        Me.cboPaymentTerms.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboPaymentTerms.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPaymentTerms.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPaymentTerms.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.cboPaymentTerms.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Me.cboPaymentTerms.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPaymentTerms.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Arial"
        Appearance11.FontData.SizeInPoints = 10.0!
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.SelectedRowAppearance = Appearance22
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.cboPaymentTerms.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cboPaymentTerms.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cboPaymentTerms.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.cboPaymentTerms.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.cboPaymentTerms.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cboPaymentTerms.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.cboPaymentTerms.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentTerms.Location = New System.Drawing.Point(13, 142)
        Me.cboPaymentTerms.Name = "cboPaymentTerms"
        Me.cboPaymentTerms.Size = New System.Drawing.Size(115, 23)
        Me.cboPaymentTerms.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Payment Terms"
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
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboInvoiceTemplate.DisplayLayout.Override.RowSelectorAppearance = Appearance38
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectedRowAppearance = Appearance23
        Me.cboInvoiceTemplate.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
    End Sub
End Class
