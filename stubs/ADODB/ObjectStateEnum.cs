// Stand-in for ADODB.ObjectStateEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum ObjectStateEnum
    {
        adStateClosed = 0, adStateOpen = 1, adStateConnecting = 2, adStateExecuting = 4, adStateFetching = 8
    }
}
