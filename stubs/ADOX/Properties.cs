// Stand-in for ADOX.Properties of the ADOX COM library (no COM here): the provider properties of
// a table or column by name; a name the stand-in does not know gives an empty property (Value
// DBNull, Attributes 0).
using System;
using System.Collections.Generic;

namespace ADOX
{
    public class Properties
    {
        private readonly Dictionary<string, Property> items = new Dictionary<string, Property>(StringComparer.OrdinalIgnoreCase);

        public Property this[object Item]
        {
            get
            {
                Property property;
                return items.TryGetValue(Item.ToString(), out property) ? property : new Property(Item.ToString(), DBNull.Value);
            }
        }

        internal void Set(string name, object value) { items[name] = new Property(name, value); }
    }
}
