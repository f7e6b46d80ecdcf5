' Declares the controls and working state of a credit-note editing form built on a DevExpress
' XtraForm. Every control field is declared WithEvents, so any method of this partial class can
' handle its events with a Handles clause. The private fields hold the identifiers, the loaded
' credit note, its totals, the settings and the service objects the form works with, and
' OnCreditNoteClosed lets outside code supply a callback. Dispose releases the designer's
' component container first and then always hands off to the base form, which tears down the
' window and its child controls.
Imports System.Resources
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports Library
Imports Library.Components
Imports Library.Infrastructure.Models
Imports Library.Infrastructure.Enumerations
Imports Library.Services
Imports Library.Tools
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports C1.C1PrintDocument
Imports C1.Win.C1Report
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.Localization
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCreditNote
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Designer Fields"
    ''' <summary>
    ''' Container that the designer fills with non-control components. It stays Nothing when no such
    ''' component was added, which is why Dispose checks it before calling into it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnRight As System.Windows.Forms.Panel
    ''' <summary>
    ''' Bill-to labels and text boxes. The ship-to set below mirrors them field for field (name, two
    ''' address lines, city, state, postal code), and the country fields come later in the list.
    ''' </summary>
    Friend WithEvents lblBillName As Library.Components.StyledLabel
    Friend WithEvents txtCustBillName As Library.Components.StyledTextBox
    Friend WithEvents txtCustBillAddr2 As Library.Components.StyledTextBox
    Friend WithEvents lblPostal As Library.Components.StyledLabel
    Friend WithEvents lblState As Library.Components.StyledLabel
    Friend WithEvents lblCity As Library.Components.StyledLabel
    Friend WithEvents lblBillAddress As Library.Components.StyledLabel
    Friend WithEvents txtCustBillPostal As Library.Components.StyledTextBox
    Friend WithEvents txtCustBillState As Library.Components.StyledTextBox
    Friend WithEvents txtCustBillCity As Library.Components.StyledTextBox
    Friend WithEvents txtCustBillAddr1 As Library.Components.StyledTextBox
    Friend WithEvents lblCompanyName As Library.Components.StyledLabel
    Friend WithEvents txtCustConName As Library.Components.StyledTextBox
    ''' <summary>
    ''' A plain WinForms CheckBox, unlike the styled library controls around it, so its events and
    ''' properties are the standard System.Windows.Forms ones.
    ''' </summary>
    Friend WithEvents chkShipSameBill As System.Windows.Forms.CheckBox
    Friend WithEvents lblShipToName As Library.Components.StyledLabel
    Friend WithEvents txtCustShipToName As Library.Components.StyledTextBox
    Friend WithEvents txtCustShipToAddress2 As Library.Components.StyledTextBox
    Friend WithEvents lblShipPostal As Library.Components.StyledLabel
    Friend WithEvents lblShipState As Library.Components.StyledLabel
    Friend WithEvents lblShipCity As Library.Components.StyledLabel
    Friend WithEvents lblShipAddress As Library.Components.StyledLabel
    Friend WithEvents txtCustShipToPostal As Library.Components.StyledTextBox
    Friend WithEvents txtCustShipToState As Library.Components.StyledTextBox
    Friend WithEvents txtCustShipToCity As Library.Components.StyledTextBox
    Friend WithEvents txtCustShipToAddress1 As Library.Components.StyledTextBox
    Friend WithEvents lblTax1Percent As System.Windows.Forms.Label
    Friend WithEvents lblTax2Percent As System.Windows.Forms.Label
    Friend WithEvents lblCreditNoteTax2 As System.Windows.Forms.Label
    Friend WithEvents lblCreditNoteTax1 As System.Windows.Forms.Label
    ''' <summary>
    ''' ImageList that holds images for other controls by index or key. Its lifetime is tied to the
    ''' components container.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pnCreditNoteDetails As System.Windows.Forms.Panel
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents pnMainBottom As System.Windows.Forms.Panel
    Friend WithEvents pnMainTop As System.Windows.Forms.Panel
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents pnCreditNoteStatus As System.Windows.Forms.Panel
    ''' <summary>
    ''' Infragistics-based combo from the shared component library. cboTemplate, cboShipBy and
    ''' cboEmployee use the same type, so they share its dropdown-grid behaviour.
    ''' </summary>
    Friend WithEvents ugAllCustomers As Library.Components.StyledUltraCombo
    Friend WithEvents cboTemplate As Library.Components.StyledUltraCombo
    Friend WithEvents lblEmailPrintTemplate As Library.Components.StyledLabel
    Friend WithEvents lblCustomerEmail As Library.Components.StyledLabel
    Friend WithEvents txtCustomer_Email As Library.Components.StyledTextBox
    Friend WithEvents lblPrintedOn As Library.Components.StyledLabel
    Friend WithEvents txtPrintedOn As Library.Components.StyledTextBox
    Friend WithEvents lblEmailedOn As Library.Components.StyledLabel
    Friend WithEvents txtEmailedOn As Library.Components.StyledTextBox
    Friend WithEvents pnCustomerCreditNoteItems As System.Windows.Forms.Panel
    Friend WithEvents pnCreditNoteItemsLeft As System.Windows.Forms.Panel
    Friend WithEvents tsCreditNoteItemOptions As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEditItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAddItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblShipCosts As Library.Components.StyledLabel
    Friend WithEvents lblShipOther As Library.Components.StyledLabel
    Friend WithEvents txtShipOther As Library.Components.StyledTextBox
    Friend WithEvents cboShipBy As Library.Components.StyledUltraCombo
    Friend WithEvents lblShipBy As Library.Components.StyledLabel
    Friend WithEvents lblCreditNoteDate As System.Windows.Forms.Label
    Friend WithEvents txtCreditNoteNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditNoteNumber As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusText As System.Windows.Forms.Label
    Friend WithEvents lblPaymentsText As System.Windows.Forms.Label
    Friend WithEvents lblTotalText As System.Windows.Forms.Label
    Friend WithEvents lblShippingText As System.Windows.Forms.Label
    Friend WithEvents lblTaxText As System.Windows.Forms.Label
    Friend WithEvents lblSubTotalText As System.Windows.Forms.Label
    Friend WithEvents lblBalanceText As System.Windows.Forms.Label
    Friend WithEvents lblTax2Text As System.Windows.Forms.Label
    ''' <summary>
    ''' Shipping costs use an UltraCurrencyEditor, which holds a typed currency value. txtShipOther
    ''' is a plain styled text box, so its Text has to be parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents txtShipCosts As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents pnAmountUsed As System.Windows.Forms.Panel
    Friend WithEvents pnItems As System.Windows.Forms.Panel
    Friend WithEvents pnItemsTop As System.Windows.Forms.Panel
    Friend WithEvents lblScanItems As System.Windows.Forms.Label
    Friend WithEvents lblSkuBarcode As System.Windows.Forms.Label
    Friend WithEvents txtProductSKU As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    ''' <summary>
    ''' BackgroundWorker raises DoWork on a thread-pool thread, so code in DoWork must not touch
    ''' these controls. ProgressChanged and RunWorkerCompleted are raised on the thread that called
    ''' RunWorkerAsync, so work started from the UI thread can update controls there. Calling
    ''' RunWorkerAsync while the worker is busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents bwCreditNoteObject As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCalcCreditNote As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Ribbon menu. The BarButtonItem fields below report clicks through ItemClick rather than a
    ''' WinForms Click event, and they are grouped into the ribbon page groups declared alongside
    ''' them.
    ''' </summary>
    Friend WithEvents rcCreditNoteMenu As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rpCreditNoteMenu As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgCreditNoteOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgCreditNoteItems As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnUpdateCreditNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintCreditNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmailCreditNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoidCreditNote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPayOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnItemAdd As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Two more background workers with the same threading rules as the ones above. Each worker
    ''' instance runs only one operation at a time.
    ''' </summary>
    Friend WithEvents bwCustomerDrop As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwProductsDrop As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnCreditNoteClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiscount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgClose As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bwGetPricingLevel As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnCustomerView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgCustomerOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCustomerStatement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblCountry As Library.Components.StyledLabel
    Friend WithEvents txtCustBillCountry As Library.Components.StyledTextBox
    Friend WithEvents lblShipCountry As Library.Components.StyledLabel
    Friend WithEvents txtCustShipToCountry As Library.Components.StyledTextBox
    Friend WithEvents lblSalesperson As Library.Components.StyledLabel
    Friend WithEvents cboEmployee As Library.Components.StyledUltraCombo
    Friend WithEvents lblCustomerPhone As Library.Components.StyledLabel
    Friend WithEvents txtCustomer_Phone As Library.Components.StyledTextBox
    ''' <summary>
    ''' Infragistics tab controls. Each UltraTabPageControl hosts the controls of one tab, and the
    ''' shared-controls pages hold controls that appear on every tab of their tab control.
    ''' </summary>
    Friend WithEvents utscpCustomers As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utcCustomers As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents utpcCustomerInfo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbBillToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents utpcShipTo As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbShipToInformation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents utpcSettingsOther As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbCreditNoteSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents utcRecurring As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcMainBottom As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents utscpItems As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utcItems As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcAmountUsed As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcNotes As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Notes use a RichTextBox. Its Text property returns only the plain text, while Rtf carries
    ''' the formatting.
    ''' </summary>
    Friend WithEvents txtNotes As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' UltraCalendarCombo for the credit-note date. Its Value is typed as Object, so it must be
    ''' converted before it is used as a date.
    ''' </summary>
    Friend WithEvents dtCreditNoteDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ugAmountUsed As Library.Components.StyledUltraGrid
    ''' <summary>
    ''' Currency labels showing the computed amounts. Each is read-only display, apart from the
    ''' separate plain "Text" caption labels declared earlier.
    ''' </summary>
    Friend WithEvents lblSubTotal As Library.Components.UltraCurrencyEditorLabel
    Friend WithEvents lblBalance As Library.Components.UltraCurrencyEditorLabel
    Friend WithEvents lblPayments As Library.Components.UltraCurrencyEditorLabel
    Friend WithEvents lblTotal As Library.Components.UltraCurrencyEditorLabel
    Friend WithEvents lblShipping As Library.Components.UltraCurrencyEditorLabel
    Friend WithEvents lblTax2 As Library.Components.UltraCurrencyEditorLabel
    Friend WithEvents lblTax As Library.Components.UltraCurrencyEditorLabel
    ''' <summary>
    ''' ugItems is the editable item grid, and ucItemsList is the library's item combo that can
    ''' serve as a dropdown editor inside such a grid.
    ''' </summary>
    Friend WithEvents ugItems As Library.Components.StyledUltraGrid
    Friend WithEvents ucItemsList As Library.Components.StyledUltraComboItems
    ''' <summary>
    ''' The tax inputs are UltraNumericEditors, so their values are numeric rather than text.
    ''' lblTax1Percent and lblTax2Percent are separate plain labels.
    ''' </summary>
    Friend WithEvents txtTax2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTax1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
#End Region

#Region "Fields"
    ''' <summary>
    ''' Integer fields start at 0 and the Boolean at False until assigned. The String fields start
    ''' as Nothing rather than an empty string, so string members called on them before assignment
    ''' throw.
    ''' </summary>
    Private _customerId As Integer
    Private _creditNoteId As Integer
    Private _invoiceId As Integer
    Private _taxExempt As Boolean
    Private _customerNumber As String
    Private _pricingLevel As String
    ''' <summary>
    ''' Holds a CalcCreditNote instance. It is Nothing until assigned, so reading totals from it
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private _totals As CalcCreditNote
    Private _creditNote As CreditNote
    ''' <summary>
    ''' Reference-typed settings and service fields. All start as Nothing, so each must be assigned
    ''' before any member is called on it.
    ''' </summary>
    Private _settings As Settings.csSettings
    Private _reportingService As ReportingService
    Private _creditNoteService As CreditNoteService
    Private _customerService As CustomerService
    Private _productService As ProductService
    ''' <summary>
    ''' A public delegate field, not an Event. Any outside code can overwrite it or invoke it,
    ''' assigning it replaces any earlier target, and calling it while Nothing throws
    ''' NullReferenceException, so callers invoke it with ?.Invoke or a Nothing check.
    ''' </summary>
    Public OnCreditNoteClosed As Action(Of Object)
#End Region

    ''' <summary>
    ''' Under Just My Code, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly, not from a finalizer. Managed
        ' objects such as the container are touched only in that case, because during finalization
        ' they may already have been collected.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whatever the value of disposing, so the base form still releases its window handle
        ' and child controls after the container has been disposed.
        MyBase.Dispose(disposing)
    End Sub
End Class
