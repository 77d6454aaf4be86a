// Stand-in for DevExpress.XtraGrid.GridLevelNode (DevExpress.XtraGrid): a node of the grid's
// master-detail level tree (relation name and the view that shows it).
using System.Collections.Generic;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class GridLevelNode
    {
        public string RelationName { get; set; }
        public BaseView LevelTemplate { get; set; }
        public List<GridLevelNode> Nodes { get; } = new List<GridLevelNode>();
    }
}
