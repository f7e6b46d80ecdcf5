' Holds the designer-declared part of the invoice editing form and one ribbon handler that opens
' an email window for the current invoice. The form is a DevExpress XtraForm that mixes standard
' WinForms controls, Infragistics grids, combos and editors, a DevExpress ribbon, and several
' BackgroundWorker components. The control fields are declared WithEvents, so Handles clauses
' elsewhere in the class can attach to them. The private fields keep the invoice, item list,
' payments, template, shipping, totals, employee and customer objects alongside the current
' customer and invoice identifiers. The email handler reads displayed text from the customer,
' date, balance and invoice number controls and hands it to a new email form.
Imports Library
Imports System.Data.SqlClient
Imports ElmeZa.net.Invoices.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only then; components stays Nothing when the designer created no
        ' container-tracked components, which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container releases every component it tracks, such as the image list
            ' or background workers, if they were added to it.
            components.Dispose()
        End If
        ' The base call must run whether or not disposing is True, because it releases the window
        ' handle and the controls owned by the form.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend WithEvents, so assigning a new instance to the field detaches
    ''' the Handles-bound handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents pnRight As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' Bill-to text boxes hold name, two address lines, city, state, postal code and country as
    ''' plain, unvalidated strings.
    ''' </summary>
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
    ''' <summary>
    ''' Being WithEvents lets a Handles clause react to its CheckedChanged event.
    ''' </summary>
    Friend WithEvents chkShipSameBill As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    ''' <summary>
    ''' Ship-to text boxes mirror the bill-to set field for field, including a second address line
    ''' and country.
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
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' An UltraCombo is a grid-backed drop-down, so its selectable values come from whatever data
    ''' source is bound to it rather than from a fixed item list.
    ''' </summary>
    Friend WithEvents cboPaymentTerms As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnMainBottom As System.Windows.Forms.Panel
    Friend WithEvents pnCustomerInfoTabs As System.Windows.Forms.Panel
    Friend WithEvents pnInvoiceHeader As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnInvoiceStatus As System.Windows.Forms.Panel
    ''' <summary>
    ''' Despite the ug prefix this is an UltraCombo drop-down, not an UltraGrid.
    ''' </summary>
    Friend WithEvents ugAllCustomers As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboInvoiceTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text is read directly by btnEmailInvoice_ItemClick as the recipient address, so an empty
    ''' box yields an empty recipient.
    ''' </summary>
    Friend WithEvents txtCustomer_Email As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Printed-on and emailed-on values are plain text boxes, so the form shows whatever string is
    ''' placed in them.
    ''' </summary>
    Friend WithEvents txtPrintedOn As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtEmailedOn As System.Windows.Forms.TextBox
    Friend WithEvents pnCustomerInvoices As System.Windows.Forms.Panel
    Friend WithEvents pnInvoiceItemsLeft As System.Windows.Forms.Panel
    ''' <summary>
    ''' Toolstrip buttons for the items grid offer edit, add and delete in that visual order,
    ''' separated by separators.
    ''' </summary>
    Friend WithEvents tsInvoiceOptions As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditInvoiceItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddInvoiceItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents tsbDeleteInvoiceItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPONumber As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtShipOther As System.Windows.Forms.TextBox
    Friend WithEvents cboShipBy As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkPrintDueDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' Shipping cost uses a currency editor, not a TextBox, even though the name starts with txt.
    ''' </summary>
    Friend WithEvents txtShipCosts As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents pnPayments As System.Windows.Forms.Panel
    Friend WithEvents pnPaymentsLeft As System.Windows.Forms.Panel
    ''' <summary>
    ''' This second toolstrip repeats the edit, add and delete layout for the payments grid.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditPayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddPayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeletePayment As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblContactLastName As System.Windows.Forms.Label
    Friend WithEvents txtProductSKU As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' A plain button that, going by the Handles pattern of this form, can be bound to toggle the
    ''' profit group box.
    ''' </summary>
    Friend WithEvents cmdProfitShowHide As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each BackgroundWorker runs its DoWork handler on a thread-pool thread, so that handler must
    ''' not touch controls; ProgressChanged and RunWorkerCompleted return to the UI thread when
    ''' RunWorkerAsync is called from it.
    ''' </summary>
    Friend WithEvents bwCustomerInvoice As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwInvoiceObject As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCalcInvoice As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Ribbon buttons are BarButtonItems whose ItemClick event carries ItemClickEventArgs, as the
    ''' email handler below shows.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnUpdateInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintPackingSlip As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bound to btnEmailInvoice_ItemClick through its Handles clause.
    ''' </summary>
    Friend WithEvents btnEmailInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoidInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnItemAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddPayment As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Further workers follow the same threading rule as the ones above; a worker that is still
    ''' busy throws if RunWorkerAsync is called on it again.
    ''' </summary>
    Friend WithEvents bwCustomerDrop As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwProductsDrop As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnInvoiceClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiscount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bwGetPricingLevel As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnCustomerView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCustomerStatement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtCustBillCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtCustShipToCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cboEmployee As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Phone As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A shared controls page hosts controls that appear on every tab of its tab control, unlike
    ''' the per-tab page controls declared next.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utcCustomers As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents utcCustomerInfo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbBillToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents utcShipTo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbShipToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents utcInvoiceSettings As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbCustomInvoiceFields As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Custom invoice fields come in five fixed label, txt and hdn triplets, so at most five can be
    ''' shown at once.
    ''' </summary>
    Friend WithEvents lblInvoiceField1 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceField1 As System.Windows.Forms.TextBox
    Friend WithEvents hdnInvoiceField1 As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoiceField2 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceField2 As System.Windows.Forms.TextBox
    Friend WithEvents hdnInvoiceField2 As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoiceField3 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceField3 As System.Windows.Forms.TextBox
    Friend WithEvents hdnInvoiceField3 As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoiceField4 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceField4 As System.Windows.Forms.TextBox
    Friend WithEvents hdnInvoiceField4 As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoiceField5 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceField5 As System.Windows.Forms.TextBox
    Friend WithEvents hdnInvoiceField5 As System.Windows.Forms.TextBox
    Friend WithEvents utcRecurring As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Customer search, documents, payments and items each use an UltraGrid, which displays rows
    ''' from a bound data source.
    ''' </summary>
    Friend WithEvents ugCustomerSearch As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utcItems As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcPayments As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcAttachedDocs As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugDocuments As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents utcEmailLog As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcNotes As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' UltraCalendarCombo Text is the date as currently displayed, and that string is what the
    ''' email handler forwards.
    ''' </summary>
    Friend WithEvents dtDateDue As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtInvoiceDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ugPayments As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Totals are shown in currency editors even though their names start with lbl; their Text is
    ''' the formatted display string, not a raw number.
    ''' </summary>
    Friend WithEvents lblSubTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' The email handler reads lblBalance.Text as is, so the balance reaches the email form in its
    ''' display format.
    ''' </summary>
    Friend WithEvents lblBalance As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblPayments As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTotal As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblShipping As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTax2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents lblTax As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ugItems As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugbInvoiceProfit As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Profit, retail and cost totals sit inside ugbInvoiceProfit, so hiding that group box hides
    ''' all three together.
    ''' </summary>
    Friend WithEvents ucProductProfit As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ucProductRetail As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ucProductCost As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' Item picker and unit cost and price editors support adding a line by SKU and quantity.
    ''' </summary>
    Friend WithEvents ucItemsList As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ucCost As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents ucPrice As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' Tax rates use numeric editors, so they hold numbers rather than free text.
    ''' </summary>
    Friend WithEvents txtTax2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTax1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor

#Region "Class Variables"
    ''' <summary>
    ''' Settings, company and customer form references start as Nothing until assigned.
    ''' </summary>
    Private cSettings As Settings.csSettings    'System Settings Class
    Private fCompany As frmCompany              'Company Form
    Private fCustomer As frmCustomerDetail      'Customer Form
    Private cCust As Customers.csCustomers      'Customer Class
    ''' <summary>
    ''' As a Long field it holds 0 until assigned.
    ''' </summary>
    Private lCustomerID As Long                     'Customer ID
    ''' <summary>
    ''' Also starts at 0 until an invoice is assigned.
    ''' </summary>
    Private lInvoiceID As Long
    ''' <summary>
    ''' Defaults to False, so a customer counts as taxable until this is set.
    ''' </summary>
    Private bTaxExempt As Boolean                   'Boolean if customer is tax exempt
    ''' <summary>
    ''' A String field, so it is Nothing rather than empty until assigned.
    ''' </summary>
    Private sCustomerNum As String                 'Customer Number

    ''' <summary>
    ''' Starts as Nothing; code comparing it must allow for that before a value is set.
    ''' </summary>
    Private sPricingLevel As String
    'Invoice Classes
    Private cInv As Invoices.csInvoice
    ''' <summary>
    ''' Invoice detail objects are held separately per concern: line items, payments, template,
    ''' shipping, calculated totals and employees.
    ''' </summary>
    Private cInvItems As Invoices.csInvLists
    Private cPayments As InvoicePayments.csInvoicePayments
    Private cTemplate As Templates.csTemplates
    Private cShip As Settings.csShipping
    ''' <summary>
    ''' Totals computed here are separate from the values shown in the lbl currency editors, which
    ''' show only what is written to them.
    ''' </summary>
    Private cTotals As Invoices.csCalcInvoice
    Private cEmp As Employees.csEmployees
    ''' <summary>
    ''' List of the custom fields displayed on the invoice screen
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly _customFieldsOnForm As List(Of Library.Tools.GroupForEditCustomField)
    ''' <summary>
    ''' Class used to print, email and generate reports
    ''' </summary>
    ''' <remarks></remarks>
    Private _reportingService As Library.Services.ReportingService
#End Region

    ''' <summary>
    ''' Each click builds a new email form, so several can be open at once, each showing the values
    ''' current when it was opened.
    ''' </summary>
    Private Sub btnEmailInvoice_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmailInvoice.ItemClick
        Dim fEmail As New frmEmailInvoice
        ' The recipient is set before SetProperties and Show, so the email form has it when it
        ' first appears.
        fEmail.EMailTo = txtCustomer_Email.Text
        ' Arguments go in the order contact name, due date text, balance text, invoice number; all
        ' are display strings, so an unsaved edit on screen is what gets sent.
        fEmail.SetProperties(txtCustConName.Text, dtDateDue.Text, lblBalance.Text, txtInvoiceNumber.Text)
        ' Show opens the window modelessly with no owner, so the invoice form stays usable and
        ' this handler returns at once.
        fEmail.Show()
    End Sub
End Class
