' Declares the delegate types that event handlers must match to hear about finished asynchronous
' calls to the web service operations named here. Each delegate takes the sender and an
' event-argument object specific to its operation. The one exception is the user update, which
' takes the shared completion type instead. Handlers only run once a call has finished, so they
' are where the outcome is read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.evratix.www
    
    ''' <summary>
    ''' A handler for a finished registration check reads what it needs from the
    ''' CheckRegistration-specific argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CheckRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As CheckRegistrationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GetDataCompletedEventHandler(ByVal sender As Object, ByVal e As GetDataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InstalledInvExpCompletedEventHandler(ByVal sender As Object, ByVal e As InstalledInvExpCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub SystemLoadedCompletedEventHandler(ByVal sender As Object, ByVal e As SystemLoadedCompletedEventArgs)
    
    ''' <summary>
    ''' This is a separate delegate from the one for the system-loaded call, with its own argument
    ''' type, so handlers for the two cannot be swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub SystemLoadedNewCompletedEventHandler(ByVal sender As Object, ByVal e As SystemLoadedNewCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UpdateCompanyDataCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCompanyDataCompletedEventArgs)
    
    ''' <summary>
    ''' The base AsyncCompletedEventArgs exposes only Error, Cancelled and UserState, so this
    ''' handler learns whether the update failed or was cancelled but gets no return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UserUpdatedCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace
