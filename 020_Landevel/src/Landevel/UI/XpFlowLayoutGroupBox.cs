/*
 * A FlowLayoutPanel painted like a group box. OnPaint measures the caption and draws a rounded
 * frame whose top edge sits half a font height down and is left open where the caption goes. It
 * then writes the caption 8 pixels in from the left. The 8-pixel indent in szIndent is shared by
 * the frame gap and the caption position, which keeps the two aligned. Resizes, enable changes and
 * text changes all trigger a repaint.
 */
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
		/// <summary>
		/// Only Width is used, as the caption's left offset and the start of the gap in the frame.
		/// </summary>
		private Size szIndent;
		#endregion

		#region methods
		[MethodImpl(MethodImplOptions.NoInlining)]
		public XpFlowLayoutGroupBox() : base()  {
			szIndent = new Size(8, 0);
			// The frame depends on the control's size, so ResizeRedraw repaints all of it on each
			// resize. Double buffering avoids flicker while that happens.
			SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
		}
		#endregion

		#region Properties
		[Description("The text contained in the control.")]
		[Browsable(true)]
		[Category("Appearance")]		
		public new string Text {
			[MethodImpl(MethodImplOptions.NoInlining)]
			get {return base.Text;}
			[MethodImpl(MethodImplOptions.NoInlining)]
			set {base.Text = value;}
		}
		/// <summary>
		/// The caption turns grey when the control is disabled, which is why OnEnabledChanged
		/// invalidates.
		/// </summary>
		public Color TextColor {
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return Enabled ? ForeColor : SystemColors.GrayText;}
		}
		/// <summary>Colour of the frame; empty draws it in the system dark control colour.</summary>
		public Color BorderColor { get; set; }
		/// <summary>Whether a shadow is shown under the frame (look only, stored).</summary>
		public bool ShowShadow { get; set; }
		#endregion

		#region functionality
		[MethodImpl(MethodImplOptions.NoInlining)]
		public void DrawRoundedRectangle(Graphics g, Pen p, Rectangle rc, int textWidth) {
			// Rounded frame, left open along the top edge where the caption is written.
			const int r = 6;
			// For example, with rc.Left 0, an indent of 8 and a caption 40 pixels wide, the gap
			// runs from x=8 to x=48.
			int gapStart = rc.Left + szIndent.Width, gapEnd = gapStart + textWidth;
			g.DrawArc(p, rc.Left, rc.Top, 2 * r, 2 * r, 180, 90);
			// Without a caption, the top edge is one straight line between the two upper corner
			// arcs.
			if (textWidth > 0) {
				g.DrawLine(p, rc.Left + r, rc.Top, gapStart, rc.Top);
				g.DrawLine(p, gapEnd, rc.Top, rc.Right - r, rc.Top);
			} else
				g.DrawLine(p, rc.Left + r, rc.Top, rc.Right - r, rc.Top);
			g.DrawArc(p, rc.Right - 2 * r, rc.Top, 2 * r, 2 * r, 270, 90);
			g.DrawLine(p, rc.Right, rc.Top + r, rc.Right, rc.Bottom - r);
			g.DrawArc(p, rc.Right - 2 * r, rc.Bottom - 2 * r, 2 * r, 2 * r, 0, 90);
			g.DrawLine(p, rc.Right - r, rc.Bottom, rc.Left + r, rc.Bottom);
			g.DrawArc(p, rc.Left, rc.Bottom - 2 * r, 2 * r, 2 * r, 90, 90);
			g.DrawLine(p, rc.Left, rc.Bottom - r, rc.Left, rc.Top + r);
		}
		#endregion

		#region Event handlers
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnPaint(PaintEventArgs e) {
			base.OnPaint(e);
			string text = Text;
			int textWidth = string.IsNullOrEmpty(text) ? 0 : TextRenderer.MeasureText(e.Graphics, text, Font).Width;
			// Half the font height puts the frame's top line through the middle of the caption
			// row. For example, a font height of 14 gives top 7.
			int top = Font.Height / 2;
			using (Pen p = new Pen(BorderColor.IsEmpty ? SystemColors.ControlDark : BorderColor))
				DrawRoundedRectangle(e.Graphics, p, new Rectangle(0, top, Width - 1, Height - top - 1), textWidth);
			if (textWidth > 0)
				TextRenderer.DrawText(e.Graphics, text, Font, new Point(szIndent.Width, 0), TextColor);
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnEnabledChanged(EventArgs e) {
			base.OnEnabledChanged(e);
			// Repaints so the caption switches between ForeColor and the grey text colour.
			Invalidate();
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnTextChanged(EventArgs e) {
			base.OnTextChanged(e);
			// A new caption changes the measured width and so the gap in the frame, so the whole
			// control is repainted.
			Invalidate();
		}
		#endregion
	}
}
