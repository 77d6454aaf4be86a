// Stand-in for DevExpress.XtraPrinting.StringTrimming (DevExpress.Printing): how text that does
// not fit is cut.
namespace DevExpress.XtraPrinting
{
    public enum StringTrimming
    {
        None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath
    }
}
