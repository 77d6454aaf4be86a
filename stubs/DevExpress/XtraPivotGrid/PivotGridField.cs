// Stand-in for DevExpress.XtraPivotGrid.PivotGridField (DevExpress.XtraPivotGrid): a data field
// placed in the row, column, data or filter area of a pivot grid, at a position in that area.
using DevExpress.Utils;

namespace DevExpress.XtraPivotGrid
{
    public class PivotGridField
    {
        private PivotArea area = PivotArea.FilterArea;
        private int areaIndex = -1;

        public PivotGridField() { }
        public PivotGridField(string fieldName, PivotArea area) { FieldName = fieldName; Caption = fieldName; this.area = area; }

        internal PivotGridControl Owner { get; set; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public string Name { get; set; }
        public bool Expanded { get; private set; } = true;
        public FormatInfo CellFormat { get; } = new FormatInfo();
        public FormatInfo ValueFormat { get; } = new FormatInfo();
        public PivotArea Area { get { return area; } set { area = value; Changed(); } }
        public int AreaIndex { get { return areaIndex; } set { areaIndex = value; Changed(); } }

        public void CollapseAll() { Expanded = false; }
        public void ExpandAll() { Expanded = true; }

        private void Changed() { if (Owner != null) Owner.RefreshData(); }
    }
}
