' Invokes six SOAP operations (IsCompanyOpenOnServer,
' GetIPAddressOfServerHavingSpecifiedCompanyOpen, GetIPAddressOfServer, RegisterCompanyOnServer,
' DisconnectServer, ValidateRegistration) through the Service client class. Each operation has a
' blocking method and two Async overloads. The blocking method passes its arguments to Invoke and
' casts the first returned element. The Async overloads start InvokeAsync and later raise a
' matching Completed event carrying one of the typed event-argument classes below, whose Result
' rethrows any call error before reading the value. The Url and UseDefaultCredentials properties
' share a flag, so default credentials switched on for a local endpoint are dropped when the
' client is pointed at a non-local one.
Namespace BELMEVELLorvetiaWebService

    ''' <summary>
    ''' The base SoapHttpClientProtocol does the HTTP and XML work. This class supplies the
    ''' operation names, argument order and result casts. The SoapDocumentMethod attribute on each
    ''' blocking method gives the base class the SOAP action and the wrapped literal message shape.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://microsoft.com/webservices/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' One completion callback per operation, each created on the first Async call of that
        ''' operation and reused for every later call.
        ''' </summary>
        Private IsCompanyOpenOnServerOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPAddressOfServerOperationCompleted As System.Threading.SendOrPostCallback

        Private RegisterCompanyOnServerOperationCompleted As System.Threading.SendOrPostCallback

        Private DisconnectServerOperationCompleted As System.Threading.SendOrPostCallback

        Private ValidateRegistrationOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials or the constructor found a
        ''' non-local endpoint. While False, the Url setter may switch default credentials off when
        ''' the address moves from local to non-local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' Reads the endpoint from application settings through the shadowing Url setter. A local
        ''' endpoint gets default credentials without marking them explicit, so a later move to a
        ''' remote Url turns them off. Any other endpoint sets the flag, so later Url changes leave
        ''' credentials alone.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.BELMEVEL.DataSync.My.MySettings.Default.DataSync_BELMEVELLorvetiaWebService_Service
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base property so a change of endpoint can adjust credentials. Example: at
        ''' host localhost port 8080 with no explicit credential choice, setting an address on
        ''' another host turns UseDefaultCredentials off, while moving to localhost port 5000 leaves
        ''' it on.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Assigns the base property directly so the flag stays False and this is not
                    ' recorded as the caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment through this property, even of the current value, counts as
                ' explicit and stops the Url setter from changing credentials.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Completion is posted through the base class's async operation, so under a Windows Forms
        ''' synchronization context these handlers run on the thread that started the call.
        ''' </summary>
        Public Event IsCompanyOpenOnServerCompleted As IsCompanyOpenOnServerCompletedEventHandler

        Public Event GetIPAddressOfServerHavingSpecifiedCompanyOpenCompleted As GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventHandler

        Public Event GetIPAddressOfServerCompleted As GetIPAddressOfServerCompletedEventHandler

        Public Event RegisterCompanyOnServerCompleted As RegisterCompanyOnServerCompletedEventHandler

        Public Event DisconnectServerCompleted As DisconnectServerCompletedEventHandler

        Public Event ValidateRegistrationCompleted As ValidateRegistrationCompletedEventHandler

        ''' <summary>
        ''' Blocks until the response arrives. Arguments go out in this order as the wrapped request
        ''' elements, and results(0) is the return value. Transport errors and SOAP faults surface
        ''' as exceptions from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/IsCompanyOpenOnServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsCompanyOpenOnServer(ByVal CompanyUID As String, ByVal DatabaseVersion As String) As Boolean
            Dim results() As Object = Me.Invoke("IsCompanyOpenOnServer", New Object() {CompanyUID, DatabaseVersion})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so handlers of the completion event cannot tell concurrent
        ''' calls of this overload apart.
        ''' </summary>
        Public Overloads Sub IsCompanyOpenOnServerAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String)
            Me.IsCompanyOpenOnServerAsync(CompanyUID, DatabaseVersion, Nothing)
        End Sub

        Public Overloads Sub IsCompanyOpenOnServerAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
            If (Me.IsCompanyOpenOnServerOperationCompleted Is Nothing) Then
                Me.IsCompanyOpenOnServerOperationCompleted = AddressOf Me.OnIsCompanyOpenOnServerOperationCompleted
            End If
            ' Returns immediately, and the outcome arrives through IsCompanyOpenOnServerCompleted.
            ' userState is handed back in the event arguments and is the key CancelAsync matches
            ' on.
            Me.InvokeAsync("IsCompanyOpenOnServer", New Object() {CompanyUID, DatabaseVersion}, Me.IsCompanyOpenOnServerOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs whether the call succeeded, failed or was cancelled. It only repackages the base
        ''' arguments so handlers get a typed Result.
        ''' </summary>
        Private Sub OnIsCompanyOpenOnServerOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent IsCompanyOpenOnServerCompleted(Me, New IsCompanyOpenOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' Same request shape as IsCompanyOpenOnServer, but the first result is cast to String, and
        ''' a Nothing reply stays Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/GetIPAddressOfServerHavingSpecifiedCompanyOpen", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPAddressOfServerHavingSpecifiedCompanyOpen(ByVal CompanyUID As String, ByVal DatabaseVersion As String) As String
            Dim results() As Object = Me.Invoke("GetIPAddressOfServerHavingSpecifiedCompanyOpen", New Object() {CompanyUID, DatabaseVersion})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String)
            Me.GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(CompanyUID, DatabaseVersion, Nothing)
        End Sub

        Public Overloads Sub GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync(ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
            If (Me.GetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted Is Nothing) Then
                Me.GetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted = AddressOf Me.OnGetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted
            End If
            Me.InvokeAsync("GetIPAddressOfServerHavingSpecifiedCompanyOpen", New Object() {CompanyUID, DatabaseVersion}, Me.GetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted, userState)
        End Sub

        Private Sub OnGetIPAddressOfServerHavingSpecifiedCompanyOpenOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIPAddressOfServerHavingSpecifiedCompanyOpenCompleted(Me, New GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' Takes no parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/GetIPAddressOfServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPAddressOfServer() As String
            ' New Object(-1) {} has upper bound -1, so it is an empty argument array.
            Dim results() As Object = Me.Invoke("GetIPAddressOfServer", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetIPAddressOfServerAsync()
            Me.GetIPAddressOfServerAsync(Nothing)
        End Sub

        Public Overloads Sub GetIPAddressOfServerAsync(ByVal userState As Object)
            If (Me.GetIPAddressOfServerOperationCompleted Is Nothing) Then
                Me.GetIPAddressOfServerOperationCompleted = AddressOf Me.OnGetIPAddressOfServerOperationCompleted
            End If
            Me.InvokeAsync("GetIPAddressOfServer", New Object(-1) {}, Me.GetIPAddressOfServerOperationCompleted, userState)
        End Sub

        Private Sub OnGetIPAddressOfServerOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetIPAddressOfServerCompleted(Me, New GetIPAddressOfServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' The three arguments are sent by position; swapping IPAddress and CompanyUID would still
        ''' compile but send the values in the wrong elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/RegisterCompanyOnServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterCompanyOnServer(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String) As String
            Dim results() As Object = Me.Invoke("RegisterCompanyOnServer", New Object() {IPAddress, CompanyUID, DatabaseVersion})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub RegisterCompanyOnServerAsync(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String)
            Me.RegisterCompanyOnServerAsync(IPAddress, CompanyUID, DatabaseVersion, Nothing)
        End Sub

        Public Overloads Sub RegisterCompanyOnServerAsync(ByVal IPAddress As String, ByVal CompanyUID As String, ByVal DatabaseVersion As String, ByVal userState As Object)
            If (Me.RegisterCompanyOnServerOperationCompleted Is Nothing) Then
                Me.RegisterCompanyOnServerOperationCompleted = AddressOf Me.OnRegisterCompanyOnServerOperationCompleted
            End If
            Me.InvokeAsync("RegisterCompanyOnServer", New Object() {IPAddress, CompanyUID, DatabaseVersion}, Me.RegisterCompanyOnServerOperationCompleted, userState)
        End Sub

        Private Sub OnRegisterCompanyOnServerOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RegisterCompanyOnServerCompleted(Me, New RegisterCompanyOnServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' A single-argument call whose String reply is returned unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/DisconnectServer", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DisconnectServer(ByVal IPAddress As String) As String
            Dim results() As Object = Me.Invoke("DisconnectServer", New Object() {IPAddress})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub DisconnectServerAsync(ByVal IPAddress As String)
            Me.DisconnectServerAsync(IPAddress, Nothing)
        End Sub

        Public Overloads Sub DisconnectServerAsync(ByVal IPAddress As String, ByVal userState As Object)
            If (Me.DisconnectServerOperationCompleted Is Nothing) Then
                Me.DisconnectServerOperationCompleted = AddressOf Me.OnDisconnectServerOperationCompleted
            End If
            Me.InvokeAsync("DisconnectServer", New Object() {IPAddress}, Me.DisconnectServerOperationCompleted, userState)
        End Sub

        Private Sub OnDisconnectServerOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DisconnectServerCompleted(Me, New DisconnectServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' Has no return value, so nothing is read from the results of Invoke, though a fault still
        ''' throws.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://microsoft.com/webservices/ValidateRegistration", RequestNamespace:="http://microsoft.com/webservices/", ResponseNamespace:="http://microsoft.com/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ValidateRegistration()
            Me.Invoke("ValidateRegistration", New Object(-1) {})
        End Sub

        Public Overloads Sub ValidateRegistrationAsync()
            Me.ValidateRegistrationAsync(Nothing)
        End Sub

        Public Overloads Sub ValidateRegistrationAsync(ByVal userState As Object)
            If (Me.ValidateRegistrationOperationCompleted Is Nothing) Then
                Me.ValidateRegistrationOperationCompleted = AddressOf Me.OnValidateRegistrationOperationCompleted
            End If
            Me.InvokeAsync("ValidateRegistration", New Object(-1) {}, Me.ValidateRegistrationOperationCompleted, userState)
        End Sub

        Private Sub OnValidateRegistrationOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Uses the plain AsyncCompletedEventArgs because there is no result to expose, so
            ' handlers must check Error and Cancelled themselves.
            RaiseEvent ValidateRegistrationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call started with the same
        ''' userState. The matching Completed event then reports Cancelled, and reading Result
        ''' throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Typed completion data for IsCompanyOpenOnServerAsync; the classes below follow the same
    ''' pattern with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IsCompanyOpenOnServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The results array from InvokeCompletedEventArgs, where element 0 holds the return value
        ''' when the call succeeded.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the completion callbacks, can create
        ''' these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws a TargetInvocationException wrapping Error if the call failed, or
                ' InvalidOperationException if it was cancelled, so results(0) is read only after
                ' a success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for GetIPAddressOfServerHavingSpecifiedCompanyOpenAsync, whose Result is the
    ''' String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIPAddressOfServerHavingSpecifiedCompanyOpenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for GetIPAddressOfServerAsync, whose Result is the String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIPAddressOfServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for RegisterCompanyOnServerAsync, whose Result is the String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegisterCompanyOnServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion data for DisconnectServerAsync, whose Result is the String reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DisconnectServerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

End Namespace
