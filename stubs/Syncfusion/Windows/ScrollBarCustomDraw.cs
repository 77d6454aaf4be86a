// Stand-in for Syncfusion.Windows.Forms.ScrollBarCustomDraw (Syncfusion Essential Tools is not
// served): the grid's scroll bar as the reports see it, holding its extra buttons (stored only).
namespace Syncfusion.Windows.Forms
{
    public class ScrollBarCustomDraw
    {
        public ScrollBarButton[] Buttons { get; set; }
    }
}
