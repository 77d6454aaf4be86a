Imports System.Net
Imports System.Net.Sockets

Namespace Global.Landevel

    ''' <summary>One address of this machine.</summary>
    Friend Class IP

        Private ReadOnly address As IPAddress

        Public Sub New(ByVal address As IPAddress)
            Me.address = address
        End Sub

        Public ReadOnly Property AddressType() As IPAddressType
            Get
                Return If(address.AddressFamily = AddressFamily.InterNetworkV6, IPAddressType.IPv6, IPAddressType.IPv4)
            End Get
        End Property

        ''' <summary>False for loopback, link-local and private (10/8, 172.16/12, 192.168/16, fc00::/7) addresses.</summary>
        Public ReadOnly Property IsPublic() As Boolean
            Get
                If IPAddress.IsLoopback(address) OrElse address.IsIPv6LinkLocal OrElse address.IsIPv6SiteLocal Then Return False
                Dim b() As Byte = address.GetAddressBytes()
                If AddressType = IPAddressType.IPv6 Then Return (b(0) And &HFE) <> &HFC
                Return Not (b(0) = 10 OrElse (b(0) = 172 AndAlso b(1) >= 16 AndAlso b(1) <= 31) OrElse (b(0) = 192 AndAlso b(1) = 168) OrElse (b(0) = 169 AndAlso b(1) = 254))
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return address.ToString()
        End Function

    End Class

End Namespace
