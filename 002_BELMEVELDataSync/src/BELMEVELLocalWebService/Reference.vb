Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BELMEVELLocalWebService

    ''' <summary>
    ''' Because of DebuggerStepThrough, the debugger steps over these members. DesignerCategory
    ''' "code" makes Visual Studio open the class in code view rather than the component designer.
    ''' The binding attribute ties the class to the ServiceSoap binding, and the SOAP transport,
    ''' timeouts and credential handling come from SoapHttpClientProtocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://microsoft.com/webservices/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' There is one callback field per operation. SendOrPostCallback takes a single Object,
        ''' which is the same shape as the matching private On...Completed method below.
        ''' </summary>
        Private IsCompanyOpenOnServerOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPAddressOfServerOperationCompleted As System.Threading.SendOrPostCallback

        Private RegisterCompanyOnServerOperationCompleted As System.Threading.SendOrPostCallback

        Private DisconnectServerOperationCompleted As System.Threading.SendOrPostCallback

        Private ValidateRegistrationOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This field is False until something assigns it, as for any Boolean field.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Shadows hides the base Url rather than overriding it. Only references typed as Service
        ''' reach this property; a reference typed as SoapHttpClientProtocol or WebClientProtocol
        ''' uses the base one.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
            End Get
            Set
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides the base member here too, so code that holds the proxy through a
        ''' base-class reference bypasses this property.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
            End Get
            Set
            End Set
        End Property

        ''' <summary>
        ''' There is one completion event per operation, named after the matching Async method.
        ''' </summary>
        Public Event IsCompanyOpenOnServerCompleted As IsCompanyOpenOnServerCompletedEventHandler

        Public Event GetIPAddressOfServerHavingSpecifiedCompanyOpenCompleted As GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventHandler

        Public Event GetIPAddressOfServerCompleted As GetIPAddressOfServerCompletedEventHandler

        Public Event RegisterCompanyOnServerCompleted As RegisterCompanyOnServerCompletedEventHandler

        Public Event DisconnectServerCompleted As DisconnectServerCompletedEventHandler

        Public Event ValidateRegistrationCompleted As ValidateRegistrationCompletedEventHandler

        ''' <summary>
        ''' The first argument is the SOAPAction value. Literal use with Wrapped style puts the
        ''' parameters inside one element named after the method, in the request namespace. For
        ''' example, CompanyUID "C1" and DatabaseVersion "5" become CompanyUID and DatabaseVersion
        ''' children of IsCompanyOpenOnServer. The Boolean comes back as IsCompanyOpenOnServerResult
        ''' inside IsCompanyOpenOnServerResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/IsCompanyOpenOnServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCompanyOpenOnServer(ByVal CompanyUID As String, ByVal DatabaseVersion As String) As Boolean
        End Function

        ''' <summary>
        ''' This overload takes no userState; the next one accepts a token. In the event-based async
        ''' pattern that token identifies the call to CancelAsync and comes back as UserState on the
        ''' completion event arguments.
        ''' </summary>
        Public Overloads Sub IsCompanyOpenOnServerAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String)
        End Sub

        Public Overloads Sub IsCompanyOpenOnServerAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
        End Sub

        ''' <summary>
        ''' Its single Object parameter matches SendOrPostCallback, so this method has the shape the
        ''' callback field above needs.
        ''' </summary>
        Private Sub OnIsCompanyOpenOnServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' The wire layout matches IsCompanyOpenOnServer, with the same two child elements, but the
        ''' result element carries a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/GetIPAddressOfServerHavingSpecifiedCompanyOpen", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPAddressOfServerHavingSpecifiedCompanyOpen(ByVal CompanyUID As String, ByVal DatabaseVersion As String) As String
        End Function

        Public Overloads Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String)
        End Sub

        Public Overloads Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
        End Sub

        Private Sub OnGetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' With no parameters, the wrapped request element GetIPAddressOfServer has no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/GetIPAddressOfServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPAddressOfServer() As String
        End Function

        Public Overloads Sub GetIPAddressOfServerAsync()
        End Sub

        Public Overloads Sub GetIPAddressOfServerAsync(ByVal userState As Object)
        End Sub

        Private Sub OnGetIPAddressOfServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' Under the wrapped literal layout, the three strings are sent as child elements in their
        ''' declared order: IPAddress, CompanyUID, DatabaseVersion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/RegisterCompanyOnServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterCompanyOnServer(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String) As String
        End Function

        Public Overloads Sub RegisterCompanyOnServerAsync(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String)
        End Sub

        Public Overloads Sub RegisterCompanyOnServerAsync(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
        End Sub

        Private Sub OnRegisterCompanyOnServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' The request wraps a single IPAddress element, and the reply carries
        ''' DisconnectServerResult as a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/DisconnectServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DisconnectServer(ByVal IPAddress As String) As String
        End Function

        Public Overloads Sub DisconnectServerAsync(ByVal IPAddress As String)
        End Sub

        Public Overloads Sub DisconnectServerAsync(ByVal IPAddress As String, ByVal userState As Object)
        End Sub

        Private Sub OnDisconnectServerOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' Because this is a Sub, the response wrapper carries no result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/ValidateRegistration", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ValidateRegistration()
        End Sub

        ''' <summary>
        ''' Async overloads for an operation that returns no value.
        ''' </summary>
        Public Overloads Sub ValidateRegistrationAsync()
        End Sub

        Public Overloads Sub ValidateRegistrationAsync(ByVal userState As Object)
        End Sub

        Private Sub OnValidateRegistrationOperationCompleted(ByVal arg As Object)
        End Sub

        ''' <summary>
        ''' This hides the base CancelAsync with the same signature. Pass the same userState object
        ''' that was given to an Async overload.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
        End Function
    End Class

    ''' <summary>
    ''' Completion data for IsCompanyOpenOnServer. Error, Cancelled and UserState come from
    ''' AsyncCompletedEventArgs, and Result is typed Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsCompanyOpenOnServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The reply values are stored as an untyped Object array, and the Result property exposes
        ''' them with a type.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Because the constructor is Friend, only code in the same assembly can create these
        ''' arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for GetIPAddressOfServerHavingSpecifiedCompanyOpen, with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As String
            Get
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for GetIPAddressOfServer, with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIPAddressOfServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As String
            Get
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for RegisterCompanyOnServer, with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterCompanyOnServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As String
            Get
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for DisconnectServer, with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DisconnectServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(Nothing, False, Nothing)
        End Sub

        Public ReadOnly Property Result() As String
            Get
            End Get
        End Property
    End Class

End Namespace
