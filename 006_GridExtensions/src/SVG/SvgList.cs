/*
 * Keeps untyped values in a private ArrayList; enumeration goes through SvgListEnumerator, which
 * is handed the list itself.
 */
using System.Collections;

namespace SVG
{
    /// <summary>A list of SVG values, walked by SvgListEnumerator.</summary>
    public class SvgList : IEnumerable
    {
        private readonly ArrayList items = new ArrayList();

        public int Count { get { return items.Count; } }
        /// <summary>
        /// An index outside 0 to Count-1 throws ArgumentOutOfRangeException from ArrayList.
        /// </summary>
        public object this[int index] { get { return items[index]; } set { items[index] = value; } }
        public void Add(object item) { items.Add(item); }
        public IEnumerator GetEnumerator() { return new SvgListEnumerator(this); }
    }
}
