// Stand-in for Microsoft.SqlServer.Management.Smo.RestoreActionType (SMO).
namespace Microsoft.SqlServer.Management.Smo
{
    public enum RestoreActionType { Database, Files, OnlinePage, OnlineFiles, Log }
}
