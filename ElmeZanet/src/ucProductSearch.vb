Namespace Global.Products

    ''' <summary>
    ''' The products search panel of frmCompany, which only declares it.
    ''' </summary>
    Public Class ucProductSearch
        Inherits System.Windows.Forms.UserControl
    End Class

End Namespace
