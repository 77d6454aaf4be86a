// Stand-in for Syncfusion.Styles.AppearanceValueType (Syncfusion Shared): how a grid's cell
// values are given (stored).
namespace Syncfusion.Styles
{
    public enum AppearanceValueType { Text, Value }
}
