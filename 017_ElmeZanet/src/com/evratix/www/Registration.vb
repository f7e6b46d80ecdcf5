' Stand-in for the proxy of the maker's registration web service (com.evratix.www). It calls no
' server: every call completes refused, with the error set, and carries no result.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Namespace com.evratix.www

    ''' <summary>
    ''' Each operation completes at once through its Completed event, refused: e.Error holds the
    ''' refusal, and there is no registration to read.
    ''' </summary>
    Public Class Service
        Inherits Component

        Public Event CheckRegistrationCompleted As CheckRegistrationCompletedEventHandler
        Public Event GetDataCompleted As GetDataCompletedEventHandler
        Public Event InstalledInvExpCompleted As InstalledInvExpCompletedEventHandler
        Public Event SystemLoadedCompleted As SystemLoadedCompletedEventHandler
        Public Event SystemLoadedNewCompleted As SystemLoadedNewCompletedEventHandler
        Public Event UpdateCompanyDataCompleted As UpdateCompanyDataCompletedEventHandler
        Public Event UserUpdatedCompleted As UserUpdatedCompletedEventHandler

        Friend Shared Function Refused() As Exception
            Return New InvalidOperationException("The registration service refused the request.")
        End Function

        Public Sub CheckRegistrationAsync()
            RaiseEvent CheckRegistrationCompleted(Me, New CheckRegistrationCompletedEventArgs())
        End Sub

        Public Sub GetDataAsync()
            RaiseEvent GetDataCompleted(Me, New GetDataCompletedEventArgs())
        End Sub

        Public Sub InstalledInvExpAsync()
            RaiseEvent InstalledInvExpCompleted(Me, New InstalledInvExpCompletedEventArgs())
        End Sub

        Public Sub SystemLoadedAsync()
            RaiseEvent SystemLoadedCompleted(Me, New SystemLoadedCompletedEventArgs())
        End Sub

        Public Sub SystemLoadedNewAsync()
            RaiseEvent SystemLoadedNewCompleted(Me, New SystemLoadedNewCompletedEventArgs())
        End Sub

        Public Sub UpdateCompanyDataAsync()
            RaiseEvent UpdateCompanyDataCompleted(Me, New UpdateCompanyDataCompletedEventArgs())
        End Sub

        Public Sub UserUpdatedAsync()
            RaiseEvent UserUpdatedCompleted(Me, New AsyncCompletedEventArgs(Refused(), False, Nothing))
        End Sub
    End Class

    Public Class CheckRegistrationCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Service.Refused(), False, Nothing)
        End Sub
    End Class

    Public Class GetDataCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Service.Refused(), False, Nothing)
        End Sub
    End Class

    Public Class InstalledInvExpCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Service.Refused(), False, Nothing)
        End Sub
    End Class

    Public Class SystemLoadedCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Service.Refused(), False, Nothing)
        End Sub
    End Class

    Public Class SystemLoadedNewCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Service.Refused(), False, Nothing)
        End Sub
    End Class

    Public Class UpdateCompanyDataCompletedEventArgs
        Inherits AsyncCompletedEventArgs

        Friend Sub New()
            MyBase.New(Service.Refused(), False, Nothing)
        End Sub
    End Class

End Namespace
