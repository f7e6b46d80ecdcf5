' Declares the main ribbon window's share of frmMain: the ribbon pages, groups and buttons, status
' bar, background workers and timer, plus state fields that the rest of the class reads and
' writes. Every control is a Friend WithEvents field, so Handles clauses elsewhere in the class
' bind to it, and other types in the assembly can reach it. Dispose releases the components
' container before the base form's own cleanup.
Option Explicit On

Imports System.Data.SqlClient

Imports ElmeZa.net.Settings
Imports ElmeZa.net.PCData

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Imports Library.BusinessObjects
Imports Library.Services

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new object to any of these fields moves every
    ''' Handles-bound handler to the new object, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents rpMain As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnDashBoard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpMainMenu As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCompanySettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInvoiceDesigner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSwitchCompanies As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgCreditNote As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCustomersList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomersAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomersImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomersExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomersCategories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProductsList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProductsAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btProductsImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProductsExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProductsCategories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVendorList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVendorAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInvoiceList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInvoiceAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCreditNoteList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCreditNoteAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecurringList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecurringAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnQuotesList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnQuotesAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReporting As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents btnUpgrade As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BackgroundWorker's DoWork runs on a thread-pool thread, so its handlers must not touch
    ''' ribbon controls directly; ProgressChanged and RunWorkerCompleted are raised back on the
    ''' thread that called RunWorkerAsync.
    ''' </summary>
    Friend WithEvents bwCheckRecurringNumber As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCheckVendors As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCheckVendorsProducts As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwCheckTemplates As System.ComponentModel.BackgroundWorker
    Friend WithEvents bsiDataLocation As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents btnPOList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddPO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bwCheckPO As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update controls but
    ''' blocks the window while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

#Region "Partial Class Elements"

    ''' <summary>
    ''' Private working state for the form, kept separate from the designer controls above.
    ''' </summary>
    Private cSettings As csSettings
    ''' <summary>
    ''' Both names are declared As DataTable by the single clause at the end of the line.
    ''' </summary>
    Private dtProcs, dtTemplates As DataTable
    Private cDataProcs As csData

    ''' <summary>
    ''' Public fields, so any code holding a reference to this form can read or change them.
    ''' </summary>
    Public fmComp As frmCompany
    Public sVersion As String
    ''' <summary>
    ''' Held as Decimal, so the database version is a number that can be compared directly, with no
    ''' parsing.
    ''' </summary>
    Public DatabaseVersion As Decimal
    Public bCustomer As Boolean
    Public CompanyID As Long
    Public bRegistered As Boolean
    Public SL As SoftwareLock.SoftwareLock
    ''' <summary>
    ''' The leading underscore marks this as a private field, separate from the public fields above
    ''' it.
    ''' </summary>
    Private _reportingService As ReportingService

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so only then
        ' are managed objects released; components stays Nothing if no container was ever
        ' assigned, which the check covers.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called in both cases, after the form's own objects are released, so the base form always
        ' runs its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
