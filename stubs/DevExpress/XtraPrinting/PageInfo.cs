// Stand-in for DevExpress.XtraPrinting.PageInfo (DevExpress.Printing): what a page-info element
// prints.
namespace DevExpress.XtraPrinting
{
    public enum PageInfo
    {
        None, Number, NumberOfTotal, RomLowNumber, RomHiNumber, DateTime, UserName
    }
}
