using System;
using System.Text;

namespace BELMEVEL.PersonalKnowledge
{
    /// <summary>
    /// Settings and text rules the Xp* controls share: whether the new look is on, and proper
    /// casing of names.
    /// </summary>
    public static class PersonalKnowledgeManager
    {
        /// <summary>
        /// The new interface look: list boxes draw their own frame.
        /// </summary>
        public static bool IsNewInterface { get; set; }

        /// <summary>
        /// Upper-cases the first letter of each word; with lowerRest the other letters are
        /// lower-cased, without it they are kept as typed. "jOHN smith" gives "John Smith".
        /// </summary>
        public static string ConvertToProperCase(string text, bool lowerRest)
        {
            if (string.IsNullOrEmpty(text)) return text ?? string.Empty;
            StringBuilder sb = new StringBuilder(text.Length);
            bool wordStart = true;
            foreach (char c in text)
            {
                if (char.IsWhiteSpace(c))
                {
                    wordStart = true;
                    sb.Append(c);
                }
                else
                {
                    sb.Append(wordStart ? char.ToUpper(c) : (lowerRest ? char.ToLower(c) : c));
                    wordStart = false;
                }
            }
            return sb.ToString();
        }
    }
}
