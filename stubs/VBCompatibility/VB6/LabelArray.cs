// Stand-in for Microsoft.VisualBasic.Compatibility.VB6.LabelArray (Microsoft.VisualBasic.
// Compatibility): a VB6 control array of labels, each label given its index with SetIndex.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    /// <summary>
    /// Unlike the library's LabelArray, this stub raises no label events; it only maps indexes to
    /// labels.
    /// </summary>
    public class LabelArray : Component, ISupportInitialize
    {
        private readonly SortedDictionary<short, Label> labels = new SortedDictionary<short, Label>();

        public LabelArray() { }
        public LabelArray(IContainer container) { container?.Add(this); }

        public Label this[short index] { get { return labels[index]; } }

        public void SetIndex(Label label, short index) { labels[index] = label; }
        public short GetIndex(Label label)
        {
            foreach (var pair in labels) if (pair.Value == label) return pair.Key;
            return -1;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
