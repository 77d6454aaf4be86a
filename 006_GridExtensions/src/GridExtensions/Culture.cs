/*
 * Holds one process-wide CultureInfo in a static field: callers set BaseCultureInfo and read it
 * back, and it is null until first set.
 */
using System.Globalization;

namespace GridExtensions
{
	public class Culture
	{
		private static CultureInfo mCultureInfo;

		public static CultureInfo BaseCultureInfo
		{
            get
            {
                return mCultureInfo;
            }
            set
            {
                mCultureInfo = value;
            }
        }
	}
}
