using System;

namespace BELMEVEL.Reports.Collection.ExciseTrading.ExciseTradingRG23D
{
    /// <summary>
    /// One main row of the RG23D register. Public and parameterless so MainRowCollection can
    /// write it with XmlSerializer.
    /// </summary>
    [Serializable]
    public class MainRow
    {
    }
}
