using System.Collections.Generic;
using System.Net;

namespace Landevel
{
    /// <summary>
    /// The IP addresses of this machine.
    /// </summary>
    public class IPs : List<IP>
    {
        /// <summary>The addresses the host name resolves to.</summary>
        public static IPs GetMyIPs()
        {
            IPs list = new IPs();
            foreach (IPAddress a in Dns.GetHostAddresses(Dns.GetHostName()))
                list.Add(new IP(a));
            return list;
        }
    }
}
