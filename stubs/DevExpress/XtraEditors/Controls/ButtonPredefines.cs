// Stand-in for DevExpress.XtraEditors.Controls.ButtonPredefines (DevExpress.XtraEditors).
namespace DevExpress.XtraEditors.Controls
{
    public enum ButtonPredefines { Glyph, Close, Right, Left, Up, Down, Ellipsis, Combo, Delete, OK, Plus, Minus, Redo, Undo, SpinUp, SpinDown, SpinLeft, SpinRight, Separator, DropDown, Search, Clear }
}
