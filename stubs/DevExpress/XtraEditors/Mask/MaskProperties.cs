// Stand-in for DevExpress.XtraEditors.Mask.MaskProperties (DevExpress.XtraEditors): an
// editor's input mask settings (stored).
namespace DevExpress.XtraEditors.Mask
{
    /// <summary>
    /// Only stored here; in DevExpress these settings drive masked input.
    /// </summary>
    public class MaskProperties
    {
        public string EditMask { get; set; } = "";
        public MaskType MaskType { get; set; }
        public bool UseMaskAsDisplayFormat { get; set; }
        public bool IgnoreMaskBlank { get; set; } = true;
        public bool SaveLiteral { get; set; } = true;
        public bool ShowPlaceHolders { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public bool BeepOnError { get; set; }
        public System.Globalization.CultureInfo Culture { get; set; }
    }
}
