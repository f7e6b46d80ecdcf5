Imports System.Windows.Forms

''' <summary>
''' The purchase-order buttons of the main window's ribbon on a fresh database. They open windows,
''' so they need a display (xvfb-run).
''' </summary>
Public Class PurchaseOrderRibbonTests

    ''' <summary>
    ''' PO List shows frmCompany's purchase-order list with the payment terms handed on and its lists
    ''' loaded; Add PO opens a new purchase order from that list.
    ''' </summary>
    <Fact>
    Public Sub POListShowsTheListAndAddPOOpensANewOrder()
        TestDb.Fresh()
        Dim saved As New PurchaseOrder.csPO With {.PO_Number = "1000", .Vendor_Name = "Acme"}
        saved.InsertPO()
        ' The order screen's background workers report back on the window thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Using f As New ElmeZa.net.frmMain()
            f.Show()
            ClickRibbon(f, "PO List")
            Dim list As PurchaseOrderForms.Controls.ucPurchaseOrderSearch = f.fmComp.ucPurchaseOrder
            Assert.True(list.Visible)
            Assert.Equal(4, list.PaymentTerms.Rows.Count)
            Dim results As DataTable = CType(CType(Field(list, "ugPurchaseOrderResults"), DataGridView).DataSource, DataTable)
            Assert.Equal("1000", results.Rows(0)("PO Number"))

            ClickRibbon(f, "Add PO")
            Dim po As PurchaseOrderForms.Forms.frmPurchaseOrder = Application.OpenForms.OfType(Of PurchaseOrderForms.Forms.frmPurchaseOrder)().Single()
            Assert.Same(list, po.POSearch)
            Assert.Equal(0L, po.PO_ID)
            Do
                Application.DoEvents()
            Loop While {"bwItemsOrdered", "bwItemsReceived", "bwPayments"}.Any(Function(w) CType(Field(po, w), System.ComponentModel.BackgroundWorker).IsBusy)
            po.Dispose()
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
    End Sub

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(owner)
    End Function
End Class
