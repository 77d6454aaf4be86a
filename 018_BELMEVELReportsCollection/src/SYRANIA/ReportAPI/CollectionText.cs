using System.Text;

namespace SYRANIA.ReportAPI
{
    /// <summary>
    /// Helpers for building the text form of report collections.
    /// </summary>
    internal static class CollectionText
    {
        /// <summary>
        /// Removes the ", " separator left after the last item, if there is one.
        /// </summary>
        public static void TruncateStringBuilder(StringBuilder s)
        {
            if (s.Length >= 2 && s[s.Length - 2] == ',' && s[s.Length - 1] == ' ')
                s.Length -= 2;
        }
    }
}
