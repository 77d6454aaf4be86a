// Stand-in for DevExpress.XtraGrid.GridGroupSummaryItemCollection (DevExpress.XtraGrid): the
// summaries shown for each group of a view (kind, field, column, format).
using System.Collections.Generic;
using DevExpress.Data;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid
{
    public class GridGroupSummaryItemCollection : List<GridSummaryItem>
    {
        public GridSummaryItem Add(SummaryItemType summaryType, string fieldName, GridColumn showInGroupColumnFooter, string displayFormat)
        {
            GridSummaryItem item = new GridSummaryItem { SummaryType = summaryType, FieldName = fieldName, DisplayFormat = displayFormat, ShowInGroupColumnFooter = showInGroupColumnFooter };
            Add(item);
            return item;
        }
    }
}
