using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

using System;
using System.Runtime.CompilerServices;

namespace Landevel.UI {
	/// <summary>
	/// Port of XpGroupBox with FlowLayoutPanel.
	/// </summary>
	public class XpFlowLayoutGroupBox :  FlowLayoutPanel {
		#region variables
		private Size szIndent;
		#endregion

		#region methods
		[MethodImpl(MethodImplOptions.NoInlining)]
		public XpFlowLayoutGroupBox() : base()  {
		}
		#endregion

		#region Properties
		/// <summary>
		/// Declared new, so only callers typed as XpFlowLayoutGroupBox reach it; through a Control
		/// or FlowLayoutPanel reference the base Text is used.
		/// </summary>
		[Description("The text contained in the control.")]
		[Browsable(true)]
		[Category("Appearance")]		
		public new string Text {
			[MethodImpl(MethodImplOptions.NoInlining)]
			get {return null;}
			[MethodImpl(MethodImplOptions.NoInlining)]
			set {}
		}
		/// <summary>
		/// Has no setter, so the color can only be read.
		/// </summary>
		public Color TextColor {
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return Color.Empty;}
		}
		#endregion

		#region functionality
		[MethodImpl(MethodImplOptions.NoInlining)]
		public void DrawRoundedRectangle(Graphics g, Pen p, Rectangle rc, int textWidth) {
		}
		#endregion

		#region Event handlers
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnPaint(PaintEventArgs e) {
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnEnabledChanged(EventArgs e) {
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnTextChanged(EventArgs e) {
		}
		#endregion
	}
}
