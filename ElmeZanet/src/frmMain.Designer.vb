Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.bsiDataLocation = New DevExpress.XtraBars.BarStaticItem
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.btnDashBoard = New DevExpress.XtraBars.BarButtonItem
        Me.btnCompanySettings = New DevExpress.XtraBars.BarButtonItem
        Me.btnInvoiceDesigner = New DevExpress.XtraBars.BarButtonItem
        Me.btnSwitchCompanies = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomersList = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomersAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomersImport = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomersExport = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomersCategories = New DevExpress.XtraBars.BarButtonItem
        Me.btnProductsList = New DevExpress.XtraBars.BarButtonItem
        Me.btnProductsAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btProductsImport = New DevExpress.XtraBars.BarButtonItem
        Me.btnProductsExport = New DevExpress.XtraBars.BarButtonItem
        Me.btnProductsCategories = New DevExpress.XtraBars.BarButtonItem
        Me.btnVendorList = New DevExpress.XtraBars.BarButtonItem
        Me.btnVendorAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnInvoiceList = New DevExpress.XtraBars.BarButtonItem
        Me.btnInvoiceAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnCreditNoteList = New DevExpress.XtraBars.BarButtonItem
        Me.btnCreditNoteAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnRecurringList = New DevExpress.XtraBars.BarButtonItem
        Me.btnRecurringAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnQuotesList = New DevExpress.XtraBars.BarButtonItem
        Me.btnQuotesAdd = New DevExpress.XtraBars.BarButtonItem
        Me.btnReporting = New DevExpress.XtraBars.BarButtonItem
        Me.btnExit = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup
        Me.btnUpgrade = New DevExpress.XtraBars.BarButtonItem
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup
        Me.btnPOList = New DevExpress.XtraBars.BarButtonItem
        Me.btnAddPO = New DevExpress.XtraBars.BarButtonItem
        Me.rpMainMenu = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpgCreditNote = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rpMain = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.bwCheckRecurringNumber = New System.ComponentModel.BackgroundWorker
        Me.bwCheckVendors = New System.ComponentModel.BackgroundWorker
        Me.bwCheckVendorsProducts = New System.ComponentModel.BackgroundWorker
        Me.bwCheckTemplates = New System.ComponentModel.BackgroundWorker
        Me.bwCheckPO = New System.ComponentModel.BackgroundWorker
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.bsiDataLocation)
        resources.ApplyResources(Me.RibbonStatusBar, "RibbonStatusBar")
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        '
        'bsiDataLocation
        '
        Me.bsiDataLocation.Id = 41
        Me.bsiDataLocation.Name = "bsiDataLocation"
        Me.bsiDataLocation.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        resources.ApplyResources(Me.RibbonControl, "RibbonControl")
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.btnDashBoard, Me.btnCompanySettings, Me.btnInvoiceDesigner, Me.btnSwitchCompanies, Me.btnCustomersList, Me.btnCustomersAdd, Me.btnCustomersImport, Me.btnCustomersExport, Me.btnCustomersCategories, Me.btnProductsList, Me.btnProductsAdd, Me.btProductsImport, Me.btnProductsExport, Me.btnProductsCategories, Me.btnVendorList, Me.btnVendorAdd, Me.btnInvoiceList, Me.btnInvoiceAdd, Me.btnCreditNoteList, Me.btnCreditNoteAdd, Me.btnRecurringList, Me.btnRecurringAdd, Me.btnQuotesList, Me.btnQuotesAdd, Me.btnReporting, Me.btnExit, Me.BarButtonGroup1, Me.btnUpgrade, Me.bsiDataLocation, Me.btnHelp, Me.BarButtonGroup2, Me.btnPOList, Me.btnAddPO})
        Me.RibbonControl.MaxItemId = 48
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpMainMenu, Me.RibbonPage1})
        Me.RibbonControl.SelectedPage = Me.rpMainMenu
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnDashBoard
        '
        resources.ApplyResources(Me.btnDashBoard, "btnDashBoard")
        Me.btnDashBoard.Glyph = My.Resources.Resources.graph
        Me.btnDashBoard.Id = 9
        Me.btnDashBoard.LargeGlyph = My.Resources.Resources.graph
        Me.btnDashBoard.Name = "btnDashBoard"
        resources.ApplyResources(ToolTipTitleItem1, "ToolTipTitleItem1")
        ToolTipItem1.LeftIndent = 6
        resources.ApplyResources(ToolTipItem1, "ToolTipItem1")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnDashBoard.SuperTip = SuperToolTip1
        '
        'btnCompanySettings
        '
        resources.ApplyResources(Me.btnCompanySettings, "btnCompanySettings")
        Me.btnCompanySettings.Glyph = My.Resources.Resources.configuration
        Me.btnCompanySettings.Id = 10
        Me.btnCompanySettings.LargeGlyph = My.Resources.Resources.configuration
        Me.btnCompanySettings.Name = "btnCompanySettings"
        resources.ApplyResources(ToolTipTitleItem2, "ToolTipTitleItem2")
        ToolTipItem2.LeftIndent = 6
        resources.ApplyResources(ToolTipItem2, "ToolTipItem2")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnCompanySettings.SuperTip = SuperToolTip2
        '
        'btnInvoiceDesigner
        '
        resources.ApplyResources(Me.btnInvoiceDesigner, "btnInvoiceDesigner")
        Me.btnInvoiceDesigner.Glyph = My.Resources.Resources.forms
        Me.btnInvoiceDesigner.Id = 11
        Me.btnInvoiceDesigner.LargeGlyph = My.Resources.Resources.forms
        Me.btnInvoiceDesigner.Name = "btnInvoiceDesigner"
        resources.ApplyResources(ToolTipTitleItem3, "ToolTipTitleItem3")
        ToolTipItem3.LeftIndent = 6
        resources.ApplyResources(ToolTipItem3, "ToolTipItem3")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnInvoiceDesigner.SuperTip = SuperToolTip3
        '
        'btnSwitchCompanies
        '
        resources.ApplyResources(Me.btnSwitchCompanies, "btnSwitchCompanies")
        Me.btnSwitchCompanies.Glyph = My.Resources.Resources.network
        Me.btnSwitchCompanies.Id = 12
        Me.btnSwitchCompanies.Name = "btnSwitchCompanies"
        resources.ApplyResources(ToolTipTitleItem4, "ToolTipTitleItem4")
        ToolTipItem4.LeftIndent = 6
        resources.ApplyResources(ToolTipItem4, "ToolTipItem4")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnSwitchCompanies.SuperTip = SuperToolTip4
        '
        'btnCustomersList
        '
        resources.ApplyResources(Me.btnCustomersList, "btnCustomersList")
        Me.btnCustomersList.Glyph = My.Resources.Resources.profile
        Me.btnCustomersList.Id = 13
        Me.btnCustomersList.LargeGlyph = My.Resources.Resources.profile
        Me.btnCustomersList.Name = "btnCustomersList"
        resources.ApplyResources(ToolTipTitleItem5, "ToolTipTitleItem5")
        ToolTipItem5.LeftIndent = 6
        resources.ApplyResources(ToolTipItem5, "ToolTipItem5")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnCustomersList.SuperTip = SuperToolTip5
        '
        'btnCustomersAdd
        '
        resources.ApplyResources(Me.btnCustomersAdd, "btnCustomersAdd")
        Me.btnCustomersAdd.Glyph = My.Resources.Resources.profile_add
        Me.btnCustomersAdd.Id = 14
        Me.btnCustomersAdd.LargeGlyph = My.Resources.Resources.profile_add
        Me.btnCustomersAdd.Name = "btnCustomersAdd"
        resources.ApplyResources(ToolTipTitleItem6, "ToolTipTitleItem6")
        ToolTipItem6.LeftIndent = 6
        resources.ApplyResources(ToolTipItem6, "ToolTipItem6")
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnCustomersAdd.SuperTip = SuperToolTip6
        '
        'btnCustomersImport
        '
        resources.ApplyResources(Me.btnCustomersImport, "btnCustomersImport")
        Me.btnCustomersImport.Glyph = My.Resources.Resources.import
        Me.btnCustomersImport.Id = 15
        Me.btnCustomersImport.Name = "btnCustomersImport"
        resources.ApplyResources(ToolTipTitleItem7, "ToolTipTitleItem7")
        ToolTipItem7.LeftIndent = 6
        resources.ApplyResources(ToolTipItem7, "ToolTipItem7")
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.btnCustomersImport.SuperTip = SuperToolTip7
        '
        'btnCustomersExport
        '
        resources.ApplyResources(Me.btnCustomersExport, "btnCustomersExport")
        Me.btnCustomersExport.Glyph = My.Resources.Resources.export
        Me.btnCustomersExport.Id = 16
        Me.btnCustomersExport.Name = "btnCustomersExport"
        resources.ApplyResources(ToolTipTitleItem8, "ToolTipTitleItem8")
        ToolTipItem8.LeftIndent = 6
        resources.ApplyResources(ToolTipItem8, "ToolTipItem8")
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.btnCustomersExport.SuperTip = SuperToolTip8
        '
        'btnCustomersCategories
        '
        resources.ApplyResources(Me.btnCustomersCategories, "btnCustomersCategories")
        Me.btnCustomersCategories.Glyph = My.Resources.Resources.folder
        Me.btnCustomersCategories.Id = 17
        Me.btnCustomersCategories.Name = "btnCustomersCategories"
        Me.btnCustomersCategories.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnProductsList
        '
        resources.ApplyResources(Me.btnProductsList, "btnProductsList")
        Me.btnProductsList.Glyph = My.Resources.Resources.folder
        Me.btnProductsList.Id = 18
        Me.btnProductsList.LargeGlyph = My.Resources.Resources.folder
        Me.btnProductsList.Name = "btnProductsList"
        resources.ApplyResources(ToolTipTitleItem9, "ToolTipTitleItem9")
        ToolTipItem9.LeftIndent = 6
        resources.ApplyResources(ToolTipItem9, "ToolTipItem9")
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.btnProductsList.SuperTip = SuperToolTip9
        '
        'btnProductsAdd
        '
        resources.ApplyResources(Me.btnProductsAdd, "btnProductsAdd")
        Me.btnProductsAdd.Glyph = My.Resources.Resources.folder_add
        Me.btnProductsAdd.Id = 19
        Me.btnProductsAdd.LargeGlyph = My.Resources.Resources.folder_add
        Me.btnProductsAdd.Name = "btnProductsAdd"
        resources.ApplyResources(ToolTipTitleItem10, "ToolTipTitleItem10")
        ToolTipItem10.LeftIndent = 6
        resources.ApplyResources(ToolTipItem10, "ToolTipItem10")
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnProductsAdd.SuperTip = SuperToolTip10
        '
        'btProductsImport
        '
        resources.ApplyResources(Me.btProductsImport, "btProductsImport")
        Me.btProductsImport.Glyph = My.Resources.Resources.import
        Me.btProductsImport.Id = 20
        Me.btProductsImport.Name = "btProductsImport"
        resources.ApplyResources(ToolTipTitleItem11, "ToolTipTitleItem11")
        ToolTipItem11.LeftIndent = 6
        resources.ApplyResources(ToolTipItem11, "ToolTipItem11")
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.btProductsImport.SuperTip = SuperToolTip11
        '
        'btnProductsExport
        '
        resources.ApplyResources(Me.btnProductsExport, "btnProductsExport")
        Me.btnProductsExport.Glyph = My.Resources.Resources.export
        Me.btnProductsExport.Id = 21
        Me.btnProductsExport.Name = "btnProductsExport"
        resources.ApplyResources(ToolTipTitleItem12, "ToolTipTitleItem12")
        ToolTipItem12.LeftIndent = 6
        resources.ApplyResources(ToolTipItem12, "ToolTipItem12")
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.btnProductsExport.SuperTip = SuperToolTip12
        '
        'btnProductsCategories
        '
        resources.ApplyResources(Me.btnProductsCategories, "btnProductsCategories")
        Me.btnProductsCategories.Glyph = My.Resources.Resources.folder
        Me.btnProductsCategories.Id = 22
        Me.btnProductsCategories.Name = "btnProductsCategories"
        Me.btnProductsCategories.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnVendorList
        '
        resources.ApplyResources(Me.btnVendorList, "btnVendorList")
        Me.btnVendorList.Glyph = My.Resources.Resources.user
        Me.btnVendorList.Id = 23
        Me.btnVendorList.LargeGlyph = My.Resources.Resources.user
        Me.btnVendorList.Name = "btnVendorList"
        resources.ApplyResources(ToolTipTitleItem13, "ToolTipTitleItem13")
        ToolTipItem13.LeftIndent = 6
        resources.ApplyResources(ToolTipItem13, "ToolTipItem13")
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.btnVendorList.SuperTip = SuperToolTip13
        '
        'btnVendorAdd
        '
        resources.ApplyResources(Me.btnVendorAdd, "btnVendorAdd")
        Me.btnVendorAdd.Glyph = My.Resources.Resources.user_add
        Me.btnVendorAdd.Id = 24
        Me.btnVendorAdd.LargeGlyph = My.Resources.Resources.user_add
        Me.btnVendorAdd.Name = "btnVendorAdd"
        '
        'btnInvoiceList
        '
        resources.ApplyResources(Me.btnInvoiceList, "btnInvoiceList")
        Me.btnInvoiceList.Glyph = My.Resources.Resources.shopping_cart
        Me.btnInvoiceList.Id = 25
        Me.btnInvoiceList.LargeGlyph = My.Resources.Resources.shopping_cart
        Me.btnInvoiceList.Name = "btnInvoiceList"
        resources.ApplyResources(ToolTipTitleItem14, "ToolTipTitleItem14")
        ToolTipItem14.LeftIndent = 6
        resources.ApplyResources(ToolTipItem14, "ToolTipItem14")
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.btnInvoiceList.SuperTip = SuperToolTip14
        '
        'btnInvoiceAdd
        '
        resources.ApplyResources(Me.btnInvoiceAdd, "btnInvoiceAdd")
        Me.btnInvoiceAdd.Glyph = My.Resources.Resources.shopping_cart_add
        Me.btnInvoiceAdd.Id = 26
        Me.btnInvoiceAdd.LargeGlyph = My.Resources.Resources.shopping_cart_add
        Me.btnInvoiceAdd.Name = "btnInvoiceAdd"
        '
        'btnCreditNoteList
        '
        resources.ApplyResources(Me.btnCreditNoteList, "btnCreditNoteList")
        Me.btnCreditNoteList.Glyph = My.Resources.Resources.shopping_cart
        Me.btnCreditNoteList.Id = 47
        Me.btnCreditNoteList.LargeGlyph = My.Resources.Resources.shopping_cart
        Me.btnCreditNoteList.Name = "btnCreditNoteList"
        resources.ApplyResources(ToolTipTitleItem19, "ToolTipTitleItem19")
        ToolTipItem19.LeftIndent = 6
        resources.ApplyResources(ToolTipItem19, "ToolTipItem19")
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.btnCreditNoteList.SuperTip = SuperToolTip19
        '
        'btnCreditNoteAdd
        '
        resources.ApplyResources(Me.btnCreditNoteAdd, "btnCreditNoteAdd")
        Me.btnCreditNoteAdd.Glyph = My.Resources.Resources.shopping_cart_add
        Me.btnCreditNoteAdd.Id = 48
        Me.btnCreditNoteAdd.LargeGlyph = My.Resources.Resources.shopping_cart_add
        Me.btnCreditNoteAdd.Name = "btnCreditNoteAdd"
        '
        'btnRecurringList
        '
        resources.ApplyResources(Me.btnRecurringList, "btnRecurringList")
        Me.btnRecurringList.Glyph = My.Resources.Resources.notice_board
        Me.btnRecurringList.Id = 27
        Me.btnRecurringList.LargeGlyph = My.Resources.Resources.notice_board
        Me.btnRecurringList.Name = "btnRecurringList"
        resources.ApplyResources(ToolTipTitleItem15, "ToolTipTitleItem15")
        ToolTipItem15.LeftIndent = 6
        resources.ApplyResources(ToolTipItem15, "ToolTipItem15")
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.btnRecurringList.SuperTip = SuperToolTip15
        '
        'btnRecurringAdd
        '
        resources.ApplyResources(Me.btnRecurringAdd, "btnRecurringAdd")
        Me.btnRecurringAdd.Glyph = My.Resources.Resources.notice_board
        Me.btnRecurringAdd.Id = 28
        Me.btnRecurringAdd.LargeGlyph = My.Resources.Resources.notice_board
        Me.btnRecurringAdd.Name = "btnRecurringAdd"
        '
        'btnQuotesList
        '
        resources.ApplyResources(Me.btnQuotesList, "btnQuotesList")
        Me.btnQuotesList.Glyph = My.Resources.Resources.to_do_list
        Me.btnQuotesList.Id = 29
        Me.btnQuotesList.LargeGlyph = My.Resources.Resources.to_do_list
        Me.btnQuotesList.Name = "btnQuotesList"
        resources.ApplyResources(ToolTipTitleItem16, "ToolTipTitleItem16")
        ToolTipItem16.LeftIndent = 6
        resources.ApplyResources(ToolTipItem16, "ToolTipItem16")
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.btnQuotesList.SuperTip = SuperToolTip16
        '
        'btnQuotesAdd
        '
        resources.ApplyResources(Me.btnQuotesAdd, "btnQuotesAdd")
        Me.btnQuotesAdd.Glyph = My.Resources.Resources.todo_list_add
        Me.btnQuotesAdd.Id = 30
        Me.btnQuotesAdd.LargeGlyph = My.Resources.Resources.todo_list_add
        Me.btnQuotesAdd.Name = "btnQuotesAdd"
        '
        'btnReporting
        '
        resources.ApplyResources(Me.btnReporting, "btnReporting")
        Me.btnReporting.Glyph = My.Resources.Resources.printer
        Me.btnReporting.Id = 31
        Me.btnReporting.LargeGlyph = My.Resources.Resources.printer
        Me.btnReporting.Name = "btnReporting"
        '
        'btnExit
        '
        resources.ApplyResources(Me.btnExit, "btnExit")
        Me.btnExit.Glyph = My.Resources.Resources._exit
        Me.btnExit.Id = 32
        Me.btnExit.LargeGlyph = My.Resources.Resources._exit
        Me.btnExit.Name = "btnExit"
        '
        'BarButtonGroup1
        '
        resources.ApplyResources(Me.BarButtonGroup1, "BarButtonGroup1")
        Me.BarButtonGroup1.Id = 33
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'btnUpgrade
        '
        resources.ApplyResources(Me.btnUpgrade, "btnUpgrade")
        Me.btnUpgrade.Glyph = My.Resources.Resources.dialog_box
        Me.btnUpgrade.Id = 37
        Me.btnUpgrade.LargeGlyph = My.Resources.Resources.dialog_box
        Me.btnUpgrade.Name = "btnUpgrade"
        resources.ApplyResources(ToolTipTitleItem17, "ToolTipTitleItem17")
        ToolTipItem17.LeftIndent = 6
        resources.ApplyResources(ToolTipItem17, "ToolTipItem17")
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.btnUpgrade.SuperTip = SuperToolTip17
        '
        'btnHelp
        '
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Glyph = My.Resources.Resources.help
        Me.btnHelp.Id = 42
        Me.btnHelp.LargeGlyph = My.Resources.Resources.help
        Me.btnHelp.Name = "btnHelp"
        '
        'BarButtonGroup2
        '
        resources.ApplyResources(Me.BarButtonGroup2, "BarButtonGroup2")
        Me.BarButtonGroup2.Id = 43
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'btnPOList
        '
        resources.ApplyResources(Me.btnPOList, "btnPOList")
        Me.btnPOList.Glyph = My.Resources.Resources.archive
        Me.btnPOList.Id = 45
        Me.btnPOList.LargeGlyph = My.Resources.Resources.archive
        Me.btnPOList.Name = "btnPOList"
        resources.ApplyResources(ToolTipTitleItem18, "ToolTipTitleItem18")
        ToolTipItem18.LeftIndent = 6
        resources.ApplyResources(ToolTipItem18, "ToolTipItem18")
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.btnPOList.SuperTip = SuperToolTip18
        '
        'btnAddPO
        '
        resources.ApplyResources(Me.btnAddPO, "btnAddPO")
        Me.btnAddPO.Glyph = My.Resources.Resources.archive_add
        Me.btnAddPO.Id = 46
        Me.btnAddPO.LargeGlyph = My.Resources.Resources.archive_add
        Me.btnAddPO.Name = "btnAddPO"
        '
        'rpMainMenu
        '
        Me.rpMainMenu.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.rpMainMenu.Name = "rpMainMenu"
        resources.ApplyResources(Me.rpMainMenu, "rpMainMenu")
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnDashBoard)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnCompanySettings)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnCustomersList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnProductsList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnVendorList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnPOList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnInvoiceList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnCreditNoteList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnRecurringList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnQuotesList)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnReporting)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnInvoiceDesigner)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnUpgrade)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnHelp)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnExit)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        resources.ApplyResources(Me.RibbonPageGroup8, "RibbonPageGroup8")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup10, Me.RibbonPageGroup5, Me.rpgCreditNote, Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup9})
        Me.RibbonPage1.Name = "RibbonPage1"
        resources.ApplyResources(Me.RibbonPage1, "RibbonPage1")
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnDashBoard)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCompanySettings)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSwitchCompanies)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnUpgrade)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCustomersImport)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnCustomersExport)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btProductsImport)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnProductsExport)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        resources.ApplyResources(Me.RibbonPageGroup1, "RibbonPageGroup1")
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCustomersList)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCustomersAdd)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCustomersCategories)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        resources.ApplyResources(Me.RibbonPageGroup2, "RibbonPageGroup2")
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnProductsList)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnProductsAdd)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnProductsCategories)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        resources.ApplyResources(Me.RibbonPageGroup3, "RibbonPageGroup3")
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVendorList)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVendorAdd)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        resources.ApplyResources(Me.RibbonPageGroup4, "RibbonPageGroup4")
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnPOList)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnAddPO)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        resources.ApplyResources(Me.RibbonPageGroup10, "RibbonPageGroup10")
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnInvoiceList)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnInvoiceAdd)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        resources.ApplyResources(Me.RibbonPageGroup5, "RibbonPageGroup5")
        '
        'rpgCreditNote
        '
        Me.rpgCreditNote.ItemLinks.Add(Me.btnCreditNoteList)
        Me.rpgCreditNote.ItemLinks.Add(Me.btnCreditNoteAdd)
        Me.rpgCreditNote.Name = "rpgCreditNote"
        resources.ApplyResources(Me.rpgCreditNote, "rpgCreditNote")
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnRecurringList)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnRecurringAdd)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        resources.ApplyResources(Me.RibbonPageGroup6, "RibbonPageGroup6")
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnQuotesList)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnQuotesAdd)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        resources.ApplyResources(Me.RibbonPageGroup7, "RibbonPageGroup7")
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnReporting)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnInvoiceDesigner)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnHelp)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnExit)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        resources.ApplyResources(Me.RibbonPageGroup9, "RibbonPageGroup9")
        '
        'rpMain
        '
        Me.rpMain.Name = "rpMain"
        resources.ApplyResources(Me.rpMain, "rpMain")
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Black"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        resources.ApplyResources(Me.Bar1, "Bar1")
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
