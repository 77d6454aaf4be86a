// Stand-in for DevExpress.XtraTreeList.TreeListOptionsView (DevExpress.XtraTreeList): whether
// nodes show check boxes.
namespace DevExpress.XtraTreeList
{
    public class TreeListOptionsView
    {
        private readonly TreeList owner;
        private bool showCheckBoxes;
        internal TreeListOptionsView(TreeList owner) { this.owner = owner; }

        /// <summary>
        /// These four are only stored, unlike DevExpress, where they show or hide the column
        /// headers, indicator and grid lines.
        /// </summary>
        public bool ShowColumns { get; set; } = true;
        public bool ShowIndicator { get; set; } = true;
        public bool ShowHorzLines { get; set; } = true;
        public bool ShowVertLines { get; set; } = true;

        public bool ShowCheckBoxes
        {
            get { return showCheckBoxes; }
            set { showCheckBoxes = value; if (owner != null) owner.CheckBoxes = value; }
        }
    }
}
