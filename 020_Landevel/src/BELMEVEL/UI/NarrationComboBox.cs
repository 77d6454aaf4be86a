/*
 * A MultiLineComboBox subclass whose public OnSelectedIndexChanged takes (sender, EventArgs), so
 * it can be attached to an EventHandler event such as a selection change.
 */
using System;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.Win32;
using Landevel.UI;


namespace BELMEVEL.UI
{
    public class NarrationComboBox : MultiLineComboBox  {
        #region Methods (2) 

        // Public Methods (2) 

        [MethodImpl(MethodImplOptions.NoInlining)]
        public NarrationComboBox(){}
        
        
        [MethodImpl(MethodImplOptions.NoInlining)]
        public void OnSelectedIndexChanged(object sender, EventArgs e) {
            
        }

        #endregion Methods 
    }
}
