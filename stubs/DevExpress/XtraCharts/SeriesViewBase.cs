// Stand-in for DevExpress.XtraCharts.SeriesViewBase (DevExpress.XtraCharts): how a series is drawn
// (the ChartControl draws after the view's type).
using System.ComponentModel;

namespace DevExpress.XtraCharts
{
    public abstract class SeriesViewBase : ISupportInitialize
    {
        public bool ColorEach { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

    }
}
