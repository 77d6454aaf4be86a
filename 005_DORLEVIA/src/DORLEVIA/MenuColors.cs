/*
 * Holds menu colors shared by the whole process in static fields, derived from system colors and a
 * value read through Util.GetRegValue. The static constructor computes them once. SysColorsChanged
 * marks the cache stale and can recompute at once. Each getter recomputes on its own while the
 * cache is stale. Every recompute raises MenuColorsChanged with a null sender. CalculateColor is a
 * separate helper that blends a front color over a back color.
 */
using System;
using System.Runtime.CompilerServices;
using Microsoft.Win32;
using System.Drawing;

namespace DORLEVIA
{
	public class MenuColors
	{
		// Fields
		private static Color selColor;
		private static Color checkedSelColor;
		private static Color selBorderColor;
		private static Color bgColor;
		private static Color imageColColor;
		private static bool needToUpdateColors;
		private static EventHandler menuColorsChanged;

		// Methods
		public static void UpdateMenuColors()
		{
			// The value is parsed as an integer, and 1 selects translucent selection colors.
			int colorSel = Convert.ToInt32(Util.GetRegValue("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Explorer\\Advanced\\ListviewAlphaSelect", "1"));
			if (colorSel == 1)
			{						
				// The highlight gets alpha 208 of 255, so the selection is drawn partly
				// see-through. The checked selection shares the same color.
				checkedSelColor = selColor =  Color.FromArgb(208, SystemColors.Highlight.R, SystemColors.Highlight.G, SystemColors.Highlight.B);													
				bgColor = SystemColors.Menu;
				selBorderColor = SystemColors.Highlight;
				imageColColor = SystemColors.InactiveBorder;

			}
			else
			{
				checkedSelColor = selColor = SystemColors.Highlight; 			
				bgColor = SystemColors.Menu;
				// The border is the highlight darkened by 50 per channel and clamped at 0. For
				// example, (51,153,255) becomes (1,103,205).
				selBorderColor = Color.FromArgb(Math.Max(0, selColor.R - 50), Math.Max(0, selColor.G - 50), Math.Max(0, selColor.B - 50));					
				imageColColor = SystemColors.InactiveBorder;
			}
			// The flag is cleared before handlers run, so a handler that reads the getters does
			// not trigger another recompute.
			needToUpdateColors = false;
			if (menuColorsChanged != null){
				menuColorsChanged(null, EventArgs.Empty);
			}
		}

		#pragma warning disable
		public static event EventHandler MenuColorsChanged
		{
			// For a static member, Synchronized locks on the type, so concurrent add and remove
			// calls do not lose a delegate.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				menuColorsChanged = (EventHandler) Delegate.Combine(menuColorsChanged, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				menuColorsChanged = (EventHandler) Delegate.Remove(menuColorsChanged, value);
			}
		}
		#pragma warning restore

		static MenuColors()
		{
			needToUpdateColors = true;				
			UpdateMenuColors ();						
		}

		public static void SysColorsChanged(bool updateColorsNow)
		{
			needToUpdateColors = true;
			if (updateColorsNow)
			{
				UpdateMenuColors();
			}
		}

		/// <summary>
		/// An opaque front color is returned unchanged. Otherwise the front is blended over the
		/// back by its own alpha, the offset from the back is scaled by 255/_alpha, and each
		/// channel is clamped to 0–255. For example, front A=128 R=200 over back R=100 with
		/// _alpha=255 gives 100*0.502=50, plus 100 is 150, then (150-100)*255/255=50. A _alpha of 0
		/// throws on the integer division.
		/// </summary>
		public static Color CalculateColor(Color front, Color back, int _alpha)
		{
			if (front.A != 255)
			{
				float opacity = front.A / 255f;
				int red = (int) ((front.R - back.R) * opacity) + back.R;
				int green = (int) ((front.G - back.G) * opacity) + back.G;
				int blue = (int) ((front.B - back.B) * opacity) + back.B;
				red = ((red - back.R) * 255) / _alpha;
				green = ((green - back.G) * 255) / _alpha;
				blue = ((blue - back.B) * 255) / _alpha;
				red = Math.Min(0xff, Math.Max(0, red));
				green = Math.Min(0xff, Math.Max(0, green));
				blue = Math.Min(0xff, Math.Max(0, blue));
				front = Color.FromArgb(red, green, blue);
			}
			return front;
		}

		internal static Color SelColor
		{
			get
			{
				// Each getter recomputes first if SysColorsChanged(false) has left the cache
				// stale.
				if (needToUpdateColors)
				{
					UpdateMenuColors();
				}
				return selColor;
			}
		}

		internal static Color BGColor
		{
			get
			{
				if (needToUpdateColors)
				{
					UpdateMenuColors();
				}
				return bgColor;
			}
		}

		internal static Color ImageColColor
		{
			get
			{
				if (needToUpdateColors)
				{
					UpdateMenuColors();
				}
				return imageColColor;
			}
		}

		internal static Color PressedSelColor
		{
			get
			{
				if (needToUpdateColors)
				{
					UpdateMenuColors();
				}
				return selColor;
			}
			set
			{
				// This writes the same field that SelColor returns, and the value lasts only until
				// the next recompute overwrites it.
				selColor = value;
			}
		}

		internal static Color CheckedSelColor
		{
			get
			{
				if (needToUpdateColors)
				{
					UpdateMenuColors();
				}
				return checkedSelColor;
			}

			set
			{
				// This override also lasts only until UpdateMenuColors runs again.
				checkedSelColor = value;
			}

		}

		internal static Color SelBorderColor
		{
			get
			{
				if (needToUpdateColors)
				{
					UpdateMenuColors();
				}
				return selBorderColor;
			}
		}
	}
}
