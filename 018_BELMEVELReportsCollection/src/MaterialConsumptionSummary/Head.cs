using System;

namespace BELMEVEL.Reports.Collection.MaterialConsumptionSummary
{
    /// <summary>
    /// The heading block of the material consumption summary (the job or project it is for).
    /// </summary>
    [Serializable]
    public class Head
    {
        public string JobProjectName { get; set; }
    }
}
