' Stand-in for the result types of the maker's registration web service (com.evratix.www), which
' the handler delegates in Reference.vb name. Nothing in the program calls the service, so the
' proxy class itself is not here: no call is made, none is answered.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Namespace com.evratix.www

    Public Class CheckRegistrationCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

    Public Class GetDataCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

    Public Class InstalledInvExpCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

    Public Class SystemLoadedCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

    Public Class SystemLoadedNewCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

    Public Class UpdateCompanyDataCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Private Sub New()
            MyBase.New(Nothing, False, Nothing)
        End Sub
    End Class

End Namespace
