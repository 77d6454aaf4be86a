/*
 * A DevExpress ListBoxControl under a Landevel.UI name; it adds nothing, and its constructor just
 * calls the base one.
 */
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
    public class XpListBox2 : ListBoxControl 
	{
		#region Constructor

		public XpListBox2() 
			: base()
		{
			
		}

        #endregion Constructor
	}
}
