// Stand-in for DevExpress.XtraPrinting.CreateAreaEventHandler (DevExpress.XtraPrinting).
namespace DevExpress.XtraPrinting
{
    public delegate void CreateAreaEventHandler(object sender, CreateAreaEventArgs e);
}
