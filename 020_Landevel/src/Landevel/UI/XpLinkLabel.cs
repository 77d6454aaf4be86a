/*
 * A LinkLabel whose OnPaintBackground override skips the base call, so no background is painted
 * before the text and links are drawn.
 */
using System.Windows.Forms;

using System.Runtime.CompilerServices;
namespace Landevel.UI {
	/// <summary>
	/// Extended LinkLabel
	/// </summary>
	public class XpLinkLabel : LinkLabel {
		#region methods
		[MethodImpl(MethodImplOptions.NoInlining)]
		public XpLinkLabel() : base() {
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnPaintBackground(PaintEventArgs pevent) {
		}
		#endregion
	}
}
