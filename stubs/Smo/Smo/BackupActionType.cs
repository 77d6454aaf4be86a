// Stand-in for Microsoft.SqlServer.Management.Smo.BackupActionType (SMO).
namespace Microsoft.SqlServer.Management.Smo
{
    public enum BackupActionType { Database, Files, Log }
}
