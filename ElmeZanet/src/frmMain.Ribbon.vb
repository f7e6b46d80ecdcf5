Imports DevExpress.XtraBars

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Start "
    ''' <summary>
    ''' The database at the data location is made current before the window is used: a version 3
    ''' file there becomes the .vdb4 file, then the upgrade steps run. Each step passes over what an
    ''' earlier start has done, so every start runs them all.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cGlobals As New GarnoNex.csGlobal
        Dim sConn As String = cGlobals.Conn

        cDataProcs = New csData
        cDataProcs.ConnVistaDB = sConn
        cDataProcs.VerifyFileName3to4()
        ' A saved location that named the .vdb3 file names the .vdb4 file it has become.
        If sConn.Contains(".vdb3") Then cGlobals.SetLocation(cDataProcs.ConnVistaDB)

        updateQuote_AddCustomerPhone()
        UpdatePOPrint()
        UpdateCustomerTaxNumber()
        ' Adds tblInvoices.Customer_Phone, which sp_Customers_Update_All_Active writes.
        UpdateInvoicePhone()
        ' The custom-field tables in the order of their foreign keys, then their procedures.
        Create_table_CustomFieldType()
        Create_table_CustomField()
        Create_table_CustomFieldValue()
        Create_sp_CustomField_Select_By_Type()
        Create_sp_CustomField_Insert()
        Create_sp_CustomField_Update()
        Create_sp_CustomFieldAndValue_Select_Active_By_Type_And_Id()
    End Sub
#End Region

#Region " Ribbon Methods "
    ''' <summary>
    ''' Shows the dash board in frmCompany's dashboard panel, made on the first click.
    ''' </summary>
    Private Sub btnDashBoard_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnDashBoard.ItemClick
        OpenCompany()
        If fmComp.pnDashFill Is Nothing Then
            Dim ucCalendar As New ucInvoiceCalendar
            Dim ucTotals As New ucCategoryTotals

            ' The calendar fills what the category totals leave free on the left.
            ucCalendar.Dock = DockStyle.Fill
            ucTotals.Dock = DockStyle.Left
            fmComp.pnDashFill = New Panel
            fmComp.pnDashFill.Dock = DockStyle.Fill
            fmComp.pnDashFill.Controls.Add(ucCalendar)
            fmComp.pnDashFill.Controls.Add(ucTotals)
            fmComp.Controls.Add(fmComp.pnDashFill)
        End If
        fmComp.pnDashFill.BringToFront()
        fmComp.Show()
    End Sub

    Private Sub btnInvoiceAdd_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnInvoiceAdd.ItemClick
        ShowChild(New frmInvoice)
    End Sub

    Private Sub btnQuotesAdd_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnQuotesAdd.ItemClick
        ShowChild(New frmQuote)
    End Sub

    Private Sub btnCreditNoteAdd_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnCreditNoteAdd.ItemClick
        ShowChild(New frmCreditNote)
    End Sub

    Private Sub btnRecurringAdd_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnRecurringAdd.ItemClick
        ShowChild(New frmRecurringInvoice)
    End Sub

    Private Sub btnCustomersAdd_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnCustomersAdd.ItemClick
        ShowChild(New frmCustomerDetail)
    End Sub

    Private Sub btnCustomersExport_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnCustomersExport.ItemClick
        Dim dlgSave As New SaveFileDialog
        dlgSave.Filter = "Text Files (*.txt)|*.txt"
        If dlgSave.ShowDialog = DialogResult.OK Then
            ExportCustomers(dlgSave.FileName)
        End If
    End Sub

    Private Sub btnProductsExport_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnProductsExport.ItemClick
        Dim dlgSave As New SaveFileDialog
        dlgSave.Filter = "Text Files (*.txt)|*.txt"
        If dlgSave.ShowDialog = DialogResult.OK Then
            ExportProducts(dlgSave.FileName)
        End If
    End Sub

    Private Sub btProductsImport_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btProductsImport.ItemClick
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.Filter = "Tab Delimited Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If dlgOpen.ShowDialog = DialogResult.OK Then
            ImportProductsFile(dlgOpen.FileName)
        End If
    End Sub

    Private Sub btnExit_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnExit.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a screen inside the main window.
    ''' </summary>
    Private Sub ShowChild(ByVal fmChild As Form)
        fmChild.MdiParent = Me
        fmChild.Show()
    End Sub

    ''' <summary>
    ''' Writes every customer to the file, tab-delimited, the column names on the first line.
    ''' </summary>
    Private Sub ExportCustomers(ByVal sFile As String)
        Dim cCustomers As New csCustomers
        Dim cExport As New ExportData.csExport
        cCustomers.SelectCustomersExport()
        cExport.WriteFile(cCustomers.DataOut, sFile)
    End Sub

    ''' <summary>
    ''' Writes every product to the file in the columns the product import reads.
    ''' </summary>
    Private Sub ExportProducts(ByVal sFile As String)
        Dim cProducts As New Products.csProducts
        Dim cExport As New ExportData.csExport
        cProducts.SelectProductsExport()
        cExport.WriteFile(cProducts.Products, sFile)
    End Sub

    ''' <summary>
    ''' Each row of the tab-delimited file becomes a product, or updates the product with its
    ''' ProductNumber; columns the import does not know are passed over, and a value that fails
    ''' its column's check gets the column's default.
    ''' </summary>
    Private Sub ImportProductsFile(ByVal sFile As String)
        Dim cImport As New ImportProducts.csImportProducts
        cImport.FileLocation = sFile
        For Each dr As DataRow In cImport.Products.Rows
            cImport.SetProduct()
            For Each dc As DataColumn In cImport.Products.Columns
                If cImport.isValidColumn(dc.ColumnName) Then
                    Dim sValue As String = dr(dc).ToString
                    ' A value that fails its column's check takes the column's default.
                    If Not cImport.isValidValue(dc.ColumnName, sValue) Then sValue = cImport.getDefaultValue(dc.ColumnName)
                    cImport.SetField(dc.ColumnName, sValue)
                End If
            Next
            cImport.FinalizeProduct()
        Next
    End Sub
#End Region

End Class
