// Stand-in for DevExpress.XtraGrid.Views.Card.CardCaptionCustomDrawEventArgs (DevExpress.XtraGrid):
// the card whose caption is drawn and its caption text.
using System;

namespace DevExpress.XtraGrid.Views.Card
{
    public class CardCaptionCustomDrawEventArgs : EventArgs
    {
        public CardCaptionCustomDrawEventArgs(int rowHandle, string text) { RowHandle = rowHandle; CardCaption = text; }
        public int RowHandle { get; private set; }
        public string CardCaption { get; set; }
        public bool Handled { get; set; }
    }
}
