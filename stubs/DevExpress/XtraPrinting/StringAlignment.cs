// Stand-in for DevExpress.XtraPrinting.StringAlignment (DevExpress.Printing): text alignment
// inside a brick string format.
namespace DevExpress.XtraPrinting
{
    public enum StringAlignment
    {
        Near, Center, Far
    }
}
