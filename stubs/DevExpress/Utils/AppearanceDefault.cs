// Stand-in for DevExpress.Utils.AppearanceDefault (DevExpress.Utils): a set of default colours
// and font for an element. The program only declares variables of it.
namespace DevExpress.Utils
{
    public class AppearanceDefault
    {
    }
}
