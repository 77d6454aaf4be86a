using System.Drawing;
using DevExpress.XtraEditors;

namespace Landevel.UI
{
    /// <summary>
    /// DevExpress CheckEdit with the binding and look settings the screens set (stored).
    /// </summary>
    public class XpCheckBox2 : CheckEdit
    {
        /// <summary>The data field this box is bound to.</summary>
        public string BindingField { get; set; }
        /// <summary>Whether the user changed the box since it was loaded or saved.</summary>
        public bool IsDirty { get; set; }
        public object CheckValue { get; set; }
        public Color FillColor { get; set; }
        public bool OldSchoolColor { get; set; }
        public bool Rounded { get; set; }

        protected override void OnCheckedChanged(System.EventArgs e)
        {
            base.OnCheckedChanged(e);
            IsDirty = true;
        }
    }
}
