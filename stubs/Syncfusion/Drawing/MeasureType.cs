// Stand-in for Syncfusion.Drawing.MeasureType (Syncfusion is not served): the unit a width
// is given in.
namespace Syncfusion.Drawing
{
    public enum MeasureType
    {
        /// <summary>Pixels.</summary>
        Pixels = 0,
        /// <summary>Characters (cells) of the grid's font.</summary>
        Cells = 1
    }
}
