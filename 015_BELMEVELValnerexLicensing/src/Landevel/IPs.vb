Imports System.Net.NetworkInformation

Namespace Global.Landevel

    ''' <summary>The addresses of this machine's network interfaces.</summary>
    Friend Class IPs
        Inherits List(Of IP)

        Public Shared Function GetMyIPs() As IPs
            Dim result As New IPs
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                For Each unicast As UnicastIPAddressInformation In nic.GetIPProperties().UnicastAddresses
                    result.Add(New IP(unicast.Address))
                Next
            Next
            Return result
        End Function

    End Class

End Namespace
