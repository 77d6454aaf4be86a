// Stand-in for DevExpress.XtraEditors.Mask.MaskType (DevExpress.XtraEditors).
namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, DateTimeAdvancingCaret, Numeric, RegEx, Regular, Simple, Custom }
}
