/*
 * Holds Windows theme class names and part and state numbers as constants, and reports whether the
 * user has visual styles turned on. ColorScheme returns the text held in one static buffer that
 * every caller shares, through a private getter. IsVisualStyleActive asks VisualStyleInformation
 * each time it is read, so it follows changes to the user's setting.
 */
using System.Text;
using System.Windows.Forms;
using System.Windows.Forms.VisualStyles;

namespace BELMEVEL.UI
{
    internal class ThemeUtils
    {
        /// <summary>
        /// One buffer shared by the whole process; 0x100 (256) is only its starting capacity, not a
        /// limit on length.
        /// </summary>
        private static StringBuilder s_colorScheme = new StringBuilder(0x100);

        public const int BP_CHECKBOX = 3;
        public const int BP_GROUPBOX = 4;
        public const int BP_PUSHBUTTON = 1;
        public const int BP_RADIOBUTTON = 2;
        public const int BP_USERBUTTON = 5;
        public const string BUTTON = "BUTTON";
        public const int CBXS_DISABLED = 4;
        public const int CBXS_HOT = 2;
        public const int CBXS_NORMAL = 1;
        public const int CBXS_PRESSED = 3;
        public const string COMBOBOX = "COMBOBOX";
        public const int CP_BODY = 0;
        public const int CP_DROPDOWN = 1;
        public const string EDIT = "EDIT";
        public const int EP_CARET = 2;
        public const int EP_EDITTEXT = 1;
        public const int ETS_DISABLED = 4;
        public const int ETS_FOCUSED = 5;
        public const int ETS_HOT = 2;
        public const int ETS_NORMAL = 1;
        public const int ETS_READONLY = 6;
        public const int ETS_SELECTED = 3;
        public const int GBS_DISABLED = 2;
        public const int GBS_NORMAL = 1;
        public const int TMT_FILLCOLOR = 0xeda;
        public const int TMT_TEXTCOLOR = 0xedb;
 
        public static string ColorScheme
        {
            get
            {
                return ColorSchemeInternal;
            }
        }

        /// <summary>
        /// Each read builds a new string from the shared buffer, so callers get a snapshot rather
        /// than the buffer itself.
        /// </summary>
        private static string ColorSchemeInternal
        {
            get
            {
                return s_colorScheme.ToString();
            }
        }

        public static bool IsVisualStyleActive
        {
            get
            {
              // IsEnabledByUser reflects the user's system setting, not whether this application
              // has visual styles applied to its own controls.
              return VisualStyleInformation.IsEnabledByUser;
            }
        }
    }
}
