// Stand-in for DevExpress.XtraEditors.Controls.TextEditStyles (DevExpress.XtraEditors).
namespace DevExpress.XtraEditors.Controls
{
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }
}
