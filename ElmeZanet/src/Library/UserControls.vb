Namespace Global.Library.UserControls

    ''' <summary>
    ''' The search panel of the credit notes tab; frmCompany only declares it.
    ''' </summary>
    Public Class ucSearchPanel
        Inherits System.Windows.Forms.UserControl
    End Class

    ''' <summary>
    ''' The information panel of the credit notes tab; frmCompany only declares it.
    ''' </summary>
    Public Class ucInfoPanel
        Inherits System.Windows.Forms.UserControl
    End Class

End Namespace
