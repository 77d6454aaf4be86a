// Part of the stand-in for Syncfusion.Windows.Forms.Grid.GridStyleInfo.CellValueType (Syncfusion
// Essential Grid is not served): the type a cell's value is kept as. It converts to and from
// System.Type as the real property is typed; screens written for the older grid give it a number
// (1 = a number, kept as decimal; anything else = text).
using System;

namespace Syncfusion.Windows.Forms.Grid
{
    public sealed class GridCellValueType
    {
        private GridCellValueType(Type type) { Type = type; }

        public Type Type { get; private set; }

        public static implicit operator GridCellValueType(Type type) { return type == null ? null : new GridCellValueType(type); }
        public static implicit operator Type(GridCellValueType value) { return value == null ? null : value.Type; }
        public static implicit operator GridCellValueType(int kind) { return new GridCellValueType(kind == 1 ? typeof(decimal) : typeof(string)); }
    }
}
