// Stand-in for DevExpress.XtraGrid.Views.Card.CardView (DevExpress.XtraGrid): a card view of a
// GridControl; the grid shows one row per card with the view's columns.
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Views.Card
{
    public class CardView : ColumnView
    {
        public CardOptionsView OptionsView { get; } = new CardOptionsView();
        public ColumnViewOptionsBehavior OptionsBehavior { get; } = new ColumnViewOptionsBehavior();
        public ColumnViewOptionsCustomization OptionsCustomization { get; } = new ColumnViewOptionsCustomization();
        public DevExpress.XtraGrid.Views.Grid.GridOptionsDetail OptionsDetail { get; } = new DevExpress.XtraGrid.Views.Grid.GridOptionsDetail();
        public CardViewAppearances Appearance { get; } = new CardViewAppearances();
        public int MaximumCardColumns { get; set; } = -1;
        public int MaximumCardRows { get; set; } = -1;
        public string CardCaptionFormat { get; set; }
        public int CardWidth { get; set; }

        public event CardCaptionCustomDrawEventHandler CustomDrawCardCaption;
    }
}
