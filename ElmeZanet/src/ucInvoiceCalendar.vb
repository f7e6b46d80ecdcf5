''' <summary>
''' Holds one private method, LoadInvoices, which runs no statements when called.
''' </summary>
Public Class ucInvoiceCalendar

    Private Sub LoadInvoices()

    End Sub

End Class
