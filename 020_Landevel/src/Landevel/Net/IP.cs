/*
 * Wraps one IPAddress and works out from it the address family and whether it counts as public. It
 * uses only the framework's IPv6 flags and, for IPv4, the address bytes. ToString gives the usual
 * address text.
 */
using System.Net;
using System.Net.Sockets;

namespace Landevel
{
    /// <summary>
    /// One IP address of this machine: its family and whether it is public (not loopback,
    /// private, link-local or site-local).
    /// </summary>
    public class IP
    {
        private readonly IPAddress address;

        public IP(IPAddress address)
        {
            this.address = address;
        }

        public IPAddressType AddressType
        {
            get { return address.AddressFamily == AddressFamily.InterNetworkV6 ? IPAddressType.IPv6 : IPAddressType.IPv4; }
        }

        public bool IsPublic
        {
            get
            {
                if (IPAddress.IsLoopback(address)) return false;
                // IPv6 is judged only by the framework's link-local, site-local and multicast
                // flags. The byte checks below apply to IPv4 alone.
                if (address.AddressFamily == AddressFamily.InterNetworkV6)
                    return !(address.IsIPv6LinkLocal || address.IsIPv6SiteLocal || address.IsIPv6Multicast);
                byte[] b = address.GetAddressBytes();
                return !(b[0] == 10 || (b[0] == 172 && b[1] >= 16 && b[1] <= 31) || (b[0] == 192 && b[1] == 168)
                         || (b[0] == 169 && b[1] == 254) || b[0] == 0);
            }
        }

        public override string ToString()
        {
            return address.ToString();
        }
    }
}
