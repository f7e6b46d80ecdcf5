Imports ElmeZa.net.CustomerCategories
Imports ElmeZa.net.Customers
Imports ElmeZa.net.Templates
Imports System.Data.SqlClient
Imports ElmeZa.net.Invoices
Imports ElmeZa.net.InvoicePayments
Imports ElmeZa.net.Quotes
Imports ElmeZa.net.Recurring
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports Library.Tools
Imports Library.Tools.Helpers
Imports Library.Services
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomerDetail
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents so that Handles clauses can bind to it. Removing
    ''' WithEvents or renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Assigning a different control to a WithEvents field moves every Handles-bound handler from
    ''' the old control to the new one, so a control replaced at run time keeps its handlers. A
    ''' field left as Nothing raises no events at all.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Panels only group and position their children. Which panel holds which control is set by the
    ''' Controls collections, not by the order of these declarations, so reordering these lines
    ''' changes no layout.
    ''' </summary>
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnCustomerInfoTabs As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    ''' <summary>
    ''' txtCustConName, txtCustConPhone and txtCustConEmail are a separate set from the
    ''' txtCustContact boxes further down. Each is its own TextBox, so filling one set never fills
    ''' the other.
    ''' </summary>
    Friend WithEvents txtCustConName As System.Windows.Forms.TextBox
    Friend WithEvents txtCustConPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtCustConEmail As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The customer number lives in a TextBox, so it is text. "0042" and "42" are different
    ''' strings, and converting to a number before comparing or saving would drop the leading zeros.
    ''' </summary>
    Friend WithEvents txtCustNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires both when the user clicks and when code sets Checked. Any handler on
    ''' this box therefore also runs when a record is loaded into the form, not only on user clicks.
    ''' </summary>
    Friend WithEvents chkShipSameBill As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ship-to boxes are named Address1 and Address2, while the bill-to boxes use Addr1 and
    ''' Addr2. Code that pairs the two sets by swapping a name prefix will not find matching
    ''' controls for those two lines.
    ''' </summary>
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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fax and second phone are free text like every other contact box. The control type enforces
    ''' no format or digit count, so "12 34" and "1234" both arrive exactly as typed.
    ''' </summary>
    Friend WithEvents txtCustContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtCustContactPhone2 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCustContactTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtCustContactName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each custom field slot, numbered 1 to 5, is a set of three controls: a lbl, a txt and an hdn
    ''' control with the same number. Adding or removing a slot means changing all three together.
    ''' </summary>
    Friend WithEvents lblCustomerField1 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerField1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The hdn boxes are ordinary TextBoxes, so their Text is a string just like their txt
    ''' partners. Whether they appear on screen depends only on their Visible property.
    ''' </summary>
    Friend WithEvents hdnCustomerField1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerField2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerField2 As System.Windows.Forms.TextBox
    Friend WithEvents hdnCustomerField2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerField3 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerField3 As System.Windows.Forms.TextBox
    Friend WithEvents hdnCustomerField3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerField4 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerField4 As System.Windows.Forms.TextBox
    Friend WithEvents hdnCustomerField4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerField5 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerField5 As System.Windows.Forms.TextBox
    Friend WithEvents hdnCustomerField5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' UltraCombo shows a drop-down grid, and the selected row supplies both Value (from the
    ''' ValueMember column) and Text (from the DisplayMember column). Reading Text where a key is
    ''' expected gets the shown label instead of the key.
    ''' </summary>
    Friend WithEvents cboExempt As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' Tax rates are typed as text and must be parsed, and parsing follows the current culture.
    ''' Under a culture that uses a comma as the decimal separator, Decimal.Parse reads "7.5" as 75,
    ''' not 7.5.
    ''' </summary>
    Friend WithEvents txtTax2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTax1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentTerms As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' The invoice and quote template combos are separate controls, each with its own selection and
    ''' its own events, so changing one never changes the other.
    ''' </summary>
    Friend WithEvents cboInvoiceTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboQuoteTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The five option boxes are independent, so every combination can be set. That includes both
    ''' email and paper invoice checked, or penalize checked while always-forward is clear. Any rule
    ''' between them has to be enforced in code.
    ''' </summary>
    Friend WithEvents chkCustomerMailingList As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerEmailInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerAlwaysForwardBalances As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerPenalizeBalanceForward As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerPaperInvoice As System.Windows.Forms.CheckBox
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
    ''' <summary>
    ''' Category and status are UltraCombos like the billing choices above. A stored key can only
    ''' select a row once the combo's rows are bound.
    ''' </summary>
    Friend WithEvents cboCustomerCategory As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboCustomerStatus As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' Account and routing numbers stay as text so that leading zeros survive. Converting
    ''' "012345678" to a number gives 12345678 and loses a digit.
    ''' </summary>
    Friend WithEvents txtCustCHKAccountNum As System.Windows.Forms.TextBox
    Friend WithEvents txtCustCHKRouting As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Month and year are separate strings, so "7" and "07" can both appear. Comparing them as text
    ''' puts "9" after "10", because '9' sorts above '1', so ordering needs a numeric comparison.
    ''' </summary>
    Friend WithEvents txtCustCCExpMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtCustCCExpYear As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Card number, name and CVV are plain TextBoxes. A card number typed with spaces keeps those
    ''' spaces, and a CVV such as "012" becomes 12 if converted to a number.
    ''' </summary>
    Friend WithEvents txtCustCCCardNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtCustCCNameOnCard As System.Windows.Forms.TextBox
    Friend WithEvents txtCustCCCVV As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' This Button raises Click, while the ribbon's btnEmailCustomer raises ItemClick. They are
    ''' separate event sources, so a handler must name both in its Handles clause to answer either
    ''' one.
    ''' </summary>
    Friend WithEvents cmdEmailCustomer As System.Windows.Forms.Button
    ''' <summary>
    ''' Text returns plain text and drops formatting, while Rtf returns the formatted markup. Saving
    ''' one and loading it back through the other either loses the formatting or shows raw markup.
    ''' </summary>
    Friend WithEvents txtNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents pnCustomerInvoices As System.Windows.Forms.Panel
    Friend WithEvents pnCustomerInvoiceOptions As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each ToolStripButton raises its own Click. Separators are only visual and raise nothing, so
    ''' removing one changes spacing only.
    ''' </summary>
    Friend WithEvents tsInvoiceOptions As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditInvoiceTab As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' tsbAddInvoiceTab here and btnAddInvoice on the ribbon are different objects with different
    ''' event types, Click and ItemClick. The same pairing holds for the quote and recurring add
    ''' buttons.
    ''' </summary>
    Friend WithEvents tsbAddInvoiceTab As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnPaymentsLeft As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditPayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddPayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeletePayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnPayments As System.Windows.Forms.Panel
    Friend WithEvents pnGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditQuote As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddQuote1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnRecurInvoices As System.Windows.Forms.Panel
    Friend WithEvents pnRecurInvOptions As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditRecurInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddRecurInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, so DoWork must not touch any control
    ''' on this form. Grids and editors may only be updated in RunWorkerCompleted or
    ''' ProgressChanged, and those are raised on the UI thread only when RunWorkerAsync is called
    ''' from it. Calling RunWorkerAsync again while IsBusy is True throws InvalidOperationException,
    ''' so a reload has to wait for or skip a worker that is still running.
    ''' </summary>
    Friend WithEvents bwInvoices As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The four workers are independent, so their completion events can arrive in any order. A
    ''' completion handler cannot assume that another grid has already been filled.
    ''' </summary>
    Friend WithEvents bwQuotes As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwPayments As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwRecurring As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Ribbon items raise ItemClick rather than Click, so Handles clauses for these buttons must
    ''' name ItemClick.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' btnUpdateCustomer and btnUpdateDatabase, declared below, are separate items with their own
    ''' ItemClick events, so wiring one does nothing for the other.
    ''' </summary>
    Friend WithEvents btnUpdateCustomer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintStatement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintInvoiceHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmailCustomer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecurringAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddQuote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInvoiceClose As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Field order does not set the ribbon layout. Groups appear in the order they are added to the
    ''' page's Groups collection, so RibbonPageGroup2 being declared after RibbonPageGroup4 says
    ''' nothing about where it shows.
    ''' </summary>
    Friend WithEvents rpCustomer As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cboPricingLevel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents btnUpdateDatabase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' The country boxes sit apart from the other address fields in this list, but each belongs to
    ''' its address set. Code that walks one set field by field must include them.
    ''' </summary>
    Friend WithEvents txtCustBillCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtCustShipToCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtTaxNumber is a different box from txtTax1 and txtTax2. The shared prefix does not make
    ''' the three a set.
    ''' </summary>
    Friend WithEvents txtTaxNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The UltraTabPageControl fields belong to the two UltraTabControl instances declared further
    ''' down. Each page's contents exist as controls even while that tab is not selected.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Selecting a row in this grid changes no other control unless an event handler does so. These
    ''' declarations bind nothing between the grid and the detail boxes.
    ''' </summary>
    Friend WithEvents ugCustomerSearch As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents utcCustomers As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' A shared controls page holds controls that show on every tab of its UltraTabControl. A
    ''' control placed there, rather than on a tab page, stays visible whichever tab is selected.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' Page numbers follow neither declaration order nor tab order: 1, 2, 4, 5, 3 and 6 are listed
    ''' here. A page's position comes from the tab it is attached to, not from the number in its
    ''' name.
    ''' </summary>
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbCustomerInfo As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbShipToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbCustomDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbBillToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' UltraTabControl1 is a second tab control with its own shared page and tabs. Its selected tab
    ''' changes independently of utcCustomers.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Assigning a new DataSource to an UltraGrid raises its InitializeLayout event again. Any
    ''' column setup done in that event therefore reruns on every reload of the grid.
    ''' </summary>
    Friend WithEvents ugCredits As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugRefunds As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugInvoices As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugPayments As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' These six are UltraCurrencyEditor controls, not Labels, despite the lbl prefix. Their
    ''' amounts are held in the editor's value rather than in plain label text.
    ''' </summary>
    Friend WithEvents lblBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' The four day-named editors are declared from 120 down to 30. Nothing here links their values
    ''' to each other or to lblBalance, so a sum of 100 + 50 + 0 + 25 = 175 only reaches lblBalance
    ''' if code puts it there.
    ''' </summary>
    Friend WithEvents lblCreditNote_Balance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl120Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl90Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl60Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl30Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ugQuoteResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugRecurInvoices As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' A Long field starts at 0 until something assigns it.
    ''' </summary>
    Private lCustomerID As Long
    ''' <summary>
    ''' fComp holds another form. If that form is closed and disposed while this field still points
    ''' to it, calling Show or touching its controls throws ObjectDisposedException.
    ''' </summary>
    Private fComp As frmCompany
    ''' <summary>
    ''' These reference fields are Nothing until assigned. Any handler that runs before they are
    ''' set, such as an event raised while the form is still loading, will fail on first use.
    ''' </summary>
    Private cCust As csCustomers
    Private cTemplate As csTemplates
    Private cSettings As Settings.csSettings
    Private cInvoice As Invoices.csInvoice
    Private cInvCalc As Invoices.csCalcInvoice
    Private cCustCats As csCustomerCategories
    Private cQuotes As csQuotes
    ''' <summary>
    ''' bgWorkersWrapper is a separate object from the four BackgroundWorker fields above. Declaring
    ''' it does not start, stop or link those workers.
    ''' </summary>
    Private bgWorkersWrapper As BackgroundWorkersWrapper

    ''' <summary>
    ''' ReadOnly means this reference can only be assigned in a constructor or a field initializer.
    ''' The list it points to can still have items added or removed at any time.
    ''' </summary>
    Private ReadOnly _customFieldsOnForm As List(Of GroupForEditCustomField)
    ''' <summary>
    ''' ReadOnly, so this can only be assigned in a constructor or a field initializer, and every
    ''' instance method sees the same service object for the life of the form.
    ''' </summary>
    Private ReadOnly _reportingService As ReportingService

End Class
