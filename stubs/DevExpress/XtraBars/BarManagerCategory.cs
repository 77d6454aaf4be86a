// Stand-in for DevExpress.XtraBars.BarManagerCategory (DevExpress.XtraBars): a named group of
// bar items (items name it in Category).
using System;

namespace DevExpress.XtraBars
{
    public class BarManagerCategory
    {
        public BarManagerCategory(string name, Guid guid) { Name = name; Guid = guid; }
        public string Name { get; private set; }
        public Guid Guid { get; private set; }
    }
}
