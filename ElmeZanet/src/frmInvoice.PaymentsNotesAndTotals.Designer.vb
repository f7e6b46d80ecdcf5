Partial Class frmInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton28 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton29 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.ugItems.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugItems.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugItems.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugItems.Location = New System.Drawing.Point(0, 0)
        Me.ugItems.Name = "ugItems"
        Me.ugItems.Size = New System.Drawing.Size(682, 195)
        Me.ugItems.TabIndex = 13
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
        Me.Panel1.Size = New System.Drawing.Size(682, 35)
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
        Me.pnInvoiceItemsLeft.Size = New System.Drawing.Size(75, 230)
        Me.pnInvoiceItemsLeft.TabIndex = 6
        '
        'tsInvoiceOptions
        '
        Me.tsInvoiceOptions.BackColor = System.Drawing.Color.Transparent
        Me.tsInvoiceOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsInvoiceOptions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsInvoiceOptions.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.tsInvoiceOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddInvoiceItem, Me.ToolStripSeparator7, Me.tsbEditInvoiceItem, Me.ToolStripSeparator11, Me.tsbDeleteInvoiceItem, Me.ToolStripSeparator8})
        Me.tsInvoiceOptions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tsInvoiceOptions.Location = New System.Drawing.Point(0, 0)
        Me.tsInvoiceOptions.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsInvoiceOptions.Name = "tsInvoiceOptions"
        Me.tsInvoiceOptions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsInvoiceOptions.Size = New System.Drawing.Size(75, 230)
        Me.tsInvoiceOptions.TabIndex = 3
        Me.tsInvoiceOptions.Text = "tsInvoiceOptions"
        '
        'tsbAddInvoiceItem
        '
        Me.tsbAddInvoiceItem.Image = Global.ElmeZa.net.My.Resources.Resources.folder_add
        Me.tsbAddInvoiceItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddInvoiceItem.Name = "tsbAddInvoiceItem"
        Me.tsbAddInvoiceItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbAddInvoiceItem.Text = "Add Item"
        Me.tsbAddInvoiceItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddInvoiceItem.ToolTipText = "Add Item"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(73, 6)
        '
        'tsbEditInvoiceItem
        '
        Me.tsbEditInvoiceItem.Image = Global.ElmeZa.net.My.Resources.Resources.folder
        Me.tsbEditInvoiceItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditInvoiceItem.Name = "tsbEditInvoiceItem"
        Me.tsbEditInvoiceItem.Size = New System.Drawing.Size(73, 67)
        Me.tsbEditInvoiceItem.Text = "Edit Item"
        Me.tsbEditInvoiceItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditInvoiceItem.ToolTipText = "Edit Item"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(73, 6)
        '
        'tsbDeleteInvoiceItem
        '
        Me.tsbDeleteInvoiceItem.Image = Global.ElmeZa.net.My.Resources.Resources.folder_remove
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
        'utcPayments
        '
        Me.utcPayments.Controls.Add(Me.pnPayments)
        Me.utcPayments.Controls.Add(Me.pnPaymentsLeft)
        Me.utcPayments.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcPayments.Name = "utcPayments"
        Me.utcPayments.Padding = New System.Windows.Forms.Padding(5)
        Me.utcPayments.Size = New System.Drawing.Size(767, 240)
        '
        'pnPayments
        '
        Me.pnPayments.BackColor = System.Drawing.Color.Transparent
        Me.pnPayments.Controls.Add(Me.ugPayments)
        Me.pnPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPayments.Location = New System.Drawing.Point(80, 5)
        Me.pnPayments.Name = "pnPayments"
        Me.pnPayments.Size = New System.Drawing.Size(682, 230)
        Me.pnPayments.TabIndex = 1
        '
        'ugPayments
        '
        Me.ugPayments.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance89.BackColor = System.Drawing.Color.White
        Me.ugPayments.DisplayLayout.Appearance = Appearance89
        Me.ugPayments.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugPayments.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugPayments.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Me.ugPayments.DisplayLayout.Override.CardAreaAppearance = Appearance90
        Me.ugPayments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugPayments.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.FontData.BoldAsString = "True"
        Appearance91.FontData.Name = "Arial"
        Appearance91.FontData.SizeInPoints = 10.0!
        Appearance91.ForeColor = System.Drawing.Color.White
        Appearance91.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ugPayments.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.ugPayments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance92.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPayments.DisplayLayout.Override.RowSelectorAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance93.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugPayments.DisplayLayout.Override.SelectedRowAppearance = Appearance93
        Me.ugPayments.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugPayments.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugPayments.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugPayments.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugPayments.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugPayments.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugPayments.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugPayments.Location = New System.Drawing.Point(0, 0)
        Me.ugPayments.Name = "ugPayments"
        Me.ugPayments.Size = New System.Drawing.Size(682, 230)
        Me.ugPayments.TabIndex = 6
        '
        'pnPaymentsLeft
        '
        Me.pnPaymentsLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnPaymentsLeft.Controls.Add(Me.ToolStrip1)
        Me.pnPaymentsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnPaymentsLeft.Location = New System.Drawing.Point(5, 5)
        Me.pnPaymentsLeft.Name = "pnPaymentsLeft"
        Me.pnPaymentsLeft.Size = New System.Drawing.Size(75, 230)
        Me.pnPaymentsLeft.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddPayment, Me.ToolStripSeparator9, Me.tsbEditPayment, Me.ToolStripSeparator10, Me.tsbDeletePayment, Me.ToolStripSeparator12})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(75, 230)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAddPayment
        '
        Me.tsbAddPayment.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart_add
        Me.tsbAddPayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddPayment.Name = "tsbAddPayment"
        Me.tsbAddPayment.Size = New System.Drawing.Size(73, 67)
        Me.tsbAddPayment.Text = "Add Payment"
        Me.tsbAddPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddPayment.ToolTipText = "Add New Payment"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(73, 6)
        '
        'tsbEditPayment
        '
        Me.tsbEditPayment.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart
        Me.tsbEditPayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditPayment.Name = "tsbEditPayment"
        Me.tsbEditPayment.Size = New System.Drawing.Size(73, 67)
        Me.tsbEditPayment.Text = "Edit Payment"
        Me.tsbEditPayment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditPayment.ToolTipText = "Edit Payment"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(73, 6)
        '
        'tsbDeletePayment
        '
        Me.tsbDeletePayment.Image = Global.ElmeZa.net.My.Resources.Resources.bar_chart_remove
        Me.tsbDeletePayment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeletePayment.Name = "tsbDeletePayment"
        Me.tsbDeletePayment.Size = New System.Drawing.Size(73, 67)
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
        Me.utcAttachedDocs.Size = New System.Drawing.Size(767, 240)
        '
        'ugDocuments
        '
        Me.ugDocuments.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance96.BackColor = System.Drawing.Color.White
        Me.ugDocuments.DisplayLayout.Appearance = Appearance96
        Me.ugDocuments.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugDocuments.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDocuments.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance97.BackColor = System.Drawing.Color.Transparent
        Me.ugDocuments.DisplayLayout.Override.CardAreaAppearance = Appearance97
        Me.ugDocuments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDocuments.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance98.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance98.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.FontData.BoldAsString = "True"
        Appearance98.FontData.Name = "Arial"
        Appearance98.FontData.SizeInPoints = 10.0!
        Appearance98.ForeColor = System.Drawing.Color.White
        Appearance98.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ugDocuments.DisplayLayout.Override.HeaderAppearance = Appearance98
        Me.ugDocuments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance99.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(191, Byte), Integer))
        Appearance99.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(145, Byte), Integer))
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDocuments.DisplayLayout.Override.RowSelectorAppearance = Appearance99
        Appearance100.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance100.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugDocuments.DisplayLayout.Override.SelectedRowAppearance = Appearance100
        Me.ugDocuments.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDocuments.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDocuments.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugDocuments.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDocuments.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDocuments.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.ugDocuments.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.ugDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ugDocuments.Name = "ugDocuments"
        Me.ugDocuments.Size = New System.Drawing.Size(761, 234)
        Me.ugDocuments.TabIndex = 5
        '
        'utcEmailLog
        '
        Me.utcEmailLog.Location = New System.Drawing.Point(-10000, -10000)
        Me.utcEmailLog.Name = "utcEmailLog"
        Me.utcEmailLog.Padding = New System.Windows.Forms.Padding(3)
        Me.utcEmailLog.Size = New System.Drawing.Size(767, 240)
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
        'pnRight
        '
        Me.pnRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnRight.Controls.Add(Me.pnInvoiceStatus)
        Me.pnRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnRight.Location = New System.Drawing.Point(779, 98)
        Me.pnRight.Name = "pnRight"
        Me.pnRight.Padding = New System.Windows.Forms.Padding(3)
        Me.pnRight.Size = New System.Drawing.Size(155, 604)
        Me.pnRight.TabIndex = 100
        '
        'pnInvoiceStatus
        '
        Me.pnInvoiceStatus.BackColor = System.Drawing.SystemColors.Control
        Me.pnInvoiceStatus.Controls.Add(Me.cmdProfitShowHide)
        Me.pnInvoiceStatus.Controls.Add(Me.ugbInvoiceProfit)
        Me.pnInvoiceStatus.Controls.Add(Me.lblBalance)
        Me.pnInvoiceStatus.Controls.Add(Me.lblPayments)
        Me.pnInvoiceStatus.Controls.Add(Me.lblTotal)
        Me.pnInvoiceStatus.Controls.Add(Me.lblShipping)
        Me.pnInvoiceStatus.Controls.Add(Me.lblTax2)
        Me.pnInvoiceStatus.Controls.Add(Me.lblTax)
        Me.pnInvoiceStatus.Controls.Add(Me.lblSubTotal)
        Me.pnInvoiceStatus.Controls.Add(Me.Label25)
        Me.pnInvoiceStatus.Controls.Add(Me.Label36)
        Me.pnInvoiceStatus.Controls.Add(Me.Label34)
        Me.pnInvoiceStatus.Controls.Add(Me.Label30)
        Me.pnInvoiceStatus.Controls.Add(Me.Label32)
        Me.pnInvoiceStatus.Controls.Add(Me.Label26)
        Me.pnInvoiceStatus.Controls.Add(Me.Label24)
        Me.pnInvoiceStatus.Controls.Add(Me.chkPrintDueDate)
        Me.pnInvoiceStatus.Controls.Add(Me.dtDateDue)
        Me.pnInvoiceStatus.Controls.Add(Me.Label23)
        Me.pnInvoiceStatus.Controls.Add(Me.dtInvoiceDate)
        Me.pnInvoiceStatus.Controls.Add(Me.Label13)
        Me.pnInvoiceStatus.Controls.Add(Me.txtInvoiceNumber)
        Me.pnInvoiceStatus.Controls.Add(Me.Label10)
        Me.pnInvoiceStatus.Controls.Add(Me.lblStatus)
        Me.pnInvoiceStatus.Controls.Add(Me.Label6)
        Me.pnInvoiceStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnInvoiceStatus.Location = New System.Drawing.Point(3, 3)
        Me.pnInvoiceStatus.Name = "pnInvoiceStatus"
        Me.pnInvoiceStatus.Size = New System.Drawing.Size(147, 596)
        Me.pnInvoiceStatus.TabIndex = 102
        '
        'cmdProfitShowHide
        '
        Me.cmdProfitShowHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdProfitShowHide.Location = New System.Drawing.Point(5, 428)
        Me.cmdProfitShowHide.Name = "cmdProfitShowHide"
        Me.cmdProfitShowHide.Size = New System.Drawing.Size(134, 25)
        Me.cmdProfitShowHide.TabIndex = 162
        Me.cmdProfitShowHide.Text = "Show Profit Details"
        Me.cmdProfitShowHide.UseVisualStyleBackColor = True
        '
        'ugbInvoiceProfit
        '
        Me.ugbInvoiceProfit.Controls.Add(Me.ucProductProfit)
        Me.ugbInvoiceProfit.Controls.Add(Me.ucProductRetail)
        Me.ugbInvoiceProfit.Controls.Add(Me.ucProductCost)
        Me.ugbInvoiceProfit.Controls.Add(Me.Label28)
        Me.ugbInvoiceProfit.Controls.Add(Me.Label31)
        Me.ugbInvoiceProfit.Controls.Add(Me.Label33)
        Me.ugbInvoiceProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugbInvoiceProfit.Location = New System.Drawing.Point(6, 459)
        Me.ugbInvoiceProfit.Name = "ugbInvoiceProfit"
        Me.ugbInvoiceProfit.Size = New System.Drawing.Size(134, 82)
        Me.ugbInvoiceProfit.TabIndex = 161
        Me.ugbInvoiceProfit.Text = "Invoice Profit"
        Me.ugbInvoiceProfit.Visible = False
        '
        'ucProductProfit
        '
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Me.ucProductProfit.Appearance = Appearance101
        Me.ucProductProfit.BackColor = System.Drawing.Color.Transparent
        Me.ucProductProfit.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ucProductProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucProductProfit.Location = New System.Drawing.Point(48, 54)
        Me.ucProductProfit.Name = "ucProductProfit"
        Me.ucProductProfit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ucProductProfit.ReadOnly = True
        Me.ucProductProfit.Size = New System.Drawing.Size(80, 17)
        Me.ucProductProfit.TabIndex = 165
        Me.ucProductProfit.TabStop = False
        '
        'ucProductRetail
        '
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Me.ucProductRetail.Appearance = Appearance102
        Me.ucProductRetail.BackColor = System.Drawing.Color.Transparent
        Me.ucProductRetail.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ucProductRetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucProductRetail.Location = New System.Drawing.Point(48, 38)
        Me.ucProductRetail.Name = "ucProductRetail"
        Me.ucProductRetail.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ucProductRetail.ReadOnly = True
        Me.ucProductRetail.Size = New System.Drawing.Size(80, 17)
        Me.ucProductRetail.TabIndex = 164
        Me.ucProductRetail.TabStop = False
        '
        'ucProductCost
        '
        Appearance103.BackColor = System.Drawing.Color.Transparent
        Me.ucProductCost.Appearance = Appearance103
        Me.ucProductCost.BackColor = System.Drawing.Color.Transparent
        Me.ucProductCost.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ucProductCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucProductCost.Location = New System.Drawing.Point(48, 22)
        Me.ucProductCost.Name = "ucProductCost"
        Me.ucProductCost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ucProductCost.ReadOnly = True
        Me.ucProductCost.Size = New System.Drawing.Size(80, 17)
        Me.ucProductCost.TabIndex = 163
        Me.ucProductCost.TabStop = False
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
        Appearance104.BackColor = System.Drawing.Color.Transparent
        Appearance104.ForeColor = System.Drawing.Color.Blue
        Me.lblBalance.Appearance = Appearance104
        Me.lblBalance.BackColor = System.Drawing.Color.Transparent
        Me.lblBalance.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(21, 376)
        Me.lblBalance.MaskInput = "{currency:-9.2}"
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblBalance.ReadOnly = True
        Me.lblBalance.TabIndex = 160
        Me.lblBalance.TabStop = False
        '
        'lblPayments
        '
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Me.lblPayments.Appearance = Appearance105
        Me.lblPayments.BackColor = System.Drawing.Color.Transparent
        Me.lblPayments.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayments.Location = New System.Drawing.Point(58, 323)
        Me.lblPayments.MaskInput = "{currency:-9.2}"
        Me.lblPayments.Name = "lblPayments"
        Me.lblPayments.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblPayments.ReadOnly = True
        Me.lblPayments.Size = New System.Drawing.Size(80, 17)
        Me.lblPayments.TabIndex = 159
        Me.lblPayments.TabStop = False
        '
        'lblTotal
        '
        Appearance106.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Appearance = Appearance106
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(58, 307)
        Me.lblTotal.MaskInput = "{currency:-9.2}"
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblTotal.ReadOnly = True
        Me.lblTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblTotal.TabIndex = 158
        Me.lblTotal.TabStop = False
        '
        'lblShipping
        '
        Appearance107.BackColor = System.Drawing.Color.Transparent
        Me.lblShipping.Appearance = Appearance107
        Me.lblShipping.BackColor = System.Drawing.Color.Transparent
        Me.lblShipping.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShipping.Location = New System.Drawing.Point(58, 291)
        Me.lblShipping.MaskInput = "{currency:-9.2}"
        Me.lblShipping.Name = "lblShipping"
        Me.lblShipping.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblShipping.ReadOnly = True
        Me.lblShipping.Size = New System.Drawing.Size(80, 17)
        Me.lblShipping.TabIndex = 157
        Me.lblShipping.TabStop = False
        '
        'lblTax2
        '
        Appearance108.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2.Appearance = Appearance108
        Me.lblTax2.BackColor = System.Drawing.Color.Transparent
        Me.lblTax2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax2.Location = New System.Drawing.Point(58, 275)
        Me.lblTax2.MaskInput = "{currency:-9.2}"
        Me.lblTax2.Name = "lblTax2"
        Me.lblTax2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblTax2.ReadOnly = True
        Me.lblTax2.Size = New System.Drawing.Size(80, 17)
        Me.lblTax2.TabIndex = 156
        Me.lblTax2.TabStop = False
        '
        'lblTax
        '
        Appearance109.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.Appearance = Appearance109
        Me.lblTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.Location = New System.Drawing.Point(58, 259)
        Me.lblTax.MaskInput = "{currency:-9.2}"
        Me.lblTax.Name = "lblTax"
        Me.lblTax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblTax.ReadOnly = True
        Me.lblTax.Size = New System.Drawing.Size(80, 17)
        Me.lblTax.TabIndex = 155
        Me.lblTax.TabStop = False
        '
        'lblSubTotal
        '
        Appearance110.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.Appearance = Appearance110
        Me.lblSubTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lblSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(58, 243)
        Me.lblSubTotal.MaskInput = "{currency:-9.2}"
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lblSubTotal.ReadOnly = True
        Me.lblSubTotal.Size = New System.Drawing.Size(80, 17)
        Me.lblSubTotal.TabIndex = 154
        Me.lblSubTotal.TabStop = False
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
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(5, 325)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 16)
        Me.Label34.TabIndex = 149
        Me.Label34.Text = "Payments"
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
        'dtDateDue
        '
        Me.dtDateDue.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDateDue.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.dtDateDue.DateButtons.Add(DateButton28)
        Me.dtDateDue.Location = New System.Drawing.Point(8, 174)
        Me.dtDateDue.Name = "dtDateDue"
        Me.dtDateDue.NonAutoSizeHeight = 21
        Me.dtDateDue.Size = New System.Drawing.Size(132, 21)
        Me.dtDateDue.TabIndex = 139
        Me.dtDateDue.Value = New Date(2009, 11, 5, 0, 0, 0, 0)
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
        Me.Label23.Text = "Date Due"
        '
        'dtInvoiceDate
        '
        Me.dtInvoiceDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtInvoiceDate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.dtInvoiceDate.DateButtons.Add(DateButton29)
        Me.dtInvoiceDate.Location = New System.Drawing.Point(6, 126)
        Me.dtInvoiceDate.Name = "dtInvoiceDate"
        Me.dtInvoiceDate.NonAutoSizeHeight = 21
    End Sub

End Class
