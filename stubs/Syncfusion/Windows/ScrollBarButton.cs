// Stand-in for Syncfusion.Windows.Forms.ScrollBarButton (Syncfusion Essential Tools is not
// served): one extra button on a grid's custom-drawn scroll bar. The reports only size the
// arrays of them, so it holds nothing.
namespace Syncfusion.Windows.Forms
{
    public class ScrollBarButton
    {
    }
}
