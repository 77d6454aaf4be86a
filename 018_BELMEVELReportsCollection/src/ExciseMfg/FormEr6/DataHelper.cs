namespace BELMEVEL.Reports.Collection.ExciseMfg.FormEr6
{
    /// <summary>
    /// Makes the ER-6 return for a report's options (FormEr6Data). The return's figures come
    /// from the excise registers, which no builder reads yet, so a blank return is given.
    /// </summary>
    public class DataHelper
    {
        public Data GetData(object options)
        {
            return new Data();
        }
    }
}
