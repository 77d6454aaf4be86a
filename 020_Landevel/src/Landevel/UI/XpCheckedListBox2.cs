/*
 * A DevExpress CheckedListBoxControl under a Landevel.UI name that adds no behaviour; its
 * constructor only runs the base one.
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
    public class XpCheckedListBox2 : CheckedListBoxControl 
	{
		#region Constructor

		public XpCheckedListBox2() 
			: base()
		{
		}

        #endregion Constructor

    }
}
