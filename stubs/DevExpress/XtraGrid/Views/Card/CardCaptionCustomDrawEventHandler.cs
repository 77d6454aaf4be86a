// Stand-in for DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventHandler (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid.Views.Card
{
    public delegate void CardCaptionCustomDrawEventHandler(object sender, CardCaptionCustomDrawEventArgs e);
}
