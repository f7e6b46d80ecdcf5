Partial Class frmInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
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
        '
        'txtCustBillState
        '
        Me.txtCustBillState.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillState.Location = New System.Drawing.Point(166, 148)
        Me.txtCustBillState.Name = "txtCustBillState"
        Me.txtCustBillState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustBillState.TabIndex = 8
        '
        'txtCustBillCity
        '
        Me.txtCustBillCity.BackColor = System.Drawing.Color.White
        Me.txtCustBillCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustBillCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustBillCity.Location = New System.Drawing.Point(6, 148)
        Me.txtCustBillCity.Name = "txtCustBillCity"
        Me.txtCustBillCity.Size = New System.Drawing.Size(154, 23)
        Me.txtCustBillCity.TabIndex = 7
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
        Me.txtCustBillAddr1.TabIndex = 5
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.Black
        Me.lblCompanyName.Location = New System.Drawing.Point(7, 44)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(305, 17)
        Me.lblCompanyName.TabIndex = 112
        Me.lblCompanyName.Text = "Customer Name"
        '
        'txtCustConName
        '
        Me.txtCustConName.BackColor = System.Drawing.Color.White
        Me.txtCustConName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustConName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustConName.Location = New System.Drawing.Point(8, 62)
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
        Me.utcShipTo.Size = New System.Drawing.Size(767, 276)
        '
        'txtShipCosts
        '
        Me.txtShipCosts.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtShipCosts.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button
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
        Appearance60.BackColor = System.Drawing.Color.White
        Me.cboShipBy.DisplayLayout.Appearance = Appearance60
        Me.cboShipBy.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboShipBy.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboShipBy.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboShipBy.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Me.cboShipBy.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Me.cboShipBy.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboShipBy.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance62.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.FontData.Name = "Arial"
        Appearance62.FontData.SizeInPoints = 10.0!
        Appearance62.ForeColor = System.Drawing.Color.White
        Appearance62.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboShipBy.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.cboShipBy.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboShipBy.DisplayLayout.Override.RowSelectorAppearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance64.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboShipBy.DisplayLayout.Override.SelectedRowAppearance = Appearance64
        Me.cboShipBy.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboShipBy.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboShipBy.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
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
        Me.chkShipSameBill.Location = New System.Drawing.Point(150, 8)
        Me.chkShipSameBill.Name = "chkShipSameBill"
        Me.chkShipSameBill.Size = New System.Drawing.Size(181, 17)
        Me.chkShipSameBill.TabIndex = 0
        Me.chkShipSameBill.Text = "Same as Bill To Information"
        Me.chkShipSameBill.UseVisualStyleBackColor = True
        '
        'ugbShipToInformation
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Me.ugbShipToInformation.Appearance = Appearance65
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
        Me.ugbShipToInformation.Location = New System.Drawing.Point(13, 18)
        Me.ugbShipToInformation.Name = "ugbShipToInformation"
        Me.ugbShipToInformation.Size = New System.Drawing.Size(431, 217)
        Me.ugbShipToInformation.TabIndex = 1
        Me.ugbShipToInformation.Text = "Ship To Information"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(6, 178)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(192, 16)
        Me.Label42.TabIndex = 140
        Me.Label42.Text = "Country"
        '
        'txtCustShipToCountry
        '
        Me.txtCustShipToCountry.BackColor = System.Drawing.Color.White
        Me.txtCustShipToCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToCountry.Location = New System.Drawing.Point(6, 194)
        Me.txtCustShipToCountry.Multiline = True
        Me.txtCustShipToCountry.Name = "txtCustShipToCountry"
        Me.txtCustShipToCountry.Size = New System.Drawing.Size(414, 23)
        Me.txtCustShipToCountry.TabIndex = 139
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
        Me.Label19.Location = New System.Drawing.Point(332, 136)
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
        Me.Label20.Location = New System.Drawing.Point(270, 136)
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
        Me.Label21.Location = New System.Drawing.Point(6, 136)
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
        Me.txtCustShipToPostal.Location = New System.Drawing.Point(332, 152)
        Me.txtCustShipToPostal.Name = "txtCustShipToPostal"
        Me.txtCustShipToPostal.Size = New System.Drawing.Size(88, 23)
        Me.txtCustShipToPostal.TabIndex = 5
        '
        'txtCustShipToState
        '
        Me.txtCustShipToState.BackColor = System.Drawing.Color.White
        Me.txtCustShipToState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToState.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToState.Location = New System.Drawing.Point(270, 152)
        Me.txtCustShipToState.Name = "txtCustShipToState"
        Me.txtCustShipToState.Size = New System.Drawing.Size(56, 23)
        Me.txtCustShipToState.TabIndex = 4
        '
        'txtCustShipToCity
        '
        Me.txtCustShipToCity.BackColor = System.Drawing.Color.White
        Me.txtCustShipToCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustShipToCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustShipToCity.Location = New System.Drawing.Point(6, 152)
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
        Me.utcInvoiceSettings.Controls.Add(Me.ugbCustomInvoiceFields)
        Me.utcInvoiceSettings.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcInvoiceSettings.Name = "utcInvoiceSettings"
        Me.utcInvoiceSettings.Size = New System.Drawing.Size(767, 276)
        '
        'UltraGroupBox2
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Appearance66.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.Appearance = Appearance66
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
        Me.UltraGroupBox2.Location = New System.Drawing.Point(70, 10)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(362, 210)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Invoice Settings"
        '
        'txtTax2
        '
        Appearance67.FontData.SizeInPoints = 9.0!
        Me.txtTax2.Appearance = Appearance67
        Me.txtTax2.Location = New System.Drawing.Point(174, 117)
        Me.txtTax2.MaskInput = "{LOC}nn.nnnn"
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.NullText = "0"
        Me.txtTax2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTax2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTax2.Size = New System.Drawing.Size(42, 23)
        Me.txtTax2.TabIndex = 124
        '
        'txtTax1
        '
        Appearance68.FontData.SizeInPoints = 9.0!
        Me.txtTax1.Appearance = Appearance68
        Me.txtTax1.Location = New System.Drawing.Point(108, 117)
        Me.txtTax1.MaskInput = "{LOC}nn.nnnn"
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.NullText = "0"
        Me.txtTax1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTax1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTax1.Size = New System.Drawing.Size(42, 23)
        Me.txtTax1.TabIndex = 123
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
        Appearance69.BackColor = System.Drawing.Color.White
        Me.cboPaymentTerms.DisplayLayout.Appearance = Appearance69
        Me.cboPaymentTerms.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.cboPaymentTerms.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.cboPaymentTerms.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPaymentTerms.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance70.BackColor = System.Drawing.Color.Transparent
        Me.cboPaymentTerms.DisplayLayout.Override.CardAreaAppearance = Appearance70
        Me.cboPaymentTerms.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.cboPaymentTerms.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance71.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.Name = "Arial"
        Appearance71.FontData.SizeInPoints = 10.0!
        Appearance71.ForeColor = System.Drawing.Color.White
        Appearance71.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderAppearance = Appearance71
        Me.cboPaymentTerms.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance72.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance72.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.RowSelectorAppearance = Appearance72
        Appearance73.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance73.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cboPaymentTerms.DisplayLayout.Override.SelectedRowAppearance = Appearance73
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.cboPaymentTerms.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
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
        'ugbCustomInvoiceFields
        '
        Me.ugbCustomInvoiceFields.Appearance = Appearance66
        Me.ugbCustomInvoiceFields.Controls.Add(Me.lblInvoiceField1)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.txtInvoiceField1)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.hdnInvoiceField1)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.lblInvoiceField2)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.txtInvoiceField2)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.hdnInvoiceField2)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.lblInvoiceField3)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.txtInvoiceField3)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.hdnInvoiceField3)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.lblInvoiceField4)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.txtInvoiceField4)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.hdnInvoiceField4)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.lblInvoiceField5)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.txtInvoiceField5)
        Me.ugbCustomInvoiceFields.Controls.Add(Me.hdnInvoiceField5)
        Me.ugbCustomInvoiceFields.Location = New System.Drawing.Point(440, 10)
        Me.ugbCustomInvoiceFields.Name = "ugbCustomInvoiceFields"
        Me.ugbCustomInvoiceFields.Size = New System.Drawing.Size(235, 260)
        Me.ugbCustomInvoiceFields.TabIndex = 1
        Me.ugbCustomInvoiceFields.Text = "Invoice Custom Fields"
        '
        'lblInvoiceField1
        '
        Me.lblInvoiceField1.BackColor = System.Drawing.Color.Transparent
        Me.lblInvoiceField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceField1.ForeColor = System.Drawing.Color.Black
        Me.lblInvoiceField1.Location = New System.Drawing.Point(11, 23)
        Me.lblInvoiceField1.Name = "lblInvoiceField1"
        Me.lblInvoiceField1.Size = New System.Drawing.Size(144, 16)
        Me.lblInvoiceField1.TabIndex = 0
        Me.lblInvoiceField1.Text = "Custom Field 1"
        Me.lblInvoiceField1.Visible = False
        '
        'txtInvoiceField1
        '
        Me.txtInvoiceField1.BackColor = System.Drawing.Color.White
        Me.txtInvoiceField1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceField1.Location = New System.Drawing.Point(11, 39)
        Me.txtInvoiceField1.Name = "txtInvoiceField1"
        Me.txtInvoiceField1.Size = New System.Drawing.Size(212, 23)
        Me.txtInvoiceField1.TabIndex = 4
        Me.txtInvoiceField1.Visible = False
        '
        'hdnInvoiceField1
        '
        Me.hdnInvoiceField1.Location = New System.Drawing.Point(11, 39)
        Me.hdnInvoiceField1.Name = "hdnInvoiceField1"
        Me.hdnInvoiceField1.Size = New System.Drawing.Size(212, 21)
        Me.hdnInvoiceField1.TabIndex = 5
        Me.hdnInvoiceField1.Visible = False
        '
        'lblInvoiceField2
        '
        Me.lblInvoiceField2.BackColor = System.Drawing.Color.Transparent
        Me.lblInvoiceField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceField2.ForeColor = System.Drawing.Color.Black
        Me.lblInvoiceField2.Location = New System.Drawing.Point(11, 70)
        Me.lblInvoiceField2.Name = "lblInvoiceField2"
        Me.lblInvoiceField2.Size = New System.Drawing.Size(152, 16)
        Me.lblInvoiceField2.TabIndex = 6
        Me.lblInvoiceField2.Text = "Custom Field 2"
        Me.lblInvoiceField2.Visible = False
        '
        'txtInvoiceField2
        '
        Me.txtInvoiceField2.BackColor = System.Drawing.Color.White
        Me.txtInvoiceField2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceField2.Location = New System.Drawing.Point(11, 86)
        Me.txtInvoiceField2.Name = "txtInvoiceField2"
        Me.txtInvoiceField2.Size = New System.Drawing.Size(212, 23)
        Me.txtInvoiceField2.TabIndex = 5
        Me.txtInvoiceField2.Visible = False
        '
        'hdnInvoiceField2
        '
        Me.hdnInvoiceField2.Location = New System.Drawing.Point(11, 86)
        Me.hdnInvoiceField2.Name = "hdnInvoiceField2"
        Me.hdnInvoiceField2.Size = New System.Drawing.Size(212, 21)
        Me.hdnInvoiceField2.TabIndex = 7
        Me.hdnInvoiceField2.Visible = False
        '
        'lblInvoiceField3
        '
        Me.lblInvoiceField3.BackColor = System.Drawing.Color.Transparent
        Me.lblInvoiceField3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceField3.ForeColor = System.Drawing.Color.Black
        Me.lblInvoiceField3.Location = New System.Drawing.Point(11, 117)
        Me.lblInvoiceField3.Name = "lblInvoiceField3"
        Me.lblInvoiceField3.Size = New System.Drawing.Size(144, 16)
        Me.lblInvoiceField3.TabIndex = 8
        Me.lblInvoiceField3.Text = "Custom Field 3"
        Me.lblInvoiceField3.Visible = False
        '
        'txtInvoiceField3
        '
        Me.txtInvoiceField3.BackColor = System.Drawing.Color.White
        Me.txtInvoiceField3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceField3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceField3.Location = New System.Drawing.Point(11, 133)
        Me.txtInvoiceField3.Name = "txtInvoiceField3"
        Me.txtInvoiceField3.Size = New System.Drawing.Size(212, 23)
        Me.txtInvoiceField3.TabIndex = 6
        Me.txtInvoiceField3.Visible = False
        '
        'hdnInvoiceField3
        '
        Me.hdnInvoiceField3.Location = New System.Drawing.Point(11, 133)
        Me.hdnInvoiceField3.Name = "hdnInvoiceField3"
        Me.hdnInvoiceField3.Size = New System.Drawing.Size(212, 21)
        Me.hdnInvoiceField3.TabIndex = 9
        Me.hdnInvoiceField3.Visible = False
        '
        'lblInvoiceField4
        '
        Me.lblInvoiceField4.BackColor = System.Drawing.Color.Transparent
        Me.lblInvoiceField4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceField4.ForeColor = System.Drawing.Color.Black
        Me.lblInvoiceField4.Location = New System.Drawing.Point(11, 164)
        Me.lblInvoiceField4.Name = "lblInvoiceField4"
        Me.lblInvoiceField4.Size = New System.Drawing.Size(144, 16)
        Me.lblInvoiceField4.TabIndex = 10
        Me.lblInvoiceField4.Text = "Custom Field 4"
        Me.lblInvoiceField4.Visible = False
        '
        'txtInvoiceField4
        '
        Me.txtInvoiceField4.BackColor = System.Drawing.Color.White
        Me.txtInvoiceField4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceField4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceField4.Location = New System.Drawing.Point(11, 180)
        Me.txtInvoiceField4.Name = "txtInvoiceField4"
        Me.txtInvoiceField4.Size = New System.Drawing.Size(212, 23)
        Me.txtInvoiceField4.TabIndex = 7
        Me.txtInvoiceField4.Visible = False
        '
        'hdnInvoiceField4
        '
        Me.hdnInvoiceField4.Location = New System.Drawing.Point(11, 180)
        Me.hdnInvoiceField4.Name = "hdnInvoiceField4"
        Me.hdnInvoiceField4.Size = New System.Drawing.Size(212, 21)
        Me.hdnInvoiceField4.TabIndex = 11
        Me.hdnInvoiceField4.Visible = False
        '
        'lblInvoiceField5
        '
        Me.lblInvoiceField5.BackColor = System.Drawing.Color.Transparent
        Me.lblInvoiceField5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceField5.ForeColor = System.Drawing.Color.Black
        Me.lblInvoiceField5.Location = New System.Drawing.Point(11, 211)
        Me.lblInvoiceField5.Name = "lblInvoiceField5"
        Me.lblInvoiceField5.Size = New System.Drawing.Size(144, 16)
        Me.lblInvoiceField5.TabIndex = 12
        Me.lblInvoiceField5.Text = "Custom Field 5"
        Me.lblInvoiceField5.Visible = False
        '
        'txtInvoiceField5
        '
        Me.txtInvoiceField5.BackColor = System.Drawing.Color.White
        Me.txtInvoiceField5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceField5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiceField5.Location = New System.Drawing.Point(11, 227)
        Me.txtInvoiceField5.Name = "txtInvoiceField5"
        Me.txtInvoiceField5.Size = New System.Drawing.Size(212, 23)
        Me.txtInvoiceField5.TabIndex = 8
        Me.txtInvoiceField5.Visible = False
        '
        'hdnInvoiceField5
        '
        Me.hdnInvoiceField5.Location = New System.Drawing.Point(11, 227)
        Me.hdnInvoiceField5.Name = "hdnInvoiceField5"
        Me.hdnInvoiceField5.Size = New System.Drawing.Size(212, 21)
        Me.hdnInvoiceField5.TabIndex = 13
        Me.hdnInvoiceField5.Visible = False
        '
        'utcRecurring
        '
        Me.utcRecurring.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcRecurring.Name = "utcRecurring"
        Me.utcRecurring.Size = New System.Drawing.Size(767, 276)
        '
        'utcItems
        '
        Me.utcItems.Controls.Add(Me.pnCustomerInvoices)
        Me.utcItems.Controls.Add(Me.pnInvoiceItemsLeft)
        Me.utcItems.Location = New System.Drawing.Point(1, 38)
        Me.utcItems.Name = "utcItems"
        Me.utcItems.Padding = New System.Windows.Forms.Padding(5)
        Me.utcItems.Size = New System.Drawing.Size(767, 240)
        '
        'pnCustomerInvoices
        '
        Me.pnCustomerInvoices.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInvoices.Controls.Add(Me.Panel2)
        Me.pnCustomerInvoices.Controls.Add(Me.Panel1)
        Me.pnCustomerInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCustomerInvoices.Location = New System.Drawing.Point(80, 5)
        Me.pnCustomerInvoices.Name = "pnCustomerInvoices"
        Me.pnCustomerInvoices.Size = New System.Drawing.Size(682, 230)
        Me.pnCustomerInvoices.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ugItems)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(682, 195)
        Me.Panel2.TabIndex = 8
        '
        'ugItems
        '
        Me.ugItems.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance74.BackColor = System.Drawing.Color.Transparent
        Me.ugItems.DisplayLayout.Appearance = Appearance74
        Me.ugItems.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugItems.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.ugItems.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugItems.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Appearance75.BackColor = System.Drawing.Color.Transparent
        Me.ugItems.DisplayLayout.Override.CardAreaAppearance = Appearance75
        Me.ugItems.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugItems.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance76.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance76.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance76.FontData.BoldAsString = "True"
        Appearance76.FontData.Name = "Arial"
        Appearance76.FontData.SizeInPoints = 10.0!
        Appearance76.ForeColor = System.Drawing.Color.White
        Appearance76.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugItems.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.ugItems.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance77.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugItems.DisplayLayout.Override.RowSelectorAppearance = Appearance77
        Me.ugItems.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance78.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance78.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugItems.DisplayLayout.Override.SelectedRowAppearance = Appearance78
        Me.ugItems.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
    End Sub

End Class
