// Stand-in for DevExpress.XtraGrid.Views.Card.CardOptionsView (DevExpress.XtraGrid): display
// options of a card view; stored.
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Views.Card
{
    public class CardOptionsView : ColumnViewOptionsView
    {
        public CardViewMode ViewMode { get; set; }
        public bool ShowQuickCustomizeButton { get; set; } = true;
        public bool ShowLines { get; set; } = true;
    }
}
