// Stand-in for DevExpress.XtraEditors.Controls.ComboBoxItemCollection (DevExpress.XtraEditors):
// the items of a combo editor. Bound to a ComboBoxEdit it works on the combo's own item list,
// so what is added shows in the drop-down; unbound (a grid repository item) it keeps its own.
using System;
using System.Collections;

namespace DevExpress.XtraEditors.Controls
{
    public class ComboBoxItemCollection : IList
    {
        private IList list = new ArrayList();

        /// <summary>Makes target (a control's own item list) the storage, moving the items kept so far.</summary>
        public void Bind(IList target)
        {
            foreach (object o in list) target.Add(o);
            list = target;
        }

        public int Count { get { return list.Count; } }
        public object this[int index] { get { return list[index]; } set { list[index] = value; } }
        public int Add(object item) { return list.Add(item); }
        public void AddRange(object[] items) { foreach (object o in items) list.Add(o); }
        public void Clear() { list.Clear(); }
        public bool Contains(object item) { return list.Contains(item); }
        public int IndexOf(object item) { return list.IndexOf(item); }
        public void Insert(int index, object item) { list.Insert(index, item); }
        public void Remove(object item) { list.Remove(item); }
        public void RemoveAt(int index) { list.RemoveAt(index); }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
        public void CopyTo(Array array, int index) { list.CopyTo(array, index); }
        bool IList.IsReadOnly { get { return false; } }
        bool IList.IsFixedSize { get { return false; } }
        object ICollection.SyncRoot { get { return this; } }
        bool ICollection.IsSynchronized { get { return false; } }
    }
}
