/*
 * GrandTotal is a non-generic ArrayList, so its elements come back as object and must be cast
 * before use.
 */
using System.Collections;		

namespace BELMEVEL.Reports.Collection.Interest
{
	#region Interface
    public interface IInterestData
    {
        ArrayList GrandTotal { get; set; }
        IInterestRowCollection InterestRows { get; set; }
        string ToString();
    }
	#endregion
}
