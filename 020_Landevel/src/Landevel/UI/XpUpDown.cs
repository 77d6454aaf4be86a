using System;
using System.Drawing;
using System.Windows.Forms;

namespace Landevel.UI
{
    /// <summary>
    /// Small up/down navigator placed beside a field (the field's PrefixUpDown): its up arrow
    /// moves the focus to the previous field, its down arrow to the next one.
    /// </summary>
    public class XpUpDown : VScrollBar
    {
        public XpUpDown()
        {
            Minimum = 0;
            Maximum = 10;
            LargeChange = 1;
            Value = 5;
            Size = new Size(17, 20);
            TabStop = false;
        }

        /// <summary>The field this navigator belongs to.</summary>
        public Control Owner { get; set; }

        protected override void OnScroll(ScrollEventArgs se)
        {
            base.OnScroll(se);
            if (Owner == null || Owner.Parent == null) return;
            if (se.Type == ScrollEventType.SmallDecrement || se.Type == ScrollEventType.SmallIncrement)
            {
                Owner.Parent.SelectNextControl(Owner, se.Type == ScrollEventType.SmallIncrement, true, true, true);
                Value = 5;
            }
        }
    }
}
