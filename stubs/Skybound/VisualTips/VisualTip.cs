// Stand-in for Skybound.VisualTips.VisualTip (Skybound VisualTips): the text of one tip.
namespace Skybound.VisualTips
{
    public class VisualTip
    {
        public string Text { get; set; }
        public string TitleText { get; set; }
        public string Description { get; set; }
        public bool IsFooterVisible { get; set; }
    }
}
