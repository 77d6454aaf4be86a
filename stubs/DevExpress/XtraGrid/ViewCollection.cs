// Stand-in for DevExpress.XtraGrid.ViewCollection (DevExpress.XtraGrid): the views of a grid.
using System.Collections.Generic;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class ViewCollection : List<BaseView>
    {
    }
}
