// Stand-in for DevExpress.XtraPrinting.CreateAreaEventArgs (DevExpress.XtraPrinting): the
// graphics of the report area being created.
namespace DevExpress.XtraPrinting
{
    public class CreateAreaEventArgs : System.EventArgs
    {
        public CreateAreaEventArgs(BrickGraphics graph)
        {
            Graph = graph;
        }

        public BrickGraphics Graph { get; private set; }
    }
}
