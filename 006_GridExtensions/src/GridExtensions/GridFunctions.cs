using Microsoft.VisualBasic.CompilerServices;

namespace GridExtensions
{
    /// <summary>
    /// Grid helpers Visual Basic callers name through the namespace (GridExtensions.GetFirstCellValue):
    /// a standard module, whose members VB reaches without the class name.
    /// </summary>
    [StandardModule]
    public static class GridFunctions
    {
        /// <summary>The value of the cell at rowIndex, colIndex (the first cell of that range).</summary>
        public static object GetFirstCellValue(GridFacade grid, int rowIndex, int colIndex)
        {
            return grid[rowIndex, colIndex].CellValue;
        }
    }
}
