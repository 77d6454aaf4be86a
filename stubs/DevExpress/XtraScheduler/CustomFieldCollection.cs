// Stand-in for DevExpress.XtraScheduler.CustomFieldCollection (DevExpress.XtraScheduler): an
// appointment's extra values by name (Nothing for a name never set).
using System.Collections.Generic;

namespace DevExpress.XtraScheduler
{
    public class CustomFieldCollection
    {
        private readonly Dictionary<string, object> values = new Dictionary<string, object>();

        public object this[string name]
        {
            get { object v; return values.TryGetValue(name, out v) ? v : null; }
            set { values[name] = value; }
        }
    }
}
