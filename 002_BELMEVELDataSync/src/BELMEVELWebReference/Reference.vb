' Declares a SOAP client proxy class together with its completion-event argument classes and
' delegates, all in one namespace. Each service operation appears in three forms: a synchronous
' method carrying SOAP document, literal and wrapped metadata; two async overloads that differ
' only by a userState argument; and a private completion handler paired with a SendOrPostCallback
' field and a public Completed event. As shown, every synchronous function returns a fixed default
' of False or Nothing, every async overload and completion handler has an empty body, and no event
' is raised, so callers receive no server data from this class. The argument classes likewise pass
' fixed values to their base class and expose fixed Result values.
Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Namespace BELMEVELWebReference

    ''' <summary>
    ''' Inheriting SoapHttpClientProtocol gives the class the base SOAP client members. The binding
    ''' attribute names the ServiceSoap binding that each method attribute below belongs to.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code"), _
     WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://microsoft.com/webservices/")> _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of these six SendOrPostCallback fields matches one operation's private
        ''' On...OperationCompleted handler. None is assigned anywhere in this class, so each stays
        ''' Nothing.
        ''' </summary>
        Private IsCompanyOpenOnServerOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPAddressOfServerOperationCompleted As System.Threading.SendOrPostCallback

        Private RegisterCompanyOnServerOperationCompleted As System.Threading.SendOrPostCallback

        Private DisconnectServerOperationCompleted As System.Threading.SendOrPostCallback

        Private ValidateRegistrationOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The UseDefaultCredentials property below neither reads nor writes this flag, so it keeps
        ''' its default of False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Only runs the base constructor, so Url, credentials and timeout keep the defaults of
        ''' SoapHttpClientProtocol; this constructor sets no endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Shadows hides the base Url by name instead of overriding it. Code that holds a Service
        ''' reference sees this property, whose getter always gives Nothing and whose setter
        ''' discards the value. Code that holds a base-class reference still reaches the base Url.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return Nothing
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        ''' <summary>
        ''' Also Shadows. Through a Service reference, reads always report False and assignments are
        ''' dropped. Through a base-class reference, the base property is used and keeps its own
        ''' value.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property

        ''' <summary>
        ''' Each operation has a Completed event typed by a delegate declared at the end of this
        ''' file. Nothing in this class raises any of these events, so handlers attached here are
        ''' not called by this code.
        ''' </summary>
        Public Event IsCompanyOpenOnServerCompleted As IsCompanyOpenOnServerCompletedEventHandler

        Public Event GetIPAddressOfServerHavingSpecifiedCompanyOpenCompleted As GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventHandler

        Public Event GetIPAddressOfServerCompleted As GetIPAddressOfServerCompletedEventHandler

        Public Event RegisterCompanyOnServerCompleted As RegisterCompanyOnServerCompletedEventHandler

        Public Event DisconnectServerCompleted As DisconnectServerCompletedEventHandler

        Public Event ValidateRegistrationCompleted As ValidateRegistrationCompletedEventHandler

        ''' <summary>
        ''' The attribute sets the SOAP action, the request and response namespaces, literal use and
        ''' the wrapped parameter style. Under that style, CompanyUID and DatabaseVersion become
        ''' child elements of a single wrapper element named after the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/IsCompanyOpenOnServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function IsCompanyOpenOnServer(ByVal CompanyUID As String, ByVal DatabaseVersion As String) As Boolean
            ' Returns False for any CompanyUID and DatabaseVersion, including Nothing, and sends
            ' no request.
            Return False
        End Function

        ''' <summary>
        ''' The overload without userState and the one with it both have empty bodies, so neither
        ''' starts a request or raises IsCompanyOpenOnServerCompleted.
        ''' </summary>
        Public Overloads Sub IsCompanyOpenOnServerAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String)
        End Sub

        Public Overloads Sub IsCompanyOpenOnServerAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
        End Sub

        ''' <summary>
        ''' The arg parameter is ignored and nothing is passed on to the Completed event.
        ''' </summary>
        Private Sub OnIsCompanyOpenOnServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' The SOAP action string is split across two source lines with &amp; only for length; the
        ''' joined value is one continuous action name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/GetIPAddressOfServerHavingSpecifiedC" & _
            "ompanyOpen", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetIPAddressOfServerHavingSpecifiedCompanyOpen(ByVal CompanyUID As String, ByVal DatabaseVersion As String) As String
            ' Returns Nothing for every input, so any caller that uses the returned address must
            ' handle Nothing.
            Return Nothing
        End Function

        Public Overloads Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String)
        End Sub

        Public Overloads Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
        End Sub

        Private Sub OnGetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' Takes no parameters, so under the wrapped style its request element has no children. It
        ''' returns Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/GetIPAddressOfServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetIPAddressOfServer() As String
            Return Nothing
        End Function

        Public Overloads Sub GetIPAddressOfServerAsync()
        End Sub

        Public Overloads Sub GetIPAddressOfServerAsync(ByVal userState As Object)
        End Sub

        Private Sub OnGetIPAddressOfServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' IPAddress, CompanyUID and DatabaseVersion map to wrapper child elements in that order.
        ''' The function returns Nothing whatever is passed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/RegisterCompanyOnServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function RegisterCompanyOnServer(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String) As String
            Return Nothing
        End Function

        Public Overloads Sub RegisterCompanyOnServerAsync(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String)
        End Sub

        Public Overloads Sub RegisterCompanyOnServerAsync(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
        End Sub

        Private Sub OnRegisterCompanyOnServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' Returns Nothing for every IPAddress, including Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/DisconnectServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DisconnectServer(ByVal IPAddress As String) As String
            Return Nothing
        End Function

        Public Overloads Sub DisconnectServerAsync(ByVal IPAddress As String)
        End Sub

        Public Overloads Sub DisconnectServerAsync(ByVal IPAddress As String, ByVal userState As Object)
        End Sub

        Private Sub OnDisconnectServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' The only operation declared as a Sub. Because it returns no value, its completion event
        ''' uses plain AsyncCompletedEventArgs rather than a class with a Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/ValidateRegistration", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub ValidateRegistration()
        End Sub

        ''' <summary>
        ''' Both async overloads have empty bodies, so ValidateRegistrationCompleted is never raised
        ''' from here.
        ''' </summary>
        Public Overloads Sub ValidateRegistrationAsync()
        End Sub

        Public Overloads Sub ValidateRegistrationAsync(ByVal userState As Object)
        End Sub

        Private Sub OnValidateRegistrationOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' Shadows the base CancelAsync. Through a Service reference, a cancel request for any
        ''' userState, including Nothing, is accepted and has no effect.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
        End Sub

        ''' <summary>
        ''' Returns False for every urlToCheck, including Nothing.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal urlToCheck As String) As Boolean
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Completion arguments for IsCompanyOpenOnServer. Inheriting AsyncCompletedEventArgs supplies
    ''' Error, Cancelled and UserState.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code")> _
    Public Class IsCompanyOpenOnServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend limits construction to code in the same assembly. The base class receives
        ''' Nothing, False and Nothing instead of the exception, cancelled and userState arguments.
        ''' As a result, Error is Nothing, Cancelled is False and UserState is Nothing whatever the
        ''' caller passes, and the results array stays unassigned.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        ''' <summary>
        ''' Always False, whatever the results argument held.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same construction as the class above, but its Result is a String.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code")> _
    Public Class GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' As above, the passed exception, cancelled flag and userState are replaced by
            ' Nothing, False and Nothing, so handlers cannot detect a failure or match a
            ' userState.
            MyBase.New(Nothing, False, Nothing)
        End Sub

        ''' <summary>
        ''' Always Nothing, so a handler cannot tell an empty reply from any other outcome.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Argument class for GetIPAddressOfServer; its Result is always Nothing and its base state is
    ''' fixed as in the classes above.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code")> _
    Public Class GetIPAddressOfServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Argument class for RegisterCompanyOnServer; its constructor likewise discards all four
    ''' arguments.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code")> _
    Public Class RegisterCompanyOnServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        ''' <summary>
        ''' Always Nothing regardless of the results array passed to the constructor.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Argument class for DisconnectServer, built the same way; its Result is always Nothing.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"), _
     DebuggerStepThroughAttribute(), _
     DesignerCategoryAttribute("code")> _
    Public Class DisconnectServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Each delegate pairs the sender with its operation's argument class from this namespace. They
    ''' are distinct types from the same-named delegates in the other service namespaces.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub IsCompanyOpenOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As IsCompanyOpenOnServerCompletedEventArgs)

    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventArgs)

    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub GetIPAddressOfServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressOfServerCompletedEventArgs)

    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub RegisterCompanyOnServerCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterCompanyOnServerCompletedEventArgs)

    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub DisconnectServerCompletedEventHandler(ByVal sender As Object, ByVal e As DisconnectServerCompletedEventArgs)

    ''' <summary>
    ''' Uses the framework base class because ValidateRegistration returns nothing, so no argument
    ''' class with a Result is declared for it.
    ''' </summary>
    <GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub ValidateRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace
