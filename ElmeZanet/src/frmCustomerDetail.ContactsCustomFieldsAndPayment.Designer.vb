Partial Class frmCustomerDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerDetail))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim AppearanceQuotes As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim AppearancePayments As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim AppearanceInvoices As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim AppearanceEmail As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim AppearanceRefunds As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.cboInvoiceTemplate.Location = New System.Drawing.Point(13, 45)
        Me.cboInvoiceTemplate.Name = "cboInvoiceTemplate"
        Me.cboInvoiceTemplate.Size = New System.Drawing.Size(242, 23)
        Me.cboInvoiceTemplate.TabIndex = 0
        Me.cboInvoiceTemplate.ValueMember = "Template_Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Invoice Template"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl3.Controls.Add(Me.ugbCustomDetails)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 38)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(918, 291)
        '
        'UltraGroupBox4
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.FontData.BoldAsString = "True"
        Me.UltraGroupBox4.Appearance = Appearance25
        Me.UltraGroupBox4.Controls.Add(Me.Label27)
        Me.UltraGroupBox4.Controls.Add(Me.Label28)
        Me.UltraGroupBox4.Controls.Add(Me.txtCustContactFax)
        Me.UltraGroupBox4.Controls.Add(Me.txtCustContactPhone2)
        Me.UltraGroupBox4.Controls.Add(Me.Label24)
        Me.UltraGroupBox4.Controls.Add(Me.Label25)
        Me.UltraGroupBox4.Controls.Add(Me.txtCustContactTitle)
        Me.UltraGroupBox4.Controls.Add(Me.txtCustContactName)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(125, 10)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(416, 265)
        Me.UltraGroupBox4.TabIndex = 0
        Me.UltraGroupBox4.Text = "Customer Contact Information"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(228, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 16)
        Me.Label27.TabIndex = 61
        Me.Label27.Text = "Fax"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(228, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 16)
        Me.Label28.TabIndex = 60
        Me.Label28.Text = "Phone 2"
        '
        'txtCustContactFax
        '
        Me.txtCustContactFax.BackColor = System.Drawing.Color.White
        Me.txtCustContactFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustContactFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustContactFax.Location = New System.Drawing.Point(228, 91)
        Me.txtCustContactFax.Name = "txtCustContactFax"
        Me.txtCustContactFax.Size = New System.Drawing.Size(178, 23)
        Me.txtCustContactFax.TabIndex = 3
        '
        'txtCustContactPhone2
        '
        Me.txtCustContactPhone2.BackColor = System.Drawing.Color.White
        Me.txtCustContactPhone2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustContactPhone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustContactPhone2.Location = New System.Drawing.Point(228, 44)
        Me.txtCustContactPhone2.Name = "txtCustContactPhone2"
        Me.txtCustContactPhone2.Size = New System.Drawing.Size(178, 23)
        Me.txtCustContactPhone2.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(11, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 16)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "Contact Title"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(11, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(152, 16)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "Contact Name"
        '
        'txtCustContactTitle
        '
        Me.txtCustContactTitle.BackColor = System.Drawing.Color.White
        Me.txtCustContactTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustContactTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustContactTitle.Location = New System.Drawing.Point(11, 91)
        Me.txtCustContactTitle.Name = "txtCustContactTitle"
        Me.txtCustContactTitle.Size = New System.Drawing.Size(212, 23)
        Me.txtCustContactTitle.TabIndex = 2
        '
        'txtCustContactName
        '
        Me.txtCustContactName.BackColor = System.Drawing.Color.White
        Me.txtCustContactName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustContactName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustContactName.Location = New System.Drawing.Point(11, 44)
        Me.txtCustContactName.Name = "txtCustContactName"
        Me.txtCustContactName.Size = New System.Drawing.Size(212, 23)
        Me.txtCustContactName.TabIndex = 0
        '
        'ugbCustomDetails
        '
        Me.ugbCustomDetails.Appearance = Appearance25
        Me.ugbCustomDetails.Controls.Add(Me.lblCustomerField1)
        Me.ugbCustomDetails.Controls.Add(Me.txtCustomerField1)
        Me.ugbCustomDetails.Controls.Add(Me.hdnCustomerField1)
        Me.ugbCustomDetails.Controls.Add(Me.lblCustomerField2)
        Me.ugbCustomDetails.Controls.Add(Me.txtCustomerField2)
        Me.ugbCustomDetails.Controls.Add(Me.hdnCustomerField2)
        Me.ugbCustomDetails.Controls.Add(Me.lblCustomerField3)
        Me.ugbCustomDetails.Controls.Add(Me.txtCustomerField3)
        Me.ugbCustomDetails.Controls.Add(Me.hdnCustomerField3)
        Me.ugbCustomDetails.Controls.Add(Me.lblCustomerField4)
        Me.ugbCustomDetails.Controls.Add(Me.txtCustomerField4)
        Me.ugbCustomDetails.Controls.Add(Me.hdnCustomerField4)
        Me.ugbCustomDetails.Controls.Add(Me.lblCustomerField5)
        Me.ugbCustomDetails.Controls.Add(Me.txtCustomerField5)
        Me.ugbCustomDetails.Controls.Add(Me.hdnCustomerField5)
        Me.ugbCustomDetails.Location = New System.Drawing.Point(550, 10)
        Me.ugbCustomDetails.Name = "ugbCustomDetails"
        Me.ugbCustomDetails.Size = New System.Drawing.Size(235, 265)
        Me.ugbCustomDetails.Text = "Other Custom Details"
        '
        'lblCustomerField1
        '
        Me.lblCustomerField1.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerField1.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerField1.Location = New System.Drawing.Point(11, 28)
        Me.lblCustomerField1.Name = "lblCustomerField1"
        Me.lblCustomerField1.Size = New System.Drawing.Size(144, 16)
        Me.lblCustomerField1.Text = "Custom Field 1"
        Me.lblCustomerField1.Visible = False
        '
        'txtCustomerField1
        '
        Me.txtCustomerField1.BackColor = System.Drawing.Color.White
        Me.txtCustomerField1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomerField1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerField1.Location = New System.Drawing.Point(11, 44)
        Me.txtCustomerField1.Name = "txtCustomerField1"
        Me.txtCustomerField1.Size = New System.Drawing.Size(212, 23)
        Me.txtCustomerField1.TabIndex = 4
        Me.txtCustomerField1.Visible = False
        '
        'hdnCustomerField1
        '
        Me.hdnCustomerField1.Location = New System.Drawing.Point(11, 44)
        Me.hdnCustomerField1.Name = "hdnCustomerField1"
        Me.hdnCustomerField1.Size = New System.Drawing.Size(212, 23)
        Me.hdnCustomerField1.Visible = False
        '
        'lblCustomerField2
        '
        Me.lblCustomerField2.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerField2.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerField2.Location = New System.Drawing.Point(11, 75)
        Me.lblCustomerField2.Name = "lblCustomerField2"
        Me.lblCustomerField2.Size = New System.Drawing.Size(152, 16)
        Me.lblCustomerField2.Text = "Custom Field 2"
        Me.lblCustomerField2.Visible = False
        '
        'txtCustomerField2
        '
        Me.txtCustomerField2.BackColor = System.Drawing.Color.White
        Me.txtCustomerField2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomerField2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerField2.Location = New System.Drawing.Point(11, 91)
        Me.txtCustomerField2.Name = "txtCustomerField2"
        Me.txtCustomerField2.Size = New System.Drawing.Size(212, 23)
        Me.txtCustomerField2.TabIndex = 5
        Me.txtCustomerField2.Visible = False
        '
        'hdnCustomerField2
        '
        Me.hdnCustomerField2.Location = New System.Drawing.Point(11, 91)
        Me.hdnCustomerField2.Name = "hdnCustomerField2"
        Me.hdnCustomerField2.Size = New System.Drawing.Size(212, 23)
        Me.hdnCustomerField2.Visible = False
        '
        'lblCustomerField3
        '
        Me.lblCustomerField3.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerField3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerField3.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerField3.Location = New System.Drawing.Point(11, 122)
        Me.lblCustomerField3.Name = "lblCustomerField3"
        Me.lblCustomerField3.Size = New System.Drawing.Size(144, 16)
        Me.lblCustomerField3.Text = "Custom Field 3"
        Me.lblCustomerField3.Visible = False
        '
        'txtCustomerField3
        '
        Me.txtCustomerField3.BackColor = System.Drawing.Color.White
        Me.txtCustomerField3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomerField3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerField3.Location = New System.Drawing.Point(11, 138)
        Me.txtCustomerField3.Name = "txtCustomerField3"
        Me.txtCustomerField3.Size = New System.Drawing.Size(212, 23)
        Me.txtCustomerField3.TabIndex = 6
        Me.txtCustomerField3.Visible = False
        '
        'hdnCustomerField3
        '
        Me.hdnCustomerField3.Location = New System.Drawing.Point(11, 138)
        Me.hdnCustomerField3.Name = "hdnCustomerField3"
        Me.hdnCustomerField3.Size = New System.Drawing.Size(212, 23)
        Me.hdnCustomerField3.Visible = False
        '
        'lblCustomerField4
        '
        Me.lblCustomerField4.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerField4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerField4.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerField4.Location = New System.Drawing.Point(11, 169)
        Me.lblCustomerField4.Name = "lblCustomerField4"
        Me.lblCustomerField4.Size = New System.Drawing.Size(144, 16)
        Me.lblCustomerField4.Text = "Custom Field 4"
        Me.lblCustomerField4.Visible = False
        '
        'txtCustomerField4
        '
        Me.txtCustomerField4.BackColor = System.Drawing.Color.White
        Me.txtCustomerField4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomerField4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerField4.Location = New System.Drawing.Point(11, 185)
        Me.txtCustomerField4.Name = "txtCustomerField4"
        Me.txtCustomerField4.Size = New System.Drawing.Size(212, 23)
        Me.txtCustomerField4.TabIndex = 7
        Me.txtCustomerField4.Visible = False
        '
        'hdnCustomerField4
        '
        Me.hdnCustomerField4.Location = New System.Drawing.Point(11, 169)
        Me.hdnCustomerField4.Name = "hdnCustomerField4"
        Me.hdnCustomerField4.Size = New System.Drawing.Size(212, 23)
        Me.hdnCustomerField4.Visible = False
        '
        'lblCustomerField5
        '
        Me.lblCustomerField5.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerField5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerField5.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerField5.Location = New System.Drawing.Point(11, 216)
        Me.lblCustomerField5.Name = "lblCustomerField5"
        Me.lblCustomerField5.Size = New System.Drawing.Size(144, 16)
        Me.lblCustomerField5.Text = "Custom Field 5"
        Me.lblCustomerField5.Visible = False
        '
        'txtCustomerField5
        '
        Me.txtCustomerField5.BackColor = System.Drawing.Color.White
        Me.txtCustomerField5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomerField5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerField5.Location = New System.Drawing.Point(11, 232)
        Me.txtCustomerField5.Name = "txtCustomerField5"
        Me.txtCustomerField5.Size = New System.Drawing.Size(212, 23)
        Me.txtCustomerField5.TabIndex = 8
        Me.txtCustomerField5.Visible = False
        '
        'hdnCustomerField5
        '
        Me.hdnCustomerField5.Location = New System.Drawing.Point(11, 232)
        Me.hdnCustomerField5.Name = "hdnCustomerField5"
        Me.hdnCustomerField5.Size = New System.Drawing.Size(212, 23)
        Me.hdnCustomerField5.Visible = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(918, 291)
        '
        'UltraGroupBox5
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Me.UltraGroupBox5.Appearance = Appearance26
        Me.UltraGroupBox5.Controls.Add(Me.Label36)
        Me.UltraGroupBox5.Controls.Add(Me.Label37)
        Me.UltraGroupBox5.Controls.Add(Me.txtCustCHKAccountNum)
        Me.UltraGroupBox5.Controls.Add(Me.txtCustCHKRouting)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(371, 3)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(236, 212)
        Me.UltraGroupBox5.TabIndex = 135
        Me.UltraGroupBox5.Text = "Checking Account Information"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(11, 75)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(144, 16)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "Account Number"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(11, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(152, 16)
        Me.Label37.TabIndex = 56
        Me.Label37.Text = "Routing Number"
        '
        'txtCustCHKAccountNum
        '
        Me.txtCustCHKAccountNum.BackColor = System.Drawing.Color.White
        Me.txtCustCHKAccountNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCHKAccountNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCHKAccountNum.Location = New System.Drawing.Point(11, 91)
        Me.txtCustCHKAccountNum.Name = "txtCustCHKAccountNum"
        Me.txtCustCHKAccountNum.Size = New System.Drawing.Size(212, 23)
        Me.txtCustCHKAccountNum.TabIndex = 1
        '
        'txtCustCHKRouting
        '
        Me.txtCustCHKRouting.BackColor = System.Drawing.Color.White
        Me.txtCustCHKRouting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCHKRouting.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCHKRouting.Location = New System.Drawing.Point(11, 44)
        Me.txtCustCHKRouting.Name = "txtCustCHKRouting"
        Me.txtCustCHKRouting.Size = New System.Drawing.Size(212, 23)
        Me.txtCustCHKRouting.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.FontData.BoldAsString = "True"
        Me.UltraGroupBox3.Appearance = Appearance27
        Me.UltraGroupBox3.Controls.Add(Me.txtCustCCCVV)
        Me.UltraGroupBox3.Controls.Add(Me.Label31)
        Me.UltraGroupBox3.Controls.Add(Me.Label34)
        Me.UltraGroupBox3.Controls.Add(Me.CheckBox1)
        Me.UltraGroupBox3.Controls.Add(Me.Label2)
        Me.UltraGroupBox3.Controls.Add(Me.txtCustCCExpMonth)
        Me.UltraGroupBox3.Controls.Add(Me.txtCustCCExpYear)
        Me.UltraGroupBox3.Controls.Add(Me.Label32)
        Me.UltraGroupBox3.Controls.Add(Me.Label33)
        Me.UltraGroupBox3.Controls.Add(Me.txtCustCCCardNumber)
        Me.UltraGroupBox3.Controls.Add(Me.txtCustCCNameOnCard)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(6, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(359, 212)
        Me.UltraGroupBox3.TabIndex = 134
        Me.UltraGroupBox3.Text = "Credit Card Information"
        '
        'txtCustCCCVV
        '
        Me.txtCustCCCVV.BackColor = System.Drawing.Color.White
        Me.txtCustCCCVV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCCCVV.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCCCVV.Location = New System.Drawing.Point(288, 117)
        Me.txtCustCCCVV.Name = "txtCustCCCVV"
        Me.txtCustCCCVV.Size = New System.Drawing.Size(61, 23)
        Me.txtCustCCCVV.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(228, 121)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 16)
        Me.Label31.TabIndex = 136
        Me.Label31.Text = "CCV #"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(271, 97)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "/"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(14, 120)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(181, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Same as Bill To Information"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(228, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Expiration"
        '
        'txtCustCCExpMonth
        '
        Me.txtCustCCExpMonth.BackColor = System.Drawing.Color.White
        Me.txtCustCCExpMonth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCCExpMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCCExpMonth.Location = New System.Drawing.Point(228, 91)
        Me.txtCustCCExpMonth.Name = "txtCustCCExpMonth"
        Me.txtCustCCExpMonth.Size = New System.Drawing.Size(39, 23)
        Me.txtCustCCExpMonth.TabIndex = 2
        '
        'txtCustCCExpYear
        '
        Me.txtCustCCExpYear.BackColor = System.Drawing.Color.White
        Me.txtCustCCExpYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCCExpYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCCExpYear.Location = New System.Drawing.Point(288, 91)
        Me.txtCustCCExpYear.Name = "txtCustCCExpYear"
        Me.txtCustCCExpYear.Size = New System.Drawing.Size(61, 23)
        Me.txtCustCCExpYear.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(11, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(144, 16)
        Me.Label32.TabIndex = 57
        Me.Label32.Text = "Credit Card Number"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(11, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 16)
        Me.Label33.TabIndex = 56
        Me.Label33.Text = "Name on Credit Card"
        '
        'txtCustCCCardNumber
        '
        Me.txtCustCCCardNumber.BackColor = System.Drawing.Color.White
        Me.txtCustCCCardNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCCCardNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCCCardNumber.Location = New System.Drawing.Point(11, 91)
        Me.txtCustCCCardNumber.Name = "txtCustCCCardNumber"
        Me.txtCustCCCardNumber.Size = New System.Drawing.Size(212, 23)
        Me.txtCustCCCardNumber.TabIndex = 1
        '
        'txtCustCCNameOnCard
        '
        Me.txtCustCCNameOnCard.BackColor = System.Drawing.Color.White
        Me.txtCustCCNameOnCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustCCNameOnCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustCCNameOnCard.Location = New System.Drawing.Point(11, 44)
        Me.txtCustCCNameOnCard.Name = "txtCustCCNameOnCard"
        Me.txtCustCCNameOnCard.Size = New System.Drawing.Size(212, 23)
        Me.txtCustCCNameOnCard.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ugCustomerSearch)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(582, 444)
        '
        'ugCustomerSearch
        '
        Me.ugCustomerSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance28.BackColor = System.Drawing.Color.White
        Me.ugCustomerSearch.DisplayLayout.Appearance = Appearance28
        Me.ugCustomerSearch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugCustomerSearch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugCustomerSearch.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.ugCustomerSearch.DisplayLayout.MaxColScrollRegions = 1
        Me.ugCustomerSearch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugCustomerSearch.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugCustomerSearch.DisplayLayout.Override.ActiveRowAppearance = Appearance33
        Me.ugCustomerSearch.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugCustomerSearch.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.ugCustomerSearch.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.ugCustomerSearch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugCustomerSearch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Me.ugCustomerSearch.DisplayLayout.Override.CardAreaAppearance = Appearance34
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugCustomerSearch.DisplayLayout.Override.CellAppearance = Appearance35
        Me.ugCustomerSearch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugCustomerSearch.DisplayLayout.Override.CellPadding = 0
        Me.ugCustomerSearch.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.ugCustomerSearch.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.Name = "Arial"
        Appearance37.FontData.SizeInPoints = 10.0!
        Appearance37.ForeColor = System.Drawing.Color.White
        Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ugCustomerSearch.DisplayLayout.Override.HeaderAppearance = Appearance37
        Me.ugCustomerSearch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugCustomerSearch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.ugCustomerSearch.DisplayLayout.Override.RowAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugCustomerSearch.DisplayLayout.Override.RowSelectorAppearance = Appearance39
        Me.ugCustomerSearch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugCustomerSearch.DisplayLayout.Override.SelectedRowAppearance = Appearance40
        Me.ugCustomerSearch.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugCustomerSearch.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugCustomerSearch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.ugCustomerSearch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugCustomerSearch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugCustomerSearch.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugCustomerSearch.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugCustomerSearch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        Me.ugCustomerSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugCustomerSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugCustomerSearch.Location = New System.Drawing.Point(0, 0)
        Me.ugCustomerSearch.Name = "ugCustomerSearch"
        Me.ugCustomerSearch.Size = New System.Drawing.Size(582, 444)
        Me.ugCustomerSearch.TabIndex = 1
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
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(767, 520)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'pnMain
        '
        Me.pnMain.BackColor = System.Drawing.Color.Gray
        Me.pnMain.Controls.Add(Me.Panel3)
        Me.pnMain.Controls.Add(Me.Panel1)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(930, 715)
        Me.pnMain.TabIndex = 51
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.pnCustomerInfoTabs)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 115)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(930, 600)
        Me.Panel3.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.UltraTabControl1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(5, 335)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(920, 260)
        Me.Panel7.TabIndex = 1
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageList = Me.ImageList1
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(920, 260)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 2
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixedWithOverflow
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        '
        'AppearanceQuotes
        '
        AppearanceQuotes.Image = "shopping_cart.png"
        UltraTab1.ActiveAppearance = AppearanceQuotes
        '
        'Appearance19
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.Image = "shopping_cart.png"
        UltraTab1.Appearance = Appearance19
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Invoices"
        '
        'AppearancePayments
        '
        AppearancePayments.Image = Global.ElmeZa.net.My.Resources.Resources.notice_board
        UltraTab4.Appearance = AppearancePayments
        UltraTab4.TabPage = Me.UltraTabPageControl13
        UltraTab4.Text = "Recurring Invoices"
        '
        'AppearanceInvoices
        '
        AppearanceInvoices.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart
        UltraTab2.Appearance = AppearanceInvoices
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "Payments"
        '
        'AppearanceEmail
        '
        AppearanceEmail.Image = Global.ElmeZa.net.My.Resources.Resources.to_do_list
        UltraTab3.Appearance = AppearanceEmail
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Quotes"
        '
        'AppearanceRefunds
        '
        AppearanceRefunds.Image = Global.ElmeZa.net.My.Resources.Resources.ipod
        UltraTab6.Appearance = AppearanceRefunds
        UltraTab6.TabPage = Me.UltraTabPageControl10
        UltraTab6.Text = "Credit"
        UltraTab6.Visible = False
        '
        'Appearance16
        '
        Appearance16.Image = Global.ElmeZa.net.My.Resources.Resources.credit_card
        UltraTab5.Appearance = Appearance16
        UltraTab5.TabPage = Me.UltraTabPageControl11
        UltraTab5.Text = "Refunds"
        UltraTab5.Visible = False
        '
        'Appearance17
        '
        Appearance17.Image = "message.png"
        UltraTab7.Appearance = Appearance17
        UltraTab7.TabPage = Me.UltraTabPageControl12
        UltraTab7.Text = "Notes"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab2, UltraTab3, UltraTab6, UltraTab5, UltraTab7})
        Me.UltraTabControl1.TabsPerRow = 5
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(918, 221)
        '
        'pnCustomerInfoTabs
        '
        Me.pnCustomerInfoTabs.BackColor = System.Drawing.Color.Transparent
        Me.pnCustomerInfoTabs.Controls.Add(Me.utcCustomers)
        Me.pnCustomerInfoTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnCustomerInfoTabs.Location = New System.Drawing.Point(5, 5)
        Me.pnCustomerInfoTabs.Name = "pnCustomerInfoTabs"
        Me.pnCustomerInfoTabs.Size = New System.Drawing.Size(920, 330)
        Me.pnCustomerInfoTabs.TabIndex = 0
        '
        'utcCustomers
        '
        Me.utcCustomers.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcCustomers.Controls.Add(Me.UltraTabPageControl2)

    End Sub

End Class
