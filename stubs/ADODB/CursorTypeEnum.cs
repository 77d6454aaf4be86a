// Stand-in for ADODB.CursorTypeEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum CursorTypeEnum
    {
        adOpenUnspecified = -1, adOpenForwardOnly = 0, adOpenKeyset = 1, adOpenDynamic = 2, adOpenStatic = 3
    }
}
