using System.Windows.Forms;
using DevExpress.XtraEditors;


using System.Runtime.CompilerServices;

namespace Landevel.UI
{
	/// <summary>
	/// Replaces the Microsoft DateTimePicker control.
	/// </summary>
	public class XpDateTimePicker2 : DevExpress.XtraEditors.DateEdit {
		#region methods
		/// <summary>
		/// Built on the DevExpress DateEdit, so callers use DateEdit's value and events, not those
		/// of DateTimePicker.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining)]
		public XpDateTimePicker2() : base() {
		}
		#endregion
	}
}
