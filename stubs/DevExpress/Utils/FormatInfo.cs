// Stand-in for DevExpress.Utils.FormatInfo (DevExpress.Utils): a format string and its kind,
// applied with GetDisplayText.
using System;

namespace DevExpress.Utils
{
    public class FormatInfo
    {
        public string FormatString { get; set; } = "";
        public FormatType FormatType { get; set; }
        public System.IFormatProvider Format { get; set; }

        public string GetDisplayText(object value)
        {
            if (value == null || value is DBNull) return "";
            if (FormatType == FormatType.None || string.IsNullOrEmpty(FormatString)) return value.ToString();
            IFormattable f = value as IFormattable;
            // Format is ignored here; DevExpress formats with it when it is set.
            return f != null ? f.ToString(FormatString, null) : value.ToString();
        }
    }
}
