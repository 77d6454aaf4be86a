''' <summary>Hands out the proxy through which windows reach files.</summary>
Public Class WindowsAPIProxyFactory

    Private Shared mInstance As New WindowsAPIProxyFactory

    Public Shared ReadOnly Property Instance() As WindowsAPIProxyFactory
        Get
            Return mInstance
        End Get
    End Property

    Public ReadOnly Property WinAPIProxy() As New WinAPIProxy

End Class
