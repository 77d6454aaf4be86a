// Stand-in for DevExpress.XtraCharts.SeriesCollection (DevExpress.XtraCharts): the chart's series;
// a change redraws the chart.
using System;
using System.Collections.ObjectModel;

namespace DevExpress.XtraCharts
{
    public class SeriesCollection : Collection<Series>
    {
        private readonly Action changed;
        internal SeriesCollection(Action changed) { this.changed = changed; }

        protected override void InsertItem(int index, Series item) { base.InsertItem(index, item); changed(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); changed(); }
    }
}
