// Stand-in for Syncfusion.XlsIO.IFont (Syncfusion XlsIO, not served): the font of a style.
namespace Syncfusion.XlsIO
{
    public interface IFont
    {
        bool Bold { get; set; }
    }
}
