Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Purchase Orders "
    ''' <summary>
    ''' Shows the purchase-order list, frmCompany's ucPurchaseOrder, inside this window. The
    ''' control is made on the first click: the payment terms handed on and its lists loaded.
    ''' </summary>
    Private Sub btnPOList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPOList.ItemClick
        OpenCompany()
        If fmComp.ucPurchaseOrder Is Nothing Then
            Dim cPayTerms As New csPaymentTerms
            cPayTerms.SelectPaymentTermsAllDrop()
            fmComp.ucPurchaseOrder = New PurchaseOrderForms.Controls.ucPurchaseOrderSearch
            fmComp.ucPurchaseOrder.Dock = DockStyle.Fill
            fmComp.ucPurchaseOrder.PaymentTerms = cPayTerms.PaymentTerms
            fmComp.Controls.Add(fmComp.ucPurchaseOrder)
            fmComp.ucPurchaseOrder.LoadDropDowns()
        End If
        fmComp.ucPurchaseOrder.BringToFront()
        fmComp.Show()
    End Sub

    ''' <summary>
    ''' Makes frmCompany inside this window, the one the purchase-order list and the dash board are
    ''' shown in, unless it is open already.
    ''' </summary>
    Private Sub OpenCompany()
        If fmComp Is Nothing OrElse fmComp.IsDisposed Then
            fmComp = New frmCompany
            fmComp.fMain = Me
            fmComp.MdiParent = Me
            fmComp.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Opens a new purchase order from the purchase-order list, which is shown first.
    ''' </summary>
    Private Sub btnAddPO_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAddPO.ItemClick
        btnPOList_ItemClick(sender, e)
        fmComp.ucPurchaseOrder.NewPO()
    End Sub
#End Region

End Class
