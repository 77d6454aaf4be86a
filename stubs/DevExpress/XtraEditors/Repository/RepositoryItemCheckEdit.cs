// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit (DevExpress.XtraEditors):
// the Properties of a CheckEdit (caption, where the box sits, grayed state, values).
using DevExpress.Utils;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemCheckEdit : RepositoryItem
    {
        private string caption = "";
        private HorzAlignment glyphAlignment;
        private bool allowGrayed;

        public string Caption { get { return caption; } set { caption = value ?? ""; OnPropertiesChanged(); } }
        public HorzAlignment GlyphAlignment { get { return glyphAlignment; } set { glyphAlignment = value; OnPropertiesChanged(); } }
        public bool AllowGrayed { get { return allowGrayed; } set { allowGrayed = value; OnPropertiesChanged(); } }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
        public object ValueGrayed { get; set; }
        public System.Windows.Forms.ImageList Images { get; set; }
        public int ImageIndexChecked { get; set; } = -1;
        public object ImageList { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int ImageIndexUnchecked { get; set; } = -1;
    }
}
