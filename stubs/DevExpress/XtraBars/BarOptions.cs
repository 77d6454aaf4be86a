// Stand-in for DevExpress.XtraBars.BarOptions (DevExpress.XtraBars): a bar's behaviour flags
// (only stored).
namespace DevExpress.XtraBars
{
    public class BarOptions
    {
        public bool AllowCustomization { get; set; } = true;
        public bool DisableCustomization { get; set; }
        public bool AutoPopupMouseOver { get; set; }
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DrawBorder { get; set; } = true;
        public bool DrawDragBorder { get; set; } = true;
        public bool MultiLine { get; set; }
        public bool RotateWhenVertical { get; set; } = true;
        public bool UseWholeRow { get; set; }
        public bool DisableClose { get; set; }
        public bool AllowDelete { get; set; }
    }
}
