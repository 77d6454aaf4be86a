// Stand-in for ADODB.ParameterDirectionEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum ParameterDirectionEnum
    {
        adParamUnknown = 0, adParamInput = 1, adParamOutput = 2, adParamInputOutput = 3, adParamReturnValue = 4
    }
}
