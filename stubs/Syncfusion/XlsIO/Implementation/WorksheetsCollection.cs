// Stand-in for Syncfusion.XlsIO.Implementation.WorksheetsCollection (Syncfusion XlsIO, not
// served): the worksheets of a workbook.
using System.Collections.Generic;

namespace Syncfusion.XlsIO.Implementation
{
    public class WorksheetsCollection : IWorksheets
    {
        internal readonly List<WorksheetImpl> Sheets = new List<WorksheetImpl>();

        public IWorksheet this[int index] { get { return Sheets[index]; } }

        public int Count { get { return Sheets.Count; } }

        public IWorksheet Add(string sheetName)
        {
            WorksheetImpl sheet = new WorksheetImpl { Name = sheetName };
            Sheets.Add(sheet);
            return sheet;
        }
    }
}
