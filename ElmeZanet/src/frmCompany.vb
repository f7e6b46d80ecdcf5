Imports Library.Components
Imports Library.Services

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCompany
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This part of frmCompany declares the form's controls, components and state fields. It must
    ''' stay in namespace ElmeZa.net, or it becomes a separate class. Any other part that names a
    ''' base class must also name XtraForm, or the parts no longer compile as one class.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Every control field is declared WithEvents so that Handles clauses elsewhere in the class
    ''' can bind to it. Removing WithEvents from a field breaks each Handles clause that names it.
    ''' Assigning a new instance to one of these fields detaches the Handles-bound handlers from the
    ''' old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents tsCustomers As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' ToolStripButton1 through ToolStripButton8 keep their designer default names, so nothing in
    ''' the declarations says which command each one runs. A Handles clause binds by field name, so
    ''' renaming any of them means renaming every clause that refers to it.
    ''' </summary>
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between neighbouring items. Declaring it
    ''' WithEvents attaches no handler until some Handles clause names it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' c1r is a C1Report, a non-visual component rather than a control. It sits in no Controls
    ''' collection and is reached through this field.
    ''' </summary>
    Friend WithEvents c1r As C1.Win.C1Report.C1Report
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' An UltraTabControl pairs each of its tabs with one UltraTabPageControl, and selecting a tab
    ''' brings that page's child controls forward. The tabs themselves live in the control's Tabs
    ''' collection. The page fields declared here are only the containers.
    ''' </summary>
    Friend WithEvents utcDashboard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on an UltraTabSharedControlsPage are shown on every tab of the tab control
    ''' that owns it, not on one tab only.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' The number in UltraTabPageControl1, 2, 3 and so on follows designer numbering and skips
    ''' values. It does not tell which tab, or which tab control, a page belongs to.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnCustomersMain As System.Windows.Forms.Panel
    Friend WithEvents pnCustomerResults As System.Windows.Forms.Panel
    ''' <summary>
    ''' An UltraGrid shows rows from whatever is assigned to its DataSource. Replacing the
    ''' DataSource rebuilds the rows, so row objects held from before a reload no longer refer to
    ''' what the grid displays.
    ''' </summary>
    Friend WithEvents ugCustomerSearch As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnCustomerCategories As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    ''' <summary>
    ''' ugCustomerCategories is a separate grid from ugCustomerSearch. Selection and active-row
    ''' state in one does not affect the other, so a category action has to read its row from this
    ''' grid.
    ''' </summary>
    Friend WithEvents ugCustomerCategories As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' cmdCustomerCategoryEdit and cmdCustomerCategoryNew, together with cmdCustomerCategoryDelete
    ''' declared further down, are plain WinForms Buttons. Each raises Click once per press, and not
    ''' at all while Enabled is False.
    ''' </summary>
    Friend WithEvents cmdCustomerCategoryEdit As System.Windows.Forms.Button
    Friend WithEvents cmdCustomerCategoryNew As System.Windows.Forms.Button
    Friend WithEvents pnCustomersTop As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdRunCustomerBatch As System.Windows.Forms.Button
    ''' <summary>
    ''' An UltraCombo is a drop-down that lists its rows in a grid. Its Value comes from the column
    ''' named by ValueMember and its Text from DisplayMember. Code matching on the shown caption and
    ''' code matching on Value can therefore see different strings for the same row.
    ''' </summary>
    Friend WithEvents cboCustomerBatchOptions As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Although prefixed lbl, these balance and aging fields are UltraCurrencyEditor controls, not
    ''' Labels. Code that passes them where a Label is expected does not compile.
    ''' </summary>
    Friend WithEvents lblBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' An UltraCurrencyEditor's Text carries currency formatting, such as a symbol and group
    ''' separators. Arithmetic on a balance should read the editor's Value rather than parse Text,
    ''' or the formatting characters get in the way.
    ''' </summary>
    Friend WithEvents lblCreditNoteBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' lbl120Days, lbl90Days, lbl60Days and lbl30Days are four independent editors. Nothing in
    ''' their declarations links them to lblBalance, so the total and the four period amounts agree
    ''' only if the code that fills them sets all five from the same data.
    ''' </summary>
    Friend WithEvents lbl120Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl90Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl60Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lbl30Days As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' lblCustomerName through lblCustomerNumber are Labels whose Text is written by code. The
    ''' numbered Labels among them, such as Label9 and Label11, carry no name that ties them to a
    ''' value.
    ''' </summary>
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerFax As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerPhone As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerAddress As System.Windows.Forms.Label
    Friend WithEvents lblCustomerStatus As System.Windows.Forms.Label
    Friend WithEvents lblCustomerNumber As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdCustomerSearchReset As System.Windows.Forms.Button
    Friend WithEvents cmdSearchCustomers As System.Windows.Forms.Button
    ''' <summary>
    ''' chkCustomerSearchInActive and chkCustomerSearchActive are two independent CheckBoxes, not a
    ''' RadioButton pair, so the user can tick both, one or neither. Code that builds a status
    ''' filter from them receives all four combinations. Both ticked and both clear are distinct
    ''' states, even if a filter treats them alike.
    ''' </summary>
    Friend WithEvents chkCustomerSearchInActive As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerSearchActive As System.Windows.Forms.CheckBox
    Friend WithEvents lblContactLastName As System.Windows.Forms.Label
    ''' <summary>
    ''' cboCustomerResults, cboCustomerSearchType and cboCustomerSearchField are UltraCombo
    ''' drop-downs, and each lists nothing until rows are supplied to it.
    ''' </summary>
    Friend WithEvents cboCustomerResults As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' txtCustomerSearchText is a WinForms TextBox, so its Text comes back as a string that can be
    ''' empty or carry surrounding spaces. The search code receives an empty string and has to treat
    ''' it either as no filter or as a value to match.
    ''' </summary>
    Friend WithEvents txtCustomerSearchText As System.Windows.Forms.TextBox
    Friend WithEvents cboCustomerSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboCustomerSearchField As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents pnCustomerMenu As System.Windows.Forms.Panel
    Friend WithEvents tsFormMenu As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' tsbAdd, tsbEdit and tsbHelp are ToolStripButtons. They raise Click like Buttons but are
    ''' items of a ToolStrip rather than controls, so they appear in the strip's Items collection
    ''' and not in any Controls collection.
    ''' </summary>
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnInvoiceMain As System.Windows.Forms.Panel
    ''' <summary>
    ''' ugInvoiceResults and ugInvoiceItemsResults are separate grids with no link between them in
    ''' these declarations. The items grid shows the lines of a selected invoice only if code
    ''' reloads it when the selection in the results grid changes.
    ''' </summary>
    Friend WithEvents ugInvoiceResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnInvoiceFooter As System.Windows.Forms.Panel
    Friend WithEvents ugInvoiceItemsResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnInvoiceHeader As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Button2 and UltraCombo3 keep designer default names, and so do the pairs Button4 with
    ''' UltraCombo4 and Button5 with UltraCombo5. The numbers say nothing about which tab each pair
    ''' belongs to.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents UltraCombo3 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' lblInvoiceCustomerBalance, lblInvoiceBalance and lblInvoiceTotal are also
    ''' UltraCurrencyEditor controls despite the lbl prefix.
    ''' </summary>
    Friend WithEvents lblInvoiceCustomerBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblInvoiceBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblInvoiceTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceAddressCSZ As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceAddressLine2 As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceAddressLine1 As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceCustomer As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceStatus As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblInvoiceDateCreated As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' chkInvPaid, chkInvPending and chkInvVoid are independent CheckBoxes, which gives eight
    ''' possible combinations. For example, Paid and Void ticked with Pending clear is one of them.
    ''' An invoice search built from these boxes receives each combination, including none ticked.
    ''' </summary>
    Friend WithEvents chkInvPaid As System.Windows.Forms.CheckBox
    Friend WithEvents cmdResetInvoices As System.Windows.Forms.Button
    Friend WithEvents cmdSearchInvoices As System.Windows.Forms.Button
    Friend WithEvents chkInvPending As System.Windows.Forms.CheckBox
    Friend WithEvents chkInvVoid As System.Windows.Forms.CheckBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboInvoiceResults, cboInvoiceSearchType and cboInvoiceSearchField are separate instances
    ''' from the customer tab's combos. A selection made in one tab's search group leaves the other
    ''' tab's group untouched.
    ''' </summary>
    Friend WithEvents cboInvoiceResults As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtInvoiceSearchText As System.Windows.Forms.TextBox
    Friend WithEvents cboInvoiceSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboInvoiceSearchField As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' ugbBatchOperations is an UltraGroupBox and a container, so setting its Enabled to False
    ''' disables every control placed inside it at once.
    ''' </summary>
    Friend WithEvents ugbBatchOperations As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblBatchSelect As System.Windows.Forms.Label
    ''' <summary>
    ''' cboBatchOptions is a different control from cboCustomerBatchOptions. Choices and selection
    ''' on the invoice side do not carry across to the customer side.
    ''' </summary>
    Friend WithEvents cboBatchOptions As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmdBatchInvoices As System.Windows.Forms.Button
    ''' <summary>
    ''' cmdCheckAllInvoices and cmdUnCheckAllInvoices are separate Buttons with separate Click
    ''' events. The checked state they change lives wherever their handlers write it, not in the
    ''' buttons.
    ''' </summary>
    Friend WithEvents cmdCheckAllInvoices As System.Windows.Forms.Button
    Friend WithEvents cmdUnCheckAllInvoices As System.Windows.Forms.Button
    ''' <summary>
    ''' A BackgroundWorker runs one job at a time. RunWorkerAsync throws InvalidOperationException
    ''' while IsBusy is True, so a second run on the same worker must wait or be skipped rather than
    ''' started over the first. Separate worker fields can be busy at the same moment.
    ''' </summary>
    Friend WithEvents bwBatchInvoiceEmails As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' pbBatchInvoices and lblBatchInvoicesState are controls owned by the UI thread, and a DoWork
    ''' handler must not touch them directly. Values leave the worker through ReportProgress, which
    ''' needs WorkerReportsProgress set to True, or through RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents lblBatchInvoicesState As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBar's Value must lie between Minimum and Maximum, which are 0 and 100 by default.
    ''' Setting 150 with the defaults throws ArgumentOutOfRangeException, so a percentage passed
    ''' through ReportProgress has to stay in range.
    ''' </summary>
    Friend WithEvents pbBatchInvoices As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' bwBulkPayments is another BackgroundWorker instance, so it can run while
    ''' bwBatchInvoiceEmails is busy. The two workers do not coordinate with each other. If both
    ''' jobs touch the same data, their DoWork code has to guard it.
    ''' </summary>
    Friend WithEvents bwBulkPayments As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnInvoiceMenu As System.Windows.Forms.Panel
    Friend WithEvents tsInvoice As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEditInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelpInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents utpcCreditNotes As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnCreditNoteMain As System.Windows.Forms.Panel
    ''' <summary>
    ''' The credit-note tab is built from StyledUltraGrid, ucSearchPanel and ucInfoPanel. The
    ''' customer, invoice and quote tabs use UltraCombo, TextBox and CheckBox search groups instead,
    ''' so search and summary code written for those tabs does not carry over here unchanged.
    ''' </summary>
    Friend WithEvents ugCreditNoteResults As Library.Components.StyledUltraGrid
    Friend WithEvents pnCreditNoteFooter As System.Windows.Forms.Panel
    ''' <summary>
    ''' ugCreditNoteResults and ugCreditNoteItemsResults are StyledUltraGrid controls. They are
    ''' declared by full name even though Library.Components is imported.
    ''' </summary>
    Friend WithEvents ugCreditNoteItemsResults As Library.Components.StyledUltraGrid
    Friend WithEvents pnCreditNoteHeader As System.Windows.Forms.Panel
    ''' <summary>
    ''' ucSearchPanel and ucInfoPanel come from Library.UserControls, which this file does not
    ''' import, so both declarations need the fully qualified name.
    ''' </summary>
    Friend WithEvents spCreditNote As Library.UserControls.ucSearchPanel
    Friend WithEvents ipCreditNote As Library.UserControls.ucInfoPanel
    Friend WithEvents pnCreditNoteMenu As System.Windows.Forms.Panel
    Friend WithEvents tsCreditNote As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddCreditNote As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssCreditNote1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEditCreditNote As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssCreditNote2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The credit-note toolbar names its separators tssCreditNote1 to tssCreditNote6, a scheme
    ''' apart from the numbered ToolStripSeparator fields of the other toolbars. Numbers in the two
    ''' schemes do not correspond.
    ''' </summary>
    Friend WithEvents tsbDeleteCreditNote As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssCreditNote3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExportCreditNotes As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssCreditNote4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReloadCreditNotes As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssCreditNote5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelpCreditNotes As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssCreditNote6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnQuoteMain As System.Windows.Forms.Panel
    Friend WithEvents ugQuoteResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnQuoteFooter As System.Windows.Forms.Panel
    Friend WithEvents ugQuoteItemsResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnQuoteHeader As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox13 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents UltraCombo4 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox14 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' lblQuoteTotal is the quote tab's only UltraCurrencyEditor. Unlike the invoice tab, it has no
    ''' balance editors beside it.
    ''' </summary>
    Friend WithEvents lblQuoteTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblQuoteCSZ As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblQuoteAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblQuoteAddress1 As System.Windows.Forms.Label
    Friend WithEvents lblQuoteCustomer As System.Windows.Forms.Label
    Friend WithEvents lblQuoteStatus As System.Windows.Forms.Label
    Friend WithEvents lblQuoteDateCreated As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox15 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' chkQuoteActive, chkQuotePosted and chkQuoteVoided are independent CheckBoxes with eight
    ''' combinations, all clear included. The quote search code receives whichever combination is
    ''' ticked.
    ''' </summary>
    Friend WithEvents chkQuoteActive As System.Windows.Forms.CheckBox
    Friend WithEvents cmdResetQuotes As System.Windows.Forms.Button
    Friend WithEvents cmdSearchQuotes As System.Windows.Forms.Button
    Friend WithEvents chkQuotePosted As System.Windows.Forms.CheckBox
    Friend WithEvents chkQuoteVoided As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cboQuoteResults As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtQuoteSearchText As System.Windows.Forms.TextBox
    Friend WithEvents cboQuoteSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboQuoteSearchField As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents pnQuoteMenu As System.Windows.Forms.Panel
    Friend WithEvents tsQuote As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddQuote As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEditQuote As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ToolStripButton11, ToolStripButton12 and ToolStripButton15 keep default names. The gaps
    ''' between these numbers and ToolStripButton1 to ToolStripButton8 are only designer numbering.
    ''' </summary>
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnInvRecurringMenu As System.Windows.Forms.Panel
    Friend WithEvents tsRecurringInvoices As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddRecurringInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEditRecurringInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' tsbReloadRecurring, like the other tsbReload buttons, only raises Click. Any reload it
    ''' causes runs in whichever handler is bound to it.
    ''' </summary>
    Friend WithEvents tsbReloadRecurring As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnDashFill As System.Windows.Forms.Panel
    ''' <summary>
    ''' utpDashBoard is an UltraTilePanel, which arranges UltraTile children as tiles. UltraTile1 to
    ''' UltraTile5 are declared at scattered points in this list, and these declarations do not
    ''' place them in this panel.
    ''' </summary>
    Friend WithEvents utpDashBoard As Infragistics.Win.Misc.UltraTilePanel
    Friend WithEvents pnDashRight As System.Windows.Forms.Panel
    Friend WithEvents tsDashGrids As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    ''' <summary>
    ''' An UltraCalendarInfo holds calendar data and settings, and an UltraCalendarLook holds
    ''' appearance. Schedule controls such as dtFromDate and dtToDate use them only when their
    ''' CalendarInfo and CalendarLook properties point at these instances.
    ''' </summary>
    Friend WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents ultraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    ''' <summary>
    ''' utcRecuringLists is spelled with one r and must be referenced exactly that way. It is a
    ''' separate UltraTabControl, so its selected tab is independent of utcDashboard's.
    ''' </summary>
    Friend WithEvents utcRecuringLists As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Despite the utc prefix, utcItems and utcPayments are UltraTabPageControl pages, not tab
    ''' controls. Tab-control members such as SelectedTab are not available on them.
    ''' </summary>
    Friend WithEvents utcItems As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' ugRecurringDue and ugRecurringAll are two separate grids. A row in one is a different object
    ''' from the matching record in the other, so an edit made through one grid reaches the other
    ''' only after a reload.
    ''' </summary>
    Friend WithEvents ugRecurringDue As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents utcPayments As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugRecurringAll As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox16 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents UltraCombo5 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox17 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblRecInvoiceTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblRecInvoiceAddressCSZ As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblRecInvoiceAddressLine2 As System.Windows.Forms.Label
    Friend WithEvents lblRecInvoiceAddressLine1 As System.Windows.Forms.Label
    Friend WithEvents lblRecInvoiceDateCreated As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox18 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdUnCheckAll As System.Windows.Forms.Button
    Friend WithEvents cmdRecCheckAll As System.Windows.Forms.Button
    ''' <summary>
    ''' cmdGenerateRecurring is an ordinary Button, and a second press while earlier work is still
    ''' running raises Click again. A handler that starts a BackgroundWorker from it meets the
    ''' one-job-at-a-time rule of that worker.
    ''' </summary>
    Friend WithEvents cmdGenerateRecurring As System.Windows.Forms.Button
    Friend WithEvents lblRecInvoiceCustomer As System.Windows.Forms.Label
    Friend WithEvents tsbReloadCustomers As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReloadInvoices As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReloadQuotes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTile1 As Infragistics.Win.Misc.UltraTile
    ''' <summary>
    ''' One UltraGridExcelExporter1 serves the whole form. Each export call names the grid to write,
    ''' so the same exporter can export any of the grids.
    ''' </summary>
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents pnProdKitsMenu As System.Windows.Forms.Panel
    Friend WithEvents tspProductKits As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddProductKit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEditProductKit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReloadProductKits As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnProdKitResults As System.Windows.Forms.Panel
    Friend WithEvents pnProdKitsList As System.Windows.Forms.Panel
    Friend WithEvents ugProductKits As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnProdKitsListDetail As System.Windows.Forms.Panel
    Friend WithEvents ugProductKitsDetail As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents pnProdKitDetails As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox20 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' UltraCurrencyEditor1 and UltraCurrencyEditor2 keep default names, like the run of Label24 to
    ''' Label50 after them. Nothing in these declarations says what amount or caption each one
    ''' holds.
    ''' </summary>
    Friend WithEvents UltraCurrencyEditor1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents UltraCurrencyEditor2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox21 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' CheckBox1 to CheckBox3, Button7, Button8, TextBox1 and UltraCombo7 to UltraCombo9 repeat the
    ''' same mix of control types as the named search groups, but under default names. Their roles
    ''' can be read only from the code that handles them.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents UltraCombo7 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents UltraCombo8 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraCombo9 As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' utcReporting has its own shared page, UltraTabSharedControlsPage3. Controls placed there
    ''' appear on every reporting tab but not on the tabs of utcDashboard.
    ''' </summary>
    Friend WithEvents utcReporting As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcPrintableReports As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnReportPreview As System.Windows.Forms.Panel
    ''' <summary>
    ''' c1ppv is a C1PrintPreview. The PreviewToolBarButton fields that follow belong to its own
    ''' toolbar, so ToolStrip members do not apply to them.
    ''' </summary>
    Friend WithEvents c1ppv As C1.Win.C1PrintPreview.C1PrintPreview
    Friend WithEvents c1pBtnFileOpen1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnFileSave1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnFilePrint1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnPageSetup1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnReflow1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnStop1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnDocInfo1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    ''' <summary>
    ''' c1pBtnSeparator1 to c1pBtnSeparator7 are also PreviewToolBarButton instances. A type test
    ''' for ToolStripSeparator does not match them.
    ''' </summary>
    Friend WithEvents c1pBtnSeparator1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnShowNavigationBar1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnSeparator2 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnMouseHand1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnMouseZoom1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnMouseZoomOut1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnMouseSelect1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnFindText1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnSeparator3 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnGoFirst1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnGoPrev1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnGoNext1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnGoLast1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnSeparator4 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnHistoryPrev1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnHistoryNext1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnSeparator5 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnZoomOut1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnZoomIn1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnSeparator6 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnViewActualSize1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnViewFullPage1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnViewPageWidth1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnViewTwoPages1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnViewFourPages1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnSeparator7 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents c1pBtnHelp1 As C1.Win.C1PrintPreview.PreviewToolBarButton
    Friend WithEvents pnReportsTop As System.Windows.Forms.Panel
    Friend WithEvents ugbDataConstraints As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblReportCategory As System.Windows.Forms.Label
    Friend WithEvents cboReportCategory As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' dtToDate and dtFromDate are separate UltraCalendarCombo controls, each with its own value. A
    ''' from date later than the to date stays possible unless the code that reads both compares
    ''' them.
    ''' </summary>
    Friend WithEvents dtToDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblToDue As System.Windows.Forms.Label
    Friend WithEvents dtFromDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents ugbOutputOptions As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' btnExportExcel and cmdRunReport are UltraButton controls, while most command buttons on the
    ''' form are WinForms Buttons. Both types raise Click with the standard EventHandler signature,
    ''' but their appearance properties differ.
    ''' </summary>
    Friend WithEvents btnExportExcel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ugbAvailableReports As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdRunReport As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' chkInActive and chkActive on the reporting tab are separate controls from the customer
    ''' search boxes. Like those, they can be ticked in any of four combinations.
    ''' </summary>
    Friend WithEvents chkInActive As System.Windows.Forms.CheckBox
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
    Friend WithEvents cboReport As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents pnReportsDesignerTop As System.Windows.Forms.Panel
    Friend WithEvents utpcReportsDesigner As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbAvailableReportsForEdit As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Unlike the fully qualified types around it, StyledUltraCombo is named bare and resolves only
    ''' through the Imports Library.Components line at the top of the file. Dropping that import
    ''' stops this declaration from compiling.
    ''' </summary>
    Friend WithEvents cboReportsForEdit As StyledUltraCombo
    Friend WithEvents cmdOpenReportDesigner As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tsbCustExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExportInvoices As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExportQuotes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' tsbDeleteCustomer, tsbDeleteInvoice, tsbDeleteQuote, tsbDeleteCreditNote and
    ''' tsbRecurringDelete are separate ToolStripButtons. Disabling or hiding one has no effect on
    ''' the others.
    ''' </summary>
    Friend WithEvents tsbDeleteCustomer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeleteInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeleteQuote As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' utcProducts has its own shared page, UltraTabSharedControlsPage4, so its shared area is kept
    ''' apart from those of the other tab controls.
    ''' </summary>
    Friend WithEvents utcProducts As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcVendors As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnVendors As System.Windows.Forms.Panel
    ''' <summary>
    ''' bwSetNew, bwCustomers, bwInvoices, bwQuotes and bwRecurring are separate BackgroundWorker
    ''' instances. Each has its own IsBusy state and its own DoWork, ProgressChanged and
    ''' RunWorkerCompleted events, and a handler bound to one does not run for the others.
    ''' </summary>
    Friend WithEvents bwSetNew As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCustomers As System.ComponentModel.BackgroundWorker
    Friend WithEvents UltraTile2 As Infragistics.Win.Misc.UltraTile
    Friend WithEvents bwInvoices As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwQuotes As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwRecurring As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' bwInvoicesAll, bwCustomersAll, bwQuotesAll and bwCreditNotesAll are distinct instances from
    ''' bwInvoices, bwCustomers, bwQuotes and bwCreditNotes, so each pair can run at the same time.
    ''' Code that assumes only one load per tab is in flight must account for both.
    ''' </summary>
    Friend WithEvents bwInvoicesAll As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCustomersAll As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwQuotesAll As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCreditNotes As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCreditNotesAll As System.ComponentModel.BackgroundWorker
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnProductsSearch As System.Windows.Forms.Panel
    Friend WithEvents lblInvoicePhone As System.Windows.Forms.Label
    Friend WithEvents lblQuotePhone As System.Windows.Forms.Label
    Friend WithEvents tsbRecurringDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UltraTile3 As Infragistics.Win.Misc.UltraTile
    ''' <summary>
    ''' bwVendors, bwProducts, bwPurchaseOrders and bwAgeCustomers are further independent workers.
    ''' When a worker is started from a UI event handler, its ProgressChanged and RunWorkerCompleted
    ''' events are raised back on the UI thread through the WinForms synchronization context.
    ''' </summary>
    Friend WithEvents bwVendors As System.ComponentModel.BackgroundWorker
    Friend WithEvents UltraTile4 As Infragistics.Win.Misc.UltraTile
    Friend WithEvents bwProducts As System.ComponentModel.BackgroundWorker
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnPurchaseOrders As System.Windows.Forms.Panel
    Friend WithEvents UltraTile5 As Infragistics.Win.Misc.UltraTile
    Friend WithEvents bwPurchaseOrders As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwAgeCustomers As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmdCustBatchUnCheckAll and cmdCustBatchCheckAll are distinct from cmdCheckAllInvoices and
    ''' cmdUnCheckAllInvoices. The customer batch and the invoice batch each have their own
    ''' check-all buttons.
    ''' </summary>
    Friend WithEvents cmdCustBatchUnCheckAll As System.Windows.Forms.Button
    Friend WithEvents cmdCustBatchCheckAll As System.Windows.Forms.Button
    Friend WithEvents cmdCustomerCategoryDelete As System.Windows.Forms.Button

#Region "Declarations"

    ''' <summary>
    ''' fMain and cSettings are Public and start as Nothing. Any code holding the form can replace
    ''' them, and reading through either before assignment throws a NullReferenceException.
    ''' </summary>
    Public fMain As frmMain
    ''' <summary>
    ''' Because these are fields rather than properties, replacing fMain or cSettings raises no
    ''' notification. Anything that copied a reference earlier keeps the old object.
    ''' </summary>
    Public cSettings As Settings.csSettings
    ''' <summary>
    ''' Customers, invoices and quotes each get their own csSearchFields instance, so settings held
    ''' for one tab's search are kept apart from the others.
    ''' </summary>
    Private cSearchFieldCustomers As Settings.csSearchFields
    ''' <summary>
    ''' The three csSearchFields fields are separate, so assigning one leaves the other two Nothing.
    ''' </summary>
    Private cSearchFieldInvoices As Settings.csSearchFields
    Private cSearchFieldQuotes As Settings.csSearchFields
    ''' <summary>
    ''' cCustSearch, cInvSearch and cQuoteSearch are Private, while ucProducts, ucVendor, cRecurAll
    ''' and ucPurchaseOrder are Public and can be read or replaced from outside the form. All of
    ''' them are Nothing until assigned.
    ''' </summary>
    Private cCustSearch As Customers.csCustomerSearch
    ''' <summary>
    ''' ucProducts, ucVendor and ucPurchaseOrder are typed as user controls from their own
    ''' namespaces. Assigning a new instance to any of these fields replaces the reference without
    ''' disposing the old object.
    ''' </summary>
    Public ucProducts As Products.ucProductSearch
    Private cInvSearch As Invoices.csInvoiceSearch
    Private cQuoteSearch As Quotes.csQuoteSearch
    Public ucVendor As Vendors.ucVendorSearch
    Public cRecurAll As RecurringInvoices.csRecurInvoiceSearch
    Public ucPurchaseOrder As PurchaseOrderForms.Controls.ucPurchaseOrderSearch
    ''' <summary>
    ''' lRecords is a Public Long that starts at zero, and any code with a reference to the form can
    ''' change it.
    ''' </summary>
    Public lRecords As Long
    ''' <summary>
    ''' The section flags all start False, as Boolean fields do, and stay False until code sets
    ''' them.
    ''' </summary>
    Private bCustomers As Boolean
    ''' <summary>
    ''' Each of the eight sections has its own flag, so setting one leaves the rest unchanged. A
    ''' test such as If Not bQuotes is True for each section until that section's flag is first set.
    ''' </summary>
    Private bDashboard As Boolean
    Private bRecurring As Boolean
    Private bPOs As Boolean
    Private bProducts As Boolean
    Private bReports As Boolean
    Private bQuotes As Boolean
    Private bCreditNotes As Boolean
    ''' <summary>
    ''' The four service fields are Nothing until something assigns them, so a member that calls
    ''' through one of them before then throws a NullReferenceException. Their types resolve through
    ''' Imports Library.Services.
    ''' </summary>
    Private _reportingService As ReportingService
    ''' <summary>
    ''' The four service fields are Private, so only code inside frmCompany can assign or replace
    ''' them.
    ''' </summary>
    Private _settingsService As SettingsService
    Private _creditNoteService As CreditNoteService
    Private _customerService As CustomerService
#End Region

End Class
