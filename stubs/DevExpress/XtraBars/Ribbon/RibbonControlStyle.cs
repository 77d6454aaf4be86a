// Stand-in for DevExpress.XtraBars.Ribbon.RibbonControlStyle (DevExpress.XtraBars).
namespace DevExpress.XtraBars.Ribbon
{
    public enum RibbonControlStyle { Default, Office2007, Office2010, MacOffice, Office2013 }
}
