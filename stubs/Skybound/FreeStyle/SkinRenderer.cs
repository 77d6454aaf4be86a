// Stand-in for Skybound.FreeStyle.SkinRenderer (Skybound FreeStyle): paints forms with a skin;
// here the forms keep the system look, the settings are stored only.
using System.ComponentModel;

namespace Skybound.FreeStyle
{
    public class SkinRenderer : Component
    {
        public SkinRenderer() { }
        public SkinRenderer(IContainer container) : this() { container?.Add(this); }
        public object Skin { get; set; }
    }
}
