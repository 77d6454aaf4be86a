using System.Drawing;
using System.Windows.Forms;

using System.Runtime.CompilerServices;
/// <summary>
/// Extended Label control, that allows horizontal/vertical lines to be drawn
/// </summary>
public class SeparatorLabel : Label {
	#region variables
	private Color mLineColor;
	#endregion

	#region properties
	/// <summary>
	/// Color.Empty compares unequal to every ARGB color, including zero, so test it with IsEmpty.
	/// </summary>
	public Color LineColor {
		[MethodImpl(MethodImplOptions.NoInlining)]
		get { return mLineColor; }
		[MethodImpl(MethodImplOptions.NoInlining)]
		set { mLineColor = value; Invalidate(); }
	}
	#endregion

	#region methods
	[MethodImpl(MethodImplOptions.NoInlining)]
	public SeparatorLabel() : base() {
	}
	/// <summary>
	/// Overriding OnPaint replaces Label painting; base.OnPaint is what draws the text and raises
	/// Paint.
	/// </summary>
	[MethodImpl(MethodImplOptions.NoInlining)]
	protected override void OnPaint(PaintEventArgs e) {
		base.OnPaint(e);
		// A tall label gets a vertical line down its middle; a wide one a horizontal line through
		// its middle, after the text.
		using (Pen p = new Pen(mLineColor.IsEmpty ? SystemColors.ControlDark : mLineColor)) {
			if (Height > Width) {
				e.Graphics.DrawLine(p, Width / 2, 0, Width / 2, Height);
			} else {
				int x = string.IsNullOrEmpty(Text) ? 0 : TextRenderer.MeasureText(e.Graphics, Text, Font).Width + 2;
				if (x < Width)
					e.Graphics.DrawLine(p, x, Height / 2, Width, Height / 2);
			}
		}
	}
	#endregion
}
