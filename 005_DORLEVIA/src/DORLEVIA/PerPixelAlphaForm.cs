using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// Base form of the overlay windows (e.g. the cancelled-voucher watermark).
	/// </summary>
	public class PerPixelAlphaForm : Form
	{
	}
}
