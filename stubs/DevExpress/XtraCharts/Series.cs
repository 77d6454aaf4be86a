// Stand-in for DevExpress.XtraCharts.Series (DevExpress.XtraCharts): named points shown by a view.
using System.ComponentModel;

namespace DevExpress.XtraCharts
{
    public class Series : ISupportInitialize
    {
        public string Name { get; set; } = "";
        public ScaleType ArgumentScaleType { get; set; }
        public SeriesViewBase View { get; set; } = new SideBySideBarSeriesView();
        public SeriesPointCollection Points { get; } = new SeriesPointCollection();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
