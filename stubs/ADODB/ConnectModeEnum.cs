// Stand-in for ADODB.ConnectModeEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum ConnectModeEnum
    {
        adModeUnknown = 0, adModeRead = 1, adModeWrite = 2, adModeReadWrite = 3, adModeShareDenyRead = 4, adModeShareDenyWrite = 8, adModeShareExclusive = 12, adModeShareDenyNone = 16
    }
}
