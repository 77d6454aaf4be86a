// Stand-in for DevExpress.XtraEditors.Controls.EditorButtonCollection (DevExpress.XtraEditors).
using System.Collections.ObjectModel;

namespace DevExpress.XtraEditors.Controls
{
    public class EditorButtonCollection : Collection<EditorButton>
    {
        public void AddRange(EditorButton[] buttons) { foreach (EditorButton b in buttons) Add(b); }
    }
}
