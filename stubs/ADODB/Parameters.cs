// Stand-in for ADODB.Parameters of the ADODB COM library (no COM here): a command's parameters,
// in the order they are bound.
using System.Collections;
using System.Collections.Generic;

namespace ADODB
{
    public class Parameters : IEnumerable
    {
        private readonly List<Parameter> items = new List<Parameter>();

        public int Count { get { return items.Count; } }

        public Parameter this[object Index]
        {
            get { return Index is string ? items.Find(p => string.Equals(p.Name, (string)Index, System.StringComparison.OrdinalIgnoreCase)) : items[System.Convert.ToInt32(Index)]; }
        }

        public void Append(object Object) { items.Add((Parameter)Object); }

        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
    }
}
