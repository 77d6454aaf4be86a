// Stand-in for DevExpress.Utils.Trimming (DevExpress.Utils).
namespace DevExpress.Utils
{
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
}
