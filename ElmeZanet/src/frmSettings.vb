Imports Library.Services
Imports Library.Tools
Imports Library.Infrastructure.Models
Imports ElmeZa.net.Templates
Imports ElmeZa.net.Settings

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared Friend WithEvents, so any method that handles its events through a
    ''' Handles clause is tied to the field, not to one control: assigning a different control to
    ''' the field moves those handlers onto the new instance, and setting it to Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    ''' <summary>
    ''' Panels only host other controls. A control has one parent at a time, so adding a control to
    ''' a panel's Controls collection takes it out of whatever container held it before. Disposing a
    ''' panel also disposes the controls it still contains.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The buttons and separators that follow are ToolStrip items, not Controls. They live in the
    ''' ToolStrip's Items collection, so a loop over this form's Controls, or over any panel's
    ''' Controls, never reaches them.
    ''' </summary>
    Friend WithEvents tsFormMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between neighbouring items and takes no input, so
    ''' removing one changes spacing but no behaviour.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' CheckBox.Checked is a Boolean. When ThreeState is enabled the box can also be in
    ''' CheckState.Indeterminate, and Checked then still reports True, so code that must tell the
    ''' third state apart has to read CheckState instead.
    ''' </summary>
    Friend WithEvents chkIncludeOnInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox hands back its content as a String through Text. An empty box reads as a
    ''' zero-length string rather than Nothing, so a length or trim check is what distinguishes a
    ''' blank entry.
    ''' </summary>
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' An address keeps its line breaks only when Multiline is enabled on the box. The breaks then
    ''' come back inside Text as carriage-return plus line-feed pairs, so splitting the value into
    ''' lines has to account for both characters.
    ''' </summary>
    Friend WithEvents txtEnvelopeAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtBannerPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtBannerAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkDontNotifyUpdates As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These option check boxes are independent of one another. Unlike radio buttons, any
    ''' combination of them can be checked at the same time, including all or none.
    ''' </summary>
    Friend WithEvents chkConfirmExit As System.Windows.Forms.CheckBox
    Friend WithEvents chkRandomCustomerNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents chkRandomInvoiceNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The prefix is free text, while the matching next number, txtNextCustomerNumber, is an
    ''' UltraNumericEditor. The two parts therefore come back with different types: a String from
    ''' Text here and an Object from Value there.
    ''' </summary>
    Friend WithEvents txtCustomerNumberPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteNumberPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNumberPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblContactFirstName As System.Windows.Forms.Label
    Friend WithEvents chkShowPaidInvOnStatements As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowUnpaidInvOnStatements As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowInvItemOnStatement As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The date format is typed as free text, and a TextBox accepts any characters. Nothing in the
    ''' control itself checks that the entry is a pattern a formatting call can use.
    ''' </summary>
    Friend WithEvents txtDateFormat As System.Windows.Forms.TextBox
    Friend WithEvents chkCustomerMailingList As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerEmailInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerUpdateFromInvoiceAndQuotes As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerTaxExempt As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerAlwaysForwardBalances As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerPenalizeBalanceForward As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomerPaperInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkDisableProductsInDropDowns As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' An UltraCombo is a drop-down backed by a grid, and its Value comes from the ValueMember
    ''' column of the selected row. While no row is selected there is no row to take a value from,
    ''' so a read before the list is bound or chosen from cannot rely on one.
    ''' </summary>
    Friend WithEvents cboDefaultProductsSortOrder As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblContactLastName As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The port is typed as free text, so it has to be converted to a number before it is used. A
    ''' TCP port only ranges from 0 to 65535, so "587" converts to a usable port but "70000" or an
    ''' empty box does not.
    ''' </summary>
    Friend WithEvents txtEmailServerPort As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The SMTP host and the port come from two separate TextBoxes, so a complete server address
    ''' needs both to be read, and either can be blank on its own.
    ''' </summary>
    Friend WithEvents txtEmailSMTPServer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SSL and CRAM are two independent check boxes. Unlike the server radio buttons, they can both
    ''' be on, both off, or one of each.
    ''' </summary>
    Friend WithEvents chkEmailUseSSL As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmailUseCRAM As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Masking a TextBox with PasswordChar or UseSystemPasswordChar only changes how the characters
    ''' are drawn. Text still returns the typed password as plain characters.
    ''' </summary>
    Friend WithEvents txtEmailPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Search options come as pairs of UltraCombos, one for the field and one for the type, for
    ''' customers, quotes, invoices and products. The customer type combo is declared much further
    ''' down as cboCustomerSearchType, so the pairs are found by name, not by where they are
    ''' declared.
    ''' </summary>
    Friend WithEvents cboCustomerSearchField As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cboQuoteSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboQuoteSerchField As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboInvoiceSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cboInvoiceSearchField As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cboProductSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cboProductSeachField As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' The default invoice note is a plain TextBox. Unless Multiline is enabled, pressing Enter
    ''' adds no line break to its Text.
    ''' </summary>
    Friend WithEvents txtDefaultInvoiceNote As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Every txtInvoiceDisplay box is a plain TextBox, so each value is free text with no length or
    ''' content check by the control. An empty box reads as a zero-length string, and two boxes may
    ''' hold the same text.
    ''' </summary>
    Friend WithEvents txtInvoiceDisplayLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayShipping As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplaySalesRep As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayTerms As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplaySubTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayDueDate As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtInvoiceDisplayAccountNumbe keeps that exact spelling, and txtQuoteDisplayAccountNumbe
    ''' matches it, so any reference to either field has to use these names exactly as written.
    ''' </summary>
    Friend WithEvents txtInvoiceDisplayAccountNumbe As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplaySKU As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayPastDue As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayPO As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayPayment As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayShipTo As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayBillTo As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayDate As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayLineTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceDisplayLinePrice As System.Windows.Forms.TextBox
    Friend WithEvents chkDontCreditRecurringInvoice As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each of these three Buttons raises Click when pressed. They are declared next to the combos
    ''' that share their subject (cboDefaultPaymentTerms, cboDefaultPaymentType and
    ''' cboDefaultInvoiceTemplate), but a field declaration alone ties no button to any combo.
    ''' </summary>
    Friend WithEvents cmdUpdateInvoicePaymentTerms As System.Windows.Forms.Button
    Friend WithEvents cmdUpdateInvoicePaymentType As System.Windows.Forms.Button
    Friend WithEvents cmdUpdateInvoiceTemplate As System.Windows.Forms.Button
    ''' <summary>
    ''' The invoice, statement and quote printers are each picked from their own UltraCombo, so the
    ''' three can name different printers or the same one.
    ''' </summary>
    Friend WithEvents cboDefaultInvoicePrinter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboDefaultStatementPrinter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label58 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkEmailAfterPayment and chkPrintAfterPayment are separate check boxes, so either, both or
    ''' neither can be set.
    ''' </summary>
    Friend WithEvents chkEmailAfterPayment As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintDueDates As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdateCustomerFromInvoice As System.Windows.Forms.CheckBox
    Friend WithEvents chkLinkAddresses As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintAfterPayment As System.Windows.Forms.CheckBox
    Friend WithEvents cboDefaultPaymentTerms As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cboDefaultPaymentType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cboDefaultInvoiceTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label54 As System.Windows.Forms.Label
    ''' <summary>
    ''' The tax check boxes are independent of one another. Nothing in the controls keeps
    ''' chkTaxApplyTax2IncTax1 off while chkTaxShowTax2 is off, for example, so any such dependency
    ''' has to be enforced in code.
    ''' </summary>
    Friend WithEvents chkTaxTotal As System.Windows.Forms.CheckBox
    Friend WithEvents chkTax2IncShipping As System.Windows.Forms.CheckBox
    Friend WithEvents chkTax1IncShipping As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxApplyTax2IncTax1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxShowTax2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtTax2Description As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtTax1Description As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two product tax check boxes follow the 1 and 2 numbering used by txtTax1Description,
    ''' txtTax2Description, txtTaxRate1 and txtTaxRate2. That number in the name is the only thing
    ''' grouping them.
    ''' </summary>
    Friend WithEvents chkTaxProductsTaxRate2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxProductsTaxRate1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three radio buttons exclude each other only because WinForms unchecks sibling radio
    ''' buttons that share a parent container. Moving one of them into another container lets two be
    ''' checked at once.
    ''' </summary>
    Friend WithEvents rbTaxNearest100 As System.Windows.Forms.RadioButton
    Friend WithEvents rbTaxRoundDown As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' rbTaxRoudUp keeps that spelling, and a Handles clause or any other reference must use it
    ''' exactly as declared.
    ''' </summary>
    Friend WithEvents rbTaxRoudUp As System.Windows.Forms.RadioButton
    Friend WithEvents cboCustomerSearchType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents chkRandomQuoteNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboExempt is a separate UltraCombo from chkCustomerTaxExempt, so a combo selection and the
    ''' check box can disagree unless code keeps them in step.
    ''' </summary>
    Friend WithEvents cboExempt As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' txtTax1 and txtTax2 are plain TextBoxes, whereas txtTaxRate1 and txtTaxRate2 further down
    ''' are UltraNumericEditors. These two therefore give back a String that needs parsing, such as
    ''' "7.5" to 7.5, while the editors give an Object from Value.
    ''' </summary>
    Friend WithEvents txtTax2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTax1 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three combos and the cboDefault ones declared earlier cover the same three subjects:
    ''' payment type, payment terms and invoice template. They are separate controls, so choosing a
    ''' row in one leaves the other unchanged.
    ''' </summary>
    Friend WithEvents cboPaymentType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentTerms As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cboInvoiceTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label72 As System.Windows.Forms.Label
    ''' <summary>
    ''' Labels cannot be edited by the user, so whatever lblBalance and the 30 to 120 day labels
    ''' show comes only from code that sets their Text.
    ''' </summary>
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents lbl120Days As System.Windows.Forms.Label
    Friend WithEvents lbl90Days As System.Windows.Forms.Label
    Friend WithEvents lbl60Days As System.Windows.Forms.Label
    Friend WithEvents lbl30Days As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' The contact fields mix plain TextBoxes, for website, email, names and company, with
    ''' MaskedTextBoxes for the three phone numbers. Only the phone fields can restrict what is
    ''' typed to a mask.
    ''' </summary>
    Friend WithEvents txtCustConWebsite As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A MaskedTextBox returns whatever its TextMaskFormat allows in Text. Unless that property
    ''' excludes them, mask literals and prompt characters can come back mixed in with the digits.
    ''' </summary>
    Friend WithEvents txtCustConCell As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' MaskCompleted reports whether every required position of the mask has been filled. That
    ''' tells a partly typed number apart from a complete one without parsing Text.
    ''' </summary>
    Friend WithEvents txtCustConOffice As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCustConPhone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txtCustConEmail As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The billing address is split across four TextBoxes for the address line, city, state and
    ''' postal code. Each part is read separately and can be blank independently, so a postal code
    ''' can be filled while the city is empty.
    ''' </summary>
    Friend WithEvents txtCustBillPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillState As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillCity As System.Windows.Forms.TextBox
    Friend WithEvents txtCustBillAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents txtCustConCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents txtCustConLast As System.Windows.Forms.TextBox
    Friend WithEvents txtCustConFirst As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A PictureBox shows whatever Image is assigned to it. If that image is loaded with
    ''' Image.FromFile, the file stays locked until the Image is disposed, so replacing the file on
    ''' disk fails while the old image is still held.
    ''' </summary>
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSelectImage As System.Windows.Forms.Button
    ''' <summary>
    ''' The logo path is a plain TextBox, so it can name a file that does not exist or is not an
    ''' image. The text here and the picture in pbLogo are separate controls and can drift apart.
    ''' </summary>
    Friend WithEvents txtLogoLocation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One dialog instance serves every file choice on the form. It keeps the Filter, FileName and
    ''' InitialDirectory left by the previous use.
    ''' </summary>
    Friend WithEvents FileOpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdTestEmail As System.Windows.Forms.Button
    Friend WithEvents txtEmailInvoiceFrom As System.Windows.Forms.TextBox
    Friend WithEvents tsbBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRestoreBackup As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDefaultQuoteNote As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents cboDefaultQuotePrinter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents cboDefaultQuoteTemplate As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    ''' <summary>
    ''' The txtQuoteDisplay and txtInvoiceDisplay boxes share some names, such as SKU, Quantity and
    ''' Total, but each set also has names the other lacks. Quotes have DateValidUntil and
    ''' QuoteNumber, while invoices have Terms, Balance and PastDue, among others, so code that
    ''' walks both sets by name has to allow for that.
    ''' </summary>
    Friend WithEvents txtQuoteDisplayDateValidUntil As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayQuoteNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayDate As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayLineTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayLinePrice As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplaySubTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplaySKU As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents txtQuoteDisplayAccountNumbe As System.Windows.Forms.TextBox
    Friend WithEvents cmdUpdateCustTaxes As System.Windows.Forms.Button
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents txtPOPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents lblCreditNotePrefix As System.Windows.Forms.Label
    Friend WithEvents txtCreditNotePrefix As System.Windows.Forms.TextBox
    Friend WithEvents lblNextCreditNote As System.Windows.Forms.Label
    ''' <summary>
    ''' UltraNumericEditor.Value is typed as Object, so reading it as a whole number needs a
    ''' conversion. The editor's MinValue and MaxValue bound what a user can enter.
    ''' </summary>
    Friend WithEvents txtNextCreditNote As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents chkCreateItemsInvoiceQuotes As System.Windows.Forms.CheckBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The cost bands are numbered 1 to 5, and each band has a From, a To and a Percent control.
    ''' The bounds are currency editors, but the percentage is a plain TextBox. Its value therefore
    ''' comes back as a String that needs parsing, and it can be empty.
    ''' </summary>
    Friend WithEvents txtCostPercent5 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' UltraCurrencyEditor values are Decimal, which holds amounts such as 0.10 exactly, unlike
    ''' Double. Nothing in these controls requires From to be below To or keeps bands apart, so band
    ''' 1 set to 0 to 100 and band 2 set to 50 to 200 are both accepted and overlap between 50 and
    ''' 100.
    ''' </summary>
    Friend WithEvents txtCostTo5 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostFrom5 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostPercent4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCostTo4 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostFrom4 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostPercent3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCostTo3 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostFrom3 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostPercent2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCostTo2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents txtCostFrom2 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    ''' <summary>
    ''' Band 1's controls are declared in a different order from bands 2 to 5, with labels in
    ''' between. Declaration order therefore cannot find a band's From, To and Percent, and the
    ''' number in the name is the only link.
    ''' </summary>
    Friend WithEvents txtCostPercent1 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents txtCostTo1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtCostFrom1 As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    ''' <summary>
    ''' cboCalculateFrom and cboMarkUpDown are separate UltraCombos, so each can be chosen or left
    ''' empty independently of the other and of the cost bands above.
    ''' </summary>
    Friend WithEvents cboCalculateFrom As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cboMarkUpDown As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtBCD_D, txtBCD_C and txtBCD_B are plain TextBoxes, so their contents are Strings with no
    ''' numeric check by the control.
    ''' </summary>
    Friend WithEvents txtBCD_D As System.Windows.Forms.TextBox
    Friend WithEvents txtBCD_C As System.Windows.Forms.TextBox
    Friend WithEvents txtBCD_B As System.Windows.Forms.TextBox
    ''' <summary>
    ''' pnEmployees, pnPaymentTerms, pnPaymentTypes and pnShipOptions are plain Panels, so each is
    ''' only a container. What they display depends on the controls placed in their Controls
    ''' collections.
    ''' </summary>
    Friend WithEvents pnEmployees As System.Windows.Forms.Panel
    Friend WithEvents pnPaymentTerms As System.Windows.Forms.Panel
    Friend WithEvents pnPaymentTypes As System.Windows.Forms.Panel
    Friend WithEvents pnShipOptions As System.Windows.Forms.Panel
    Friend WithEvents Label122 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only one of the two server choices can be checked while both share the same parent
    ''' container.
    ''' </summary>
    Friend WithEvents rbInvExpEmailServer As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomEmailServer As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The three message bodies are edited as HTML in the Pavonis editor, while each matching
    ''' subject stays a plain TextBox.
    ''' </summary>
    Friend WithEvents txtEmailInvoiceBody As Pavonis.Html.Editor.HtmlEditorControl
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The subject is read from Text as a single String, while the body comes from the HTML editor,
    ''' so each message is assembled from two controls of different types.
    ''' </summary>
    Friend WithEvents txtEmailInvoiceSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailStatementBody As Pavonis.Html.Editor.HtmlEditorControl
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtEmailStatementSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailQuoteBody As Pavonis.Html.Editor.HtmlEditorControl
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtEmailQuoteSubject As System.Windows.Forms.TextBox
    ''' <summary>
    ''' tsbClose is a ToolStrip item. Like the other tsb buttons, it raises Click but is not reached
    ''' through any Controls collection.
    ''' </summary>
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' chkInvoice_CC_Email is separate from chkCustomerEmailInvoice, so the two can be set
    ''' independently.
    ''' </summary>
    Friend WithEvents chkInvoice_CC_Email As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each tax number TextBox is free text, so the control requires no particular format, and one
    ''' can be filled while the other is blank.
    ''' </summary>
    Friend WithEvents txtTax1Number As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTax2Number As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtInvoiceDisplayTitle belongs to the txtInvoiceDisplay set by name but is declared well
    ''' after it, so only the name prefix groups it with the rest.
    ''' </summary>
    Friend WithEvents txtInvoiceDisplayTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    ''' <summary>
    ''' An UltraTabControl shows one UltraTabPageControl at a time. A control placed on a page is
    ''' visible only while that page's tab is selected, unlike one on the shared controls page
    ''' declared next.
    ''' </summary>
    Friend WithEvents utcCustomers As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on a shared controls page show on every tab of its tab control instead of on
    ''' a single page.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' The number in each page name does not follow declaration order: page 3 is declared after
    ''' page 7, and 14 to 17 come before 11 to 13. The number says nothing about a tab's position or
    ''' which tab control it belongs to.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The UltraGroupBox numbers skip and run out of order here, for example 10 after 1 and 43
    ''' after 5, so each number is only an identifier.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox10 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents gbCustomEmail As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox16 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox15 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox14 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox23 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox22 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox21 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox20 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox26 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox25 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox24 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox29 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox28 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox27 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox30 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox31 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox32 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox33 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox34 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox35 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox36 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox41 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox42 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' The customer, product and invoice custom field groups each hold five numbered check boxes,
    ''' five text boxes, five hdn boxes and a hint label. All three sets are declared in the same
    ''' order.
    ''' </summary>
    Friend WithEvents ugbCustomerCustomFields As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Each custom field group is numbered 1 to 5 across its check box, text box and hdn box. That
    ''' number is the only link between the three controls in these declarations, so a renumbered
    ''' control has to move together with its two partners.
    ''' </summary>
    Friend WithEvents chkCustomerField1 As CheckBox
    Friend WithEvents chkCustomerField2 As CheckBox
    Friend WithEvents chkCustomerField3 As CheckBox
    Friend WithEvents chkCustomerField4 As CheckBox
    Friend WithEvents chkCustomerField5 As CheckBox
    Friend WithEvents txtCustomerField1 As TextBox
    Friend WithEvents txtCustomerField2 As TextBox
    Friend WithEvents txtCustomerField3 As TextBox
    Friend WithEvents txtCustomerField4 As TextBox
    Friend WithEvents txtCustomerField5 As TextBox
    Friend WithEvents hdnCustomerField1 As TextBox
    Friend WithEvents hdnCustomerField2 As TextBox
    Friend WithEvents hdnCustomerField3 As TextBox
    Friend WithEvents hdnCustomerField4 As TextBox
    Friend WithEvents hdnCustomerField5 As TextBox
    Friend WithEvents lblCustomerFieldsHint As Label
    Friend WithEvents ugbProductCustomFields As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkProductField1 As CheckBox
    Friend WithEvents chkProductField2 As CheckBox
    Friend WithEvents chkProductField3 As CheckBox
    Friend WithEvents chkProductField4 As CheckBox
    Friend WithEvents chkProductField5 As CheckBox
    Friend WithEvents txtProductField1 As TextBox
    Friend WithEvents txtProductField2 As TextBox
    Friend WithEvents txtProductField3 As TextBox
    Friend WithEvents txtProductField4 As TextBox
    Friend WithEvents txtProductField5 As TextBox
    Friend WithEvents hdnProductField1 As TextBox
    Friend WithEvents hdnProductField2 As TextBox
    Friend WithEvents hdnProductField3 As TextBox
    Friend WithEvents hdnProductField4 As TextBox
    Friend WithEvents hdnProductField5 As TextBox
    Friend WithEvents lblProductFieldsHint As Label
    Friend WithEvents ugbInvoiceCustomFields As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkInvoiceField1 As CheckBox
    Friend WithEvents chkInvoiceField2 As CheckBox
    Friend WithEvents chkInvoiceField3 As CheckBox
    Friend WithEvents chkInvoiceField4 As CheckBox
    Friend WithEvents chkInvoiceField5 As CheckBox
    Friend WithEvents txtInvoiceField1 As TextBox
    Friend WithEvents txtInvoiceField2 As TextBox
    Friend WithEvents txtInvoiceField3 As TextBox
    Friend WithEvents txtInvoiceField4 As TextBox
    Friend WithEvents txtInvoiceField5 As TextBox
    Friend WithEvents hdnInvoiceField1 As TextBox
    Friend WithEvents hdnInvoiceField2 As TextBox
    Friend WithEvents hdnInvoiceField3 As TextBox
    Friend WithEvents hdnInvoiceField4 As TextBox
    Friend WithEvents hdnInvoiceField5 As TextBox
    Friend WithEvents lblInvoiceFieldsHint As Label
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox43 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox18 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox17 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox37 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox19 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox38 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox9 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' These two editors are UltraNumericEditors, so unlike txtTax1 and txtTax2 their entry is
    ''' numeric. They still return Value as an Object that needs converting.
    ''' </summary>
    Friend WithEvents txtTaxRate1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTaxRate2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Each next-number editor matches a prefix TextBox by name: txtNextInvoiceNumber with
    ''' txtInvoiceNumberPrefix, txtNextCustomerNumber with txtCustomerNumberPrefix,
    ''' txtNextQuoteNumber with txtQuoteNumberPrefix, and txtPONumberNext with txtPOPrefix. If a
    ''' prefix of INV- and a next number of 1001 are joined, they give INV-1001.
    ''' </summary>
    Friend WithEvents txtNextInvoiceNumber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtNextCustomerNumber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtNextQuoteNumber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPONumberNext As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcCustomFields As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcBackup As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The backup location and frequency groups, the location box and the schedule combos use the
    ''' Library.Components styled types. cmdChooseLocation, the labels and the radio buttons stay
    ''' standard WinForms types.
    ''' </summary>
    Friend WithEvents ugbBackupLocation As Library.Components.StyledUltraGroupBox
    Friend WithEvents txtBackupLocation As Library.Components.StyledTextBox
    Friend WithEvents cmdChooseLocation As Button
    Friend WithEvents ugbBackupFrequency As Library.Components.StyledUltraGroupBox
    ''' <summary>
    ''' lblBackupLocationNote is a Label, so its text is display-only and the user cannot change it.
    ''' </summary>
    Friend WithEvents lblBackupLocationNote As Label
    ''' <summary>
    ''' The four frequency buttons exclude each other through their shared parent. Turning backups
    ''' off is a choice inside this group, not a separate flag.
    ''' </summary>
    Friend WithEvents rbDailyBackup As RadioButton
    Friend WithEvents rbWeeklyBackup As RadioButton
    Friend WithEvents rbMonthlyBackup As RadioButton
    Friend WithEvents rbDisableBackup As RadioButton
    Friend WithEvents ugbBackupSchedule As Library.Components.StyledUltraGroupBox
    ''' <summary>
    ''' The schedule is split across separate combos for week, day, hour, minute and time format. A
    ''' full time of day needs a value from the hour, minute and time format combos together, and
    ''' each can be left unset on its own.
    ''' </summary>
    Friend WithEvents lblWeekBackup As Label
    Friend WithEvents cboWeekBackup As Library.Components.StyledUltraCombo
    Friend WithEvents lblDayBackup As Label
    Friend WithEvents cboDayBackup As Library.Components.StyledUltraCombo
    Friend WithEvents lblTimeBackup As Label
    Friend WithEvents cboHourBackup As Library.Components.StyledUltraCombo
    Friend WithEvents cboMinuteBackup As Library.Components.StyledUltraCombo
    Friend WithEvents cboTimeFormatBackup As Library.Components.StyledUltraCombo
    Friend WithEvents lblScheduleBackup As Label
    Friend WithEvents UltraGroupBox39 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox12 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' UltraTabControl1 is a second tab control alongside utcCustomers, and each has its own shared
    ''' controls page.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' This shared controls page belongs to UltraTabControl1, so controls placed on it appear on
    ''' every tab of that control only.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' Pages 11 to 13 are declared together right after UltraTabSharedControlsPage2, but
    ''' declaration order alone does not tie a page to a tab control.
    ''' </summary>
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

#Region " Members "
    ''' <summary>
    ''' None of these members is set where it is declared, so each reference is Nothing until
    ''' something assigns it.
    ''' </summary>
    Private cTemplate As csTemplates

    Private cSettings As csSettings

    Private cSettingsService As SettingsService

    ''' <summary>
    ''' cSystem, cEmailHosts and cSearchField are declared without WithEvents, so no method on this
    ''' form can handle events of their types through a Handles clause.
    ''' </summary>
    Private cSystem As csSystem

    Private cEmailHosts As csEmailHosts

    Private cSearchField As csSearchFields

    ''' <summary>
    ''' A Long defaults to 0, so 0 is what any read sees before the company ID is assigned.
    ''' </summary>
    Private lCompanyID As Long

    ''' <summary>
    ''' ReadOnly fixes only the list reference. The reference can be assigned only in its
    ''' declaration or in a constructor of this class, while items can still be added or removed
    ''' afterwards. None of the three lists is initialized here, so each stays Nothing unless a
    ''' constructor assigns it.
    ''' </summary>
    Private ReadOnly _customerFieldsOnForm As List(Of GroupForSetCustomField)
    ''' <summary>
    ''' The three lists share the element type GroupForSetCustomField, so a routine that takes a
    ''' List(Of GroupForSetCustomField) can accept any of them.
    ''' </summary>
    Private ReadOnly _productFieldsOnForm As List(Of GroupForSetCustomField)
    Private ReadOnly _invoiceFieldsOnForm As List(Of GroupForSetCustomField)

    ''' <summary>
    ''' Unlike the three lists, this field is not ReadOnly, so the whole settings object can be
    ''' replaced at any time after construction.
    ''' </summary>
    Private _backupSettings As BackupSettings
#End Region

End Class
