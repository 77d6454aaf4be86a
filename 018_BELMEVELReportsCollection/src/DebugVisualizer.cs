using System;
using System.Reflection;
using System.Text;

namespace BELMEVEL.Reports.Collection
{
    /// <summary>
    /// Text form of a report object for debugging: its type name and every public field and
    /// readable property with its value, as "Row { A = 1, B = x }".
    /// </summary>
    internal static class DebugVisualizer
    {
        public static string ToString(object item)
        {
            if (item == null) return "null";
            Type t = item.GetType();
            StringBuilder s = new StringBuilder(t.Name + " { ");
            string sep = "";
            foreach (FieldInfo f in t.GetFields(BindingFlags.Public | BindingFlags.Instance))
            {
                s.Append(sep + f.Name + " = " + f.GetValue(item));
                sep = ", ";
            }
            foreach (PropertyInfo p in t.GetProperties(BindingFlags.Public | BindingFlags.Instance))
            {
                if (!p.CanRead || p.GetIndexParameters().Length > 0) continue;
                s.Append(sep + p.Name + " = " + p.GetValue(item, null));
                sep = ", ";
            }
            s.Append(" }");
            return s.ToString();
        }
    }
}
