// Stand-in for a Syncfusion ControlBar's size settings (Syncfusion.Tools): the caption height.
namespace Syncfusion.Windows.Forms.Tools
{
    public class ControlBarSizeInfo
    {
        private readonly ControlBar owner;
        private int captionHeight = 18;
        internal ControlBarSizeInfo(ControlBar owner) { this.owner = owner; }

        public int CaptionHeight
        {
            get { return captionHeight; }
            set { captionHeight = value; owner.CaptionChanged(); }
        }
    }
}
