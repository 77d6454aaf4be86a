// Stand-in for DevExpress.Utils.ImageCollectionStreamer (DevExpress.Utils): the serialized
// images of an image collection as a designer stores them; kept as given.
namespace DevExpress.Utils
{
    [System.Serializable]
    public class ImageCollectionStreamer
    {
    }
}
