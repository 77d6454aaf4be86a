/*
 * Holds a name string, an opening DateTime and the IRowCollection of rows.
 */
using System;

namespace BELMEVEL.Reports.Collection.LetterOfCredit
{
	#region Interface
    public interface IData
    {
        IRowCollection Rows { get; set; }
        DateTime LcOpeningDate { get; set; }
        string LCName { get; set; }
        string ToString();
    }
	#endregion
}
