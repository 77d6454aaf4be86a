// Stand-in for Microsoft.SqlServer.Management.Smo.PercentCompleteEventHandler (SMO).
namespace Microsoft.SqlServer.Management.Smo
{
    public delegate void PercentCompleteEventHandler(object sender, PercentCompleteEventArgs e);
}
