// Stand-in for DevExpress.XtraEditors.Controls.ImageLocation (DevExpress.XtraEditors), the
// image place of navigator buttons.
namespace DevExpress.XtraEditors.Controls
{
    public enum ImageLocation { Default, TopCenter, TopLeft, TopRight, MiddleCenter, MiddleLeft, MiddleRight, BottomCenter, BottomLeft, BottomRight }
}
