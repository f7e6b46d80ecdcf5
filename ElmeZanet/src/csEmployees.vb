Namespace Employees

    ''' <summary>
    ''' The employees (sales people) for the invoice screen; frmInvoice declares one.
    ''' </summary>
    Public Class csEmployees
    End Class

End Namespace
