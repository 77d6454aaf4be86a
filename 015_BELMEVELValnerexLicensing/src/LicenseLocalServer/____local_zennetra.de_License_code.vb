' Carries the outcome of the asynchronous license web-service calls to their completion handlers.
' Each event-args class keeps the result array it is built with and exposes typed views of it
' through read-only properties. Each property first calls RaiseExceptionIfNecessary, so reading a
' result after a failed or cancelled call throws instead of returning data. The array order is set
' by the code that builds it: GetActivatedLicense puts the license bytes at index 0 and a digital
' signature at index 1, and CreateLicenseFile puts a single Boolean at index 0.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Namespace LicenseLocalServer

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetActivatedLicenseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the untyped results in call order and is set only by the constructor.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            ' An entry of any other type at index 0 makes CType throw InvalidCastException.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
    
    '''<remarks/>
    Public ReadOnly Property DigitalSignature() As Byte()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),Byte())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateLicenseFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' CType turns a Nothing entry into False instead of throwing.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class
End Namespace
