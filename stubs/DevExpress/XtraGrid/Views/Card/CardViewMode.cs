// Stand-in for DevExpress.XtraGrid.Views.Card.CardViewMode (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Card
{
    public enum CardViewMode { Auto, SingleColumn, SingleRow, Carousel }
}
