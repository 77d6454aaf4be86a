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
		get { return Color.Empty; }
		[MethodImpl(MethodImplOptions.NoInlining)]
		set {}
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
	}
	#endregion
}
