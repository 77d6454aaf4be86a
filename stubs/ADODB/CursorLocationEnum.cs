// Stand-in for ADODB.CursorLocationEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum CursorLocationEnum
    {
        adUseNone = 1, adUseServer = 2, adUseClient = 3
    }
}
