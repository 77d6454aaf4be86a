// Stand-in for DevExpress.XtraBars.BarItemPaintStyle (DevExpress.XtraBars): how an item shows.
namespace DevExpress.XtraBars
{
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
}
