// Stand-in for Syncfusion.Windows.Forms.Tools.AutoLabelLayoutStyle (Syncfusion.Tools): where an
// auto label stands against its control.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum AutoLabelLayoutStyle { Default, Stack, Flow }
}
