Namespace Global.Vendors

    ''' <summary>
    ''' The vendors search panel of frmCompany, which only declares it.
    ''' </summary>
    Public Class ucVendorSearch
        Inherits System.Windows.Forms.UserControl
    End Class

End Namespace
