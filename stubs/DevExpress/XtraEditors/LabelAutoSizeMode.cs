// Stand-in for DevExpress.XtraEditors.LabelAutoSizeMode (DevExpress.XtraEditors).
namespace DevExpress.XtraEditors
{
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
}
