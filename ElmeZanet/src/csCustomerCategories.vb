Namespace CustomerCategories

    ''' <summary>
    ''' The customer categories; frmCustomerDetail declares one.
    ''' </summary>
    Public Class csCustomerCategories
    End Class

End Namespace
