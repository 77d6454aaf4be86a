/*
 * Windows Forms designer whose control cannot be moved or resized on the design surface, because
 * SelectionRules always reports None.
 */
using System.Windows.Forms.Design;

namespace BELMEVEL.UI.Design
{ 
    #region MultiLineComboxBoxDesigner
    internal class MultiLineComboxBoxDesigner : ControlDesigner
    {
        #region Constructor
        public MultiLineComboxBoxDesigner() { }
        #endregion

        #region Overides
        public override SelectionRules SelectionRules
        {
            get
            {
                return SelectionRules.None;
            }
        }
        #endregion
    }
    #endregion
}
