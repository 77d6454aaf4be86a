// Stand-in for Syncfusion.Windows.Forms.Tools.TabControlAdv (Syncfusion.Tools): a Windows Forms
// TabControl; the looks-only properties are stored.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TabControlAdv : TabControl, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        private readonly TabHeaderControl headerControl = new TabHeaderControl();
        private readonly TabPairCollection tabPairs = new TabPairCollection();

        public TabHeaderControl HeaderControl { get { return headerControl; } }
        public TabPairCollection TabPairs { get { return tabPairs; } }

        public Color ActiveSeparatorColor { get; set; }
        public Office2010ColorScheme Office2010ColorScheme { get; set; }
        public new TabAppearance Appearance { get; set; }
        public Image BackImage { get; set; }
        public Size BeforeTouchSize { get; set; }
        public Border3DSide BorderSide { get; set; }
        public new TabBorderStyle BorderStyle { get; set; }
        public Color DisabledBackColor { get; set; }
        public bool FocusOnTabClick { get; set; }
        public Point ImageLocation { get; set; }
        public Color InActiveBorderColor { get; set; }
        public Color InactiveTabColor { get; set; }
        public float MeasureBeforeTouchScale { get; set; }
        public bool Office2007ScrollButtons { get; set; }
        public bool PropertiesDialogBox { get; set; }
        public Color SelectedTabBorderColor { get; set; }
        public Color SelectedTabColor { get; set; }
        public Color SeparatorColor { get; set; }
        public bool ShowFocusRect { get; set; }
        public bool ShowFocusRectangle { get; set; }
        public bool ShowSeparator { get; set; }
        /// <summary>
        /// The library's TabControlAdv draws a close button on its tabs when ShowTabCloseButton is
        /// set, but this stub only keeps the flag, so no tab shows one.
        /// </summary>
        public bool ShowTabCloseButton { get; set; }
        public bool ShowTabNavigationButtons { get; set; }
        /// <summary>
        /// The library hides the tab strip when ShowTabs is false, but this stub ignores the flag,
        /// so the base TabControl always shows its tabs.
        /// </summary>
        public bool ShowTabs { get; set; }
        public TabBackButtonState TabBackButtonState { get; set; }
        public Color TabBackColor { get; set; }
        public Color TabBorderColor { get; set; }
        public object TabCornerBorderSkinPainter { get; set; }
        public Color TabForeColor { get; set; }
        public TabForwardButtonState TabForwardButtonState { get; set; }
        public int TabGap { get; set; }
        public TabLayoutStyle TabLayoutStyle { get; set; }
        public TabLayoutType TabLayoutType { get; set; }
        public Color TabLineColor { get; set; }
        public string TabListButtonToolTip { get; set; }
        public int TabOverlap { get; set; }
        public Color TabPanelBackColor { get; set; }
        public Padding TabPanelPadding { get; set; }
        public TabPosition TabPosition { get; set; }
        public Size TabSize { get; set; }
        public TabRendererOffice2007.NormalColor Theme { get; set; }
        public string ThemeName { get; set; }
        public bool ThemesEnabled { get; set; }
    }
}
