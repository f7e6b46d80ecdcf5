<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuote
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed path (disposing True) releases the designer's component container; on
        ' the finalizer path those objects may already be finalized. The container is Nothing when
        ' the form holds no component that needs one, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base XtraForm is always disposed, on both paths. Calling it after the container
        ' means the form's own components are released before the form itself.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field lets a method attach to the control's events with a Handles
    ''' clause. Assigning a new control to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents utcItems As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnCustomerQuotes As System.Windows.Forms.Panel
    ''' <summary>
    ''' Only ugItems has the quote-item toolbar tsQuoteOptions beside it. ugItems1 further down is a
    ''' separate grid, so a handler written for one does not fire for the other.
    ''' </summary>
    Friend WithEvents ugItems As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnQuoteItemsLeft As System.Windows.Forms.Panel
    Friend WithEvents tsQuoteOptions As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditQuoteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddQuoteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeleteQuoteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents utcPayments As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnPayments As System.Windows.Forms.Panel
    Friend WithEvents ugPayments As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnPaymentsLeft As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditPayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddPayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeletePayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents utcAttachedDocs As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugDocuments As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents utcEmailLog As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugEmailLog As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents utcNotes As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' UltraTabPageControl1, Panel5, ugItems1 and the generically named ToolStripButton1 to 3 are
    ''' distinct fields from utcItems, ugItems and the tsb buttons. Each needs its own Handles
    ''' clause to be wired.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ugItems1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents tsQuoteItemOptions As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid4 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Notes are held in a RichTextBox. Its Text gives plain text and its Rtf gives formatted
    ''' content, so code that stores notes must read and write the same one consistently.
    ''' </summary>
    Friend WithEvents txtNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents utcCustomerInfo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblPrintedOn As System.Windows.Forms.Label
    Friend WithEvents txtPrintedOn As System.Windows.Forms.TextBox
    Friend WithEvents lblEmailedOn As System.Windows.Forms.Label
    Friend WithEvents txtEmailedOn As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerEmail As System.Windows.Forms.Label
    ''' <summary>
    ''' The email button reads this box's Text as the recipient address, taken as it stands at the
    ''' moment of the click.
    ''' </summary>
    Friend WithEvents txtCustomer_Email As System.Windows.Forms.TextBox
    Friend WithEvents ugAllCustomers As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboQuoteTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblQuoteTemplate As System.Windows.Forms.Label
    Friend WithEvents ugbBillToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblBillCountry As System.Windows.Forms.Label
    Friend WithEvents txtCustBillCountry As System.Windows.Forms.TextBox
    Friend WithEvents lblBillName As System.Windows.Forms.Label
    Friend WithEvents txtCustBillName As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents lblBillPostal As System.Windows.Forms.Label
    Friend WithEvents lblBillState As System.Windows.Forms.Label
    Friend WithEvents lblBillCity As System.Windows.Forms.Label
    Friend WithEvents lblBillAddress As System.Windows.Forms.Label
    Friend WithEvents lblBillPhone As System.Windows.Forms.Label
    Friend WithEvents txtCustBillPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillState As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillCity As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    ''' <summary>
    ''' The email button passes this box's Text as the first argument to
    ''' frmEmailQuote.SetProperties.
    ''' </summary>
    Friend WithEvents txtCustConName As System.Windows.Forms.TextBox
    Friend WithEvents utcShipTo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Shipping cost is an UltraCurrencyEditor, not a TextBox, so its typed value is read through
    ''' the editor's Value rather than parsed from Text.
    ''' </summary>
    Friend WithEvents txtShipCosts As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtShipOther As System.Windows.Forms.TextBox
    Friend WithEvents cboShipBy As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkShipSameBill is a plain CheckBox, so reacting to a change means handling its
    ''' CheckedChanged event through this WithEvents field.
    ''' </summary>
    Friend WithEvents chkShipSameBill As System.Windows.Forms.CheckBox
    Friend WithEvents ugbShipToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtCustShipToCountry As System.Windows.Forms.TextBox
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
    Friend WithEvents utcQuoteSettings As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' The two tax rates here are UltraNumericEditor controls. In frmRecurringInvoice the fields
    ''' with the same names are plain TextBoxes, so code shared between the two forms cannot treat
    ''' them alike.
    ''' </summary>
    Friend WithEvents txtTax2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTax1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPONumber As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentTerms As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnMainBottom As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' An UltraTabSharedControlsPage holds controls that appear on every tab of the UltraTabControl
    ''' it belongs to. Each tab control here has its own.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents pnCustomerInfoTabs As System.Windows.Forms.Panel
    Friend WithEvents utcCustomers As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl3 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents pnRight As System.Windows.Forms.Panel
    Friend WithEvents pnQuoteStatus As System.Windows.Forms.Panel
    Friend WithEvents cmdProfitShowHide As System.Windows.Forms.Button
    Friend WithEvents ugbQuoteProfit As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Cost, retail and profit are currency editors inside ugbQuoteProfit, the group that sits next
    ''' to the cmdProfitShowHide button.
    ''' </summary>
    Friend WithEvents ucProductProfit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ucProductRetail As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ucProductCost As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the lbl prefix, lblBalance and the totals below it are UltraCurrencyEditor controls,
    ''' not Labels. Their Text is the editor's displayed text, which the email button forwards as
    ''' is.
    ''' </summary>
    Friend WithEvents lblBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblShipping As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTax2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTax As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblSubTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkPrintDueDate As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' dtValidUntil is an UltraCalendarCombo. The email button sends its Text, the displayed date
    ''' string, not a Date value, so the receiving form gets whatever format the control shows.
    ''' </summary>
    Friend WithEvents dtValidUntil As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtQuoteDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The quote number is a plain TextBox. The email button forwards its Text as the last argument
    ''' to SetProperties.
    ''' </summary>
    Friend WithEvents txtQuoteNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnQuoteHeader As System.Windows.Forms.Panel
    ''' <summary>
    ''' The DevExpress ribbon hosts the BarButtonItem commands below. Those raise ItemClick rather
    ''' than Click, as the email handler's signature shows.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnUpdateQuote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintQuote As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' btnEmailQuote is the one ribbon item with a handler in this file. Its ItemClick opens the
    ''' email window.
    ''' </summary>
    Friend WithEvents btnEmailQuote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoidQuote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConvert As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiscount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomerView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomerStatement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpQuote As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread, so any handler attached
    ''' through this field must not touch the form's controls there. Only ProgressChanged and
    ''' RunWorkerCompleted come back on the UI thread when the worker is started from it.
    ''' </summary>
    Friend WithEvents bwPricingLevel As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' The handler copies four values from the quote screen into a new email form and shows it
    ''' without waiting. Every click opens another independent window.
    ''' </summary>
    Private Sub btnEmailQuote_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmailQuote.ItemClick
        ' A new frmEmailQuote is created on each click, so no state carries over from an earlier
        ' email window.
        Dim fEmail As New frmEmailQuote
        ' EMailTo is set before SetProperties. The address is whatever text the customer email box
        ' holds, including an empty string if nothing was entered.
        fEmail.EMailTo = txtCustomer_Email.Text
        ' The arguments go in this order: customer name, valid-until date text, balance text,
        ' quote number. They are passed as strings, so later edits on this form do not reach an
        ' email window that is already open.
        fEmail.SetProperties(txtCustConName.Text, dtValidUntil.Text, lblBalance.Text, txtQuoteNumber.Text)
        ' Show is modeless, so the quote form stays usable while the email window is open. A form
        ' shown this way is disposed by WinForms when it closes, so the local reference needs no
        ' cleanup.
        fEmail.Show()
    End Sub
End Class
