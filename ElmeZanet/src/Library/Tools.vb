Namespace Global.Library.Tools

    ''' <summary>
    ''' One custom field on an edit screen (invoice, customer); the screens declare lists of them.
    ''' </summary>
    Public Class GroupForEditCustomField
    End Class

    ''' <summary>
    ''' One custom field on the settings screen; frmSettings declares lists of them.
    ''' </summary>
    Public Class GroupForSetCustomField
    End Class

    ''' <summary>
    ''' Works out the totals of a credit note; frmCreditNote declares one.
    ''' </summary>
    Public Class CalcCreditNote
    End Class

End Namespace

Namespace Global.Library.Tools.Helpers

    ''' <summary>
    ''' Holds the background workers of the customer screen; frmCustomerDetail declares one.
    ''' </summary>
    Public Class BackgroundWorkersWrapper
    End Class

End Namespace
