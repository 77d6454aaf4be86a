// Stand-in for DevExpress.XtraPrinting.StringFormatFlags (DevExpress.Printing): text layout flags
// of a brick string format.
using System;

namespace DevExpress.XtraPrinting
{
    [Flags]
    public enum StringFormatFlags
    {
        None = 0, NoWrap = 0x1000, LineLimit = 0x2000, NoClip = 0x4000
    }
}
