/*
 * Serializable typed collection of RG23CPart1-style Row objects, adding no members.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.AnnexureVForJobParty
{
    using System;

    [Serializable()]
    public class RowCollection : MyCollection<Row>
    {
    }
}
