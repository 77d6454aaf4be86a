// Stand-in for DevExpress.XtraPivotGrid.PivotGridOptionsCustomization (DevExpress.XtraPivotGrid):
// whether fields may be resized (applied to the grid's columns) and where the customization
// form opens (stored).
namespace DevExpress.XtraPivotGrid
{
    public class PivotGridOptionsCustomization
    {
        private readonly PivotGridControl owner;

        internal PivotGridOptionsCustomization(PivotGridControl owner)
        {
            this.owner = owner;
        }

        public bool AllowResize
        {
            get { return owner.AllowUserToResizeColumns; }
            set { owner.AllowUserToResizeColumns = value; }
        }

        public System.Drawing.Rectangle CustomizationFormBounds { get; set; }
    }
}
