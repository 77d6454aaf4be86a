// Stand-in for Syncfusion.XlsIO.Implementation.StylesCollection (Syncfusion XlsIO, not served):
// the named styles of a workbook.
using System.Collections.Generic;

namespace Syncfusion.XlsIO.Implementation
{
    public class StylesCollection : IStyles
    {
        private readonly Dictionary<string, CellStyle> styles = new Dictionary<string, CellStyle>();

        public IStyle Add(string name)
        {
            CellStyle s = new CellStyle();
            styles[name] = s;
            return s;
        }
    }
}
