/*
 * Declares a record with an Id, a Name, the user and date of its last change, and an
 * OpeningBalance; with no access modifier it is internal to this assembly.
 */
using System;

namespace BELMEVEL.Reports.Collection.Audit.Ledgers
{
    interface IData
    {
        int Id { get; set; }
        string Name { get; set; }
        string UserName { get; set; }
        DateTime ModifiedDate { get; set; }
        decimal OpeningBalance { get; set; }
        new string ToString();
    }
}
