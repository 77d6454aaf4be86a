// Shared by the editor stand-ins below (no DevExpress type of its own): applies a
// RepositoryItem's Appearance (colours, font, horizontal alignment) to the WinForms control.
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    internal static class EditorAppearance
    {
        internal static void Apply(Control c, AppearanceObject a)
        {
            if (!a.BackColor.IsEmpty) c.BackColor = a.BackColor;
            if (!a.ForeColor.IsEmpty) c.ForeColor = a.ForeColor;
            if (a.Font != null) c.Font = a.Font;
        }

        internal static HorizontalAlignment ToHorizontal(HorzAlignment h)
        {
            return h == HorzAlignment.Center ? HorizontalAlignment.Center
                 : h == HorzAlignment.Far ? HorizontalAlignment.Right : HorizontalAlignment.Left;
        }

        internal static ContentAlignment ToContent(HorzAlignment h, VertAlignment v)
        {
            int col = h == HorzAlignment.Center ? 1 : h == HorzAlignment.Far ? 2 : 0;
            int row = v == VertAlignment.Top ? 0 : v == VertAlignment.Bottom ? 2 : 1;
            return (ContentAlignment)(1 << (row * 4 + col));
        }
    }
}
