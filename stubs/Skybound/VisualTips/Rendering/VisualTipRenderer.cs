// Stand-in for Skybound.VisualTips.Rendering.VisualTipRenderer (Skybound VisualTips): the
// colours of a preset; looks only, so it just remembers the preset.
namespace Skybound.VisualTips.Rendering
{
    public class VisualTipRenderer
    {
        public VisualTipRenderer(VisualTipOfficePreset preset) { Preset = preset; }

        public VisualTipOfficePreset Preset { get; private set; }
    }
}
