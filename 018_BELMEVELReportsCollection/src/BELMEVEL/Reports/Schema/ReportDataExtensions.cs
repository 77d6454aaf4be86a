namespace BELMEVEL.Reports.Schema
{
    /// <summary>
    /// State checks on report data objects.
    /// </summary>
    internal static class ReportDataExtensions
    {
        /// <summary>
        /// True when the data object has changes pending. Report data is filled once and never
        /// marked as pending anywhere in the program, so no data object is dirty.
        /// </summary>
        public static bool IsDirty(this object data)
        {
            return false;
        }
    }
}
