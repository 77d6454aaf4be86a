// Stand-in for Syncfusion.Windows.Forms.ButtonAdv (Syncfusion Windows Forms Tools): a plain button.
namespace Syncfusion.Windows.Forms
{
    public class ButtonAdv : System.Windows.Forms.Button
    {
    }
}
