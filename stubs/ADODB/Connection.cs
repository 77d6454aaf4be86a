// Stand-in for ADODB.Connection of the ADODB COM library (no COM here): what `New ADODB.Connection`
// creates; the work is done by ConnectionClass.
using System.Runtime.InteropServices;

namespace ADODB
{
    [ProgId("ADODB.Connection")]
    public class Connection : ConnectionClass
    {
    }
}
