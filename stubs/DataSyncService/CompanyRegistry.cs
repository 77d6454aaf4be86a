// Part of the stand-in for the data-sync web service: which server (IP address) has which
// company (UID + database version) open.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DataSyncService
{
    /// <summary>
    /// Maps each company UID and database version pair, ignoring case, to the IP that registered
    /// it; DisconnectServer drops every pair held by one IP, and ValidateRegistration returns null.
    /// </summary>
    public class CompanyRegistry
    {
        readonly Dictionary<string, string> openCompanies = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);

        /// <summary>Answers one operation; null for an operation without result.</summary>
        public string Answer(string operation, Func<string, string> arg)
        {
            string key = arg("CompanyUID") + "|" + arg("DatabaseVersion");
            switch (operation)
            {
                case "IsCompanyOpenOnServer":
                    return openCompanies.ContainsKey(key) ? "true" : "false";
                case "GetIPAddressOfServerHavingSpecifiedCompanyOpen":
                    return openCompanies.TryGetValue(key, out var ip) ? ip : "";
                case "GetIPAddressOfServer":
                    return openCompanies.Values.FirstOrDefault() ?? "";
                case "RegisterCompanyOnServer":
                    openCompanies[key] = arg("IPAddress");
                    return "Registered";
                case "DisconnectServer":
                    foreach (var k in openCompanies.Where(p => p.Value == arg("IPAddress")).Select(p => p.Key).ToList())
                        openCompanies.Remove(k);
                    return "Disconnected";
                case "ValidateRegistration":
                    return null;
                default:
                    throw new InvalidOperationException("Unknown operation " + operation);
            }
        }
    }
}
