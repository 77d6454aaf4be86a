// Stand-in for DevExpress.XtraReports.Parameters.ParameterCollection (DevExpress.XtraReports):
// a report's parameters by name. A report's parameters come from its layout (.repx), which the
// stand-in does not read, so asking for a name not there yet adds it.
using System.Collections.ObjectModel;

namespace DevExpress.XtraReports.Parameters
{
    public class ParameterCollection : Collection<Parameter>
    {
        public Parameter this[string name]
        {
            get
            {
                foreach (Parameter p in this)
                    if (p.Name == name) return p;
                Parameter added = new Parameter { Name = name };
                Add(added);
                return added;
            }
        }
    }
}
