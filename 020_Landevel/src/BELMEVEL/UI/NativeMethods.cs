using System.Runtime.InteropServices;

namespace BELMEVEL.UI
{
    /// <summary>
    /// The user32 call MultiLineComboBox uses to read a system parameter.
    /// </summary>
    internal static class NativeMethods
    {
        [DllImport("user32.dll")]
        public static extern bool SystemParametersInfo(int uiAction, int uiParam, ref int pvParam, int fWinIni);
    }
}
