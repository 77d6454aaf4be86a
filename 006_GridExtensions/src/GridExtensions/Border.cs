using Syncfusion.Windows.Forms.Grid;

// Importing namespaces from grid extension project
using GridExtensions;

namespace GridExtensions
{
	public class Border
	{
		/// <summary>
		/// Static and shared by all callers; until assigned, each holds '\0'.
		/// </summary>
		public static char Vert;
		public static char Horz;
		public static char None;

		/// <summary>True draws column and header lines in text exports ('|' and '-'), false none.</summary>
		public static void EnableBorders(bool b)
		{
			Vert = b ? '|' : None;
			Horz = b ? '-' : None;
		}
	}
}
