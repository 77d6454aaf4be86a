// Stand-in for Scripting.Dictionary of the Scripting Runtime COM library (no COM here): keys and
// items in the order added; reading a missing key adds it empty, as the COM object does.
using System.Collections;
using System.Collections.Specialized;
using System.Linq;
using System.Runtime.InteropServices;

namespace Scripting
{
    [ProgId("Scripting.Dictionary")]
    public class Dictionary : IEnumerable
    {
        private readonly OrderedDictionary items = new OrderedDictionary();

        public int Count { get { return items.Count; } }

        public object this[object Key]
        {
            get
            {
                if (!items.Contains(Key)) items.Add(Key, null);
                return items[Key];
            }
            set { items[Key] = value; }
        }

        public void Add(object Key, object Item) { items.Add(Key, Item); }

        public bool Exists(object Key) { return items.Contains(Key); }

        public void Remove(object Key) { items.Remove(Key); }

        public void RemoveAll() { items.Clear(); }

        public object[] Keys() { return items.Keys.Cast<object>().ToArray(); }

        public object[] Items() { return items.Values.Cast<object>().ToArray(); }

        public IEnumerator GetEnumerator() { return items.Keys.GetEnumerator(); }
    }
}
