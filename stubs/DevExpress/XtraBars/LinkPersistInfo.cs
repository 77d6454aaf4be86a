// Stand-in for DevExpress.XtraBars.LinkPersistInfo (DevExpress.XtraBars): one link of a bar
// or sub menu to an item, optionally starting a group (a separator before it).
namespace DevExpress.XtraBars
{
    public class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item, string caption) : this(item, false) { Caption = caption; }
        public LinkPersistInfo(BarItem item, bool beginGroup, string caption) : this(item, beginGroup) { Caption = caption; }
        public string Caption { get; set; }
        public LinkPersistInfo(BarItem item) : this(item, false) { }
        public LinkPersistInfo(BarItem item, BarItemPaintStyle paintStyle) : this(item, false) { PaintStyle = paintStyle; }
        public LinkPersistInfo(BarItem item, BarItemPaintStyle paintStyle, bool beginGroup) : this(item, beginGroup) { PaintStyle = paintStyle; }
        public BarItemPaintStyle PaintStyle { get; set; }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public LinkPersistInfo(BarItem item, bool beginGroup, bool visible, bool mostRecentlyUsed) : this(item, beginGroup) { }

        public BarItem Item { get; set; }
        public bool BeginGroup { get; set; }
    }
}
