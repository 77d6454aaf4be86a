Namespace Global.Landevel

    ''' <summary>Address family of an IP.</summary>
    Friend Enum IPAddressType
        IPv4
        IPv6
    End Enum

End Namespace
