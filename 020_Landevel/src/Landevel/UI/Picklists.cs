using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace Landevel.UI
{
    /// <summary>
    /// Module functions of Landevel.UI (called from Visual Basic as Landevel.UI.BuildPicklists).
    /// </summary>
    [StandardModule]
    public static class Picklists
    {
        /// <summary>
        /// Fills every still empty XpComboBox on the form (at any depth) from the picklist in its
        /// ListProperty, written "data,text##data,text##...".
        /// </summary>
        public static void BuildPicklists(Control form)
        {
            foreach (Control c in form.Controls)
            {
                XpComboBox combo = c as XpComboBox;
                if (combo != null && combo.Items.Count == 0 && !string.IsNullOrEmpty(combo.ListProperty))
                    combo.AddItems(combo.ListProperty);
                if (c.HasChildren)
                    BuildPicklists(c);
            }
        }
    }
}
