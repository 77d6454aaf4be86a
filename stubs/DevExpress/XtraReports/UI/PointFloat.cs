// Stand-in for DevExpress.XtraReports.UI.PointFloat (DevExpress.XtraReports, older versions): a
// location in report units; it converts to DevExpress.Utils.PointFloat.
namespace DevExpress.XtraReports.UI
{
    public struct PointFloat
    {
        public PointFloat(float x, float y) { X = x; Y = y; }
        public float X { get; set; }
        public float Y { get; set; }

        public static implicit operator DevExpress.Utils.PointFloat(PointFloat p) { return new DevExpress.Utils.PointFloat(p.X, p.Y); }
    }
}
