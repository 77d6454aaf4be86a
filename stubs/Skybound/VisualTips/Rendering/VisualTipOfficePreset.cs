// Stand-in for Skybound.VisualTips.Rendering.VisualTipOfficePreset (Skybound VisualTips).
namespace Skybound.VisualTips.Rendering
{
    public enum VisualTipOfficePreset
    {
        Default,
        Hazy,
        Inverted,
        Silver
    }
}
