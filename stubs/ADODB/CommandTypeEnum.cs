// Stand-in for ADODB.CommandTypeEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum CommandTypeEnum
    {
        adCmdUnspecified = -1, adCmdText = 1, adCmdTable = 2, adCmdStoredProc = 4, adCmdUnknown = 8, adCmdFile = 256, adCmdTableDirect = 512
    }
}
