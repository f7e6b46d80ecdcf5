Namespace Global.Library.Services

    ''' <summary>
    ''' Prints, e-mails and makes reports; the screens only declare it so far.
    ''' </summary>
    Public Class ReportingService
    End Class

    ''' <summary>
    ''' Reads and saves the settings; declared by frmCompany and frmSettings.
    ''' </summary>
    Public Class SettingsService
    End Class

    ''' <summary>
    ''' Loads and saves credit notes; declared by frmCompany and frmCreditNote.
    ''' </summary>
    Public Class CreditNoteService
    End Class

    ''' <summary>
    ''' Loads customers; declared by frmCompany and frmCreditNote.
    ''' </summary>
    Public Class CustomerService
    End Class

    ''' <summary>
    ''' Loads products; declared by frmCreditNote.
    ''' </summary>
    Public Class ProductService
    End Class

End Namespace
