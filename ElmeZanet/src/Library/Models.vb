Namespace Global.Library.Infrastructure.Models

    ''' <summary>
    ''' A credit note; frmCreditNote declares one.
    ''' </summary>
    Public Class CreditNote
    End Class

    ''' <summary>
    ''' Where and how often the database is backed up; frmSettings declares one.
    ''' </summary>
    Public Class BackupSettings
    End Class

End Namespace
