using System.Text;

namespace BELMEVEL.Reports.Collection.Utility
{
    /// <summary>
    /// Diagnostic dumps of report collections: one line per object, indented by its level.
    /// </summary>
    internal static class Data
    {
        /// <summary>
        /// Appends a new line, level tabs and the object's fields and properties. It never calls
        /// the object's own ToString, so a collection can dump itself from its ToString.
        /// </summary>
        public static void ToString(StringBuilder s, int level, object item)
        {
            s.Append('\n').Append('\t', level).Append(DebugVisualizer.ToString(item));
        }

        /// <summary>
        /// The text of an XmlSerializer's UTF-8 output, without its byte-order mark.
        /// </summary>
        public static string Text(byte[] xml)
        {
            return new System.IO.StreamReader(new System.IO.MemoryStream(xml), Encoding.UTF8, true).ReadToEnd();
        }
    }
}
