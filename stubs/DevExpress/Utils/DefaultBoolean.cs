// Stand-in for DevExpress.Utils.DefaultBoolean (DevExpress.Utils).
namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
}
