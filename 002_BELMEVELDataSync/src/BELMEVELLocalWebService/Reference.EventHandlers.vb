' Declares the six delegate types that handle completion of asynchronous web service calls in this
' namespace, one per operation. Each takes the sender and an event-argument object. Five of them
' take an operation-specific argument class that carries a result. The ValidateRegistration
' handler takes the framework's AsyncCompletedEventArgs, so it carries no Result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BELMEVELLocalWebService

    ''' <summary>
    ''' The argument class named here is resolved inside this namespace, so it must exist there; a
    ''' class with the same name in another service namespace is a different type and does not
    ''' satisfy this signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub IsCompanyOpenOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As IsCompanyOpenOnServerCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub GetIPAddressOfServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressOfServerCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub RegisterCompanyOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompanyOnServerCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub DisconnectServerCompletedEventHandler(ByVal sender As Object, ByVal e As DisconnectServerCompletedEventArgs)

    ''' <summary>
    ''' Only this delegate uses the framework base class directly, so its handlers get Error,
    ''' Cancelled and UserState but no Result value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub ValidateRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace
