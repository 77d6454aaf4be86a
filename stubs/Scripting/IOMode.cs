// Stand-in for Scripting.IOMode of the Scripting Runtime COM library (no COM here): the same names and values.
namespace Scripting
{
    public enum IOMode
    {
        ForReading = 1, ForWriting = 2, ForAppending = 8
    }
}
