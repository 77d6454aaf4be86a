// Stand-in for ADODB.ExecuteOptionEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum ExecuteOptionEnum
    {
        adOptionUnspecified = -1, adAsyncExecute = 16, adAsyncFetch = 32, adAsyncFetchNonBlocking = 64, adExecuteNoRecords = 128
    }
}
