#region Using directives

using System.Windows.Forms;
using Diagnostics = System.Diagnostics;
using DrawingMode = System.Drawing.Drawing2D.CompositingMode;
using BELMEVEL.PersonalKnowledge;
using DevExpress.XtraEditors;
using DevExpress.Utils;


#endregion

namespace Landevel.UI
{
    /// <summary>
    /// DevExpress SimpleButton that also offers a UseVisualStyleBackColor property under the same
    /// name as the Windows Forms Button member.
    /// </summary>
    public class XpButton2 : DevExpress.XtraEditors.SimpleButton
	{
		#region Variables y otros
		#endregion Variables y otros
		#region Constructor

		public XpButton2()
			: base()
		{
			
		}

        #endregion Constructor

        public bool UseVisualStyleBackColor { get; set; }
        

	}
}
