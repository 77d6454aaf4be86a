// Stand-in for DevExpress.Utils.SerializableAppearanceObject (DevExpress.Utils).
namespace DevExpress.Utils
{
    public class SerializableAppearanceObject : AppearanceObject
    {
    }
}
