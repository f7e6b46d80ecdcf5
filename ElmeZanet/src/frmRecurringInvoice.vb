<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRecurringInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' On the finalizer path (disposing False) the component container is left alone, and a
        ' form with no container-tracked components has components as Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs in every case, after the form's own components have been
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As Friend WithEvents fields, these controls can be wired with Handles clauses. Replacing a
    ''' field's control moves those handlers with it.
    ''' </summary>
    Friend WithEvents utcItems As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnCustomerInvoices As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ugItems As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Quantity and SKU are plain TextBoxes, so any code using them receives free text and has to
    ''' parse and validate the quantity itself.
    ''' </summary>
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblContactLastName As System.Windows.Forms.Label
    Friend WithEvents txtProductSKU As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnInvoiceItemsLeft As System.Windows.Forms.Panel
    Friend WithEvents tsInvoiceOptions As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddInvoiceItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEditInvoiceItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeleteInvoiceItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents utcNotes As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Notes are a RichTextBox whose Text and Rtf differ. Whichever one is saved must be the one
    ''' loaded back.
    ''' </summary>
    Friend WithEvents txtNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents utcCustomerInfo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Email As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button1 and cmdTestEmail are ordinary WinForms Buttons, unlike the ribbon commands. Their
    ''' events are Click, not ItemClick.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdTestEmail As System.Windows.Forms.Button
    Friend WithEvents ugAllCustomers As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboInvoiceTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ugbBillToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtCustBillName As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtCustBillPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillState As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillCity As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtCustConName As System.Windows.Forms.TextBox
    Friend WithEvents utcShipTo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Shipping cost is an UltraCurrencyEditor. Its numeric value comes from the editor's Value,
    ''' not from parsing Text.
    ''' </summary>
    Friend WithEvents txtShipCosts As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtShipOther As System.Windows.Forms.TextBox
    Friend WithEvents cboShipBy As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkShipSameBill As System.Windows.Forms.CheckBox
    Friend WithEvents ugbShipToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCustShipToName As System.Windows.Forms.TextBox
    Friend WithEvents txtCustShipToAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCustShipToPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtCustShipToState As System.Windows.Forms.TextBox
    Friend WithEvents txtCustShipToCity As System.Windows.Forms.TextBox
    Friend WithEvents txtCustShipToAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents utcInvoiceSettings As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPONumber As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Here the two tax fields are plain TextBoxes, while frmQuote's are UltraNumericEditor
    ''' controls. Code reading them must parse the text and handle entries that are empty or not
    ''' numeric.
    ''' </summary>
    Friend WithEvents txtTax2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTax1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentTerms As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents utcRecurring As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtRecurDaysBefore is a TextBox, so the day count arrives as text. It can be empty or
    ''' non-numeric unless it is parsed and checked.
    ''' </summary>
    Friend WithEvents txtRecurDaysBefore As System.Windows.Forms.TextBox
    Friend WithEvents chkRecurTilVoid As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The last and next invoice dates are UltraCalendarCombo controls. Their Text is a formatted
    ''' display string, not a Date.
    ''' </summary>
    Friend WithEvents dtLastInvoice As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtNextInvoice As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    ''' <summary>
    ''' cboRecurType is an UltraCombo, a grid-backed dropdown whose chosen row is read through the
    ''' control rather than from a fixed list of items.
    ''' </summary>
    Friend WithEvents cboRecurType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents pnInvoiceHeader As System.Windows.Forms.Panel
    ''' <summary>
    ''' The ribbon's BarButtonItem commands raise ItemClick. Handlers for them need the DevExpress
    ''' ItemClickEventArgs signature.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnUpdateInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnItemAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInvoiceClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiscount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpRecurring As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pnRight As System.Windows.Forms.Panel
    Friend WithEvents pnInvoiceStatus As System.Windows.Forms.Panel
    ''' <summary>
    ''' The lbl-named totals are UltraCurrencyEditor controls, not Labels. Writing a total means
    ''' setting the editor's Value or Text, as with frmQuote's fields of the same names.
    ''' </summary>
    Friend WithEvents lblTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblShipping As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTax2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTax As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblSubTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnMainBottom As System.Windows.Forms.Panel
    ''' <summary>
    ''' utcRecurringInvoices and utcCustomers are separate UltraTabControls, and each has its own
    ''' shared-controls page below it.
    ''' </summary>
    Friend WithEvents utcRecurringInvoices As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents pnCustomerInfoTabs As System.Windows.Forms.Panel
    Friend WithEvents utcCustomers As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
End Class
