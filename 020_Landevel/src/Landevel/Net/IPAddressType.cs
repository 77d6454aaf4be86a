namespace Landevel
{
    /// <summary>
    /// The family of an IP address.
    /// </summary>
    public enum IPAddressType
    {
        IPv4,
        IPv6
    }
}
