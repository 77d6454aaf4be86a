// Stand-in for Skybound.VisualTips.VisualTipProvider (Skybound VisualTips): an extender that
// shows each control's tip (header and text) through a Windows Forms ToolTip.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Skybound.VisualTips.Rendering;

namespace Skybound.VisualTips
{
    public class VisualTipProvider : Component
    {
        private readonly ToolTip toolTip = new ToolTip();
        private readonly Dictionary<Control, VisualTip> tips = new Dictionary<Control, VisualTip>();
        private readonly Dictionary<Control, bool> shown = new Dictionary<Control, bool>();

        public VisualTipProvider() { }

        public VisualTipProvider(IContainer container) { if (container != null) container.Add(this); }

        public VisualTipRenderer Renderer { get; private set; }

        public VisualTipRenderer GetPreset(VisualTipOfficePreset preset) { return new VisualTipRenderer(preset); }

        /// <summary>
        /// Only stored: nothing here reads Renderer, so the ToolTip looks the same for every
        /// preset, whereas VisualTips draws its tips with the chosen renderer's colours.
        /// </summary>
        public void SetPreset(VisualTipRenderer renderer) { Renderer = renderer; }

        public VisualTip GetVisualTip(Control control)
        {
            VisualTip tip;
            return tips.TryGetValue(control, out tip) ? tip : null;
        }

        public void SetVisualTip(Control control, VisualTip tip)
        {
            if (tip == null) tips.Remove(control); else tips[control] = tip;
            Refresh(control);
        }

        public void SetShowVisualTip(Control control, bool value)
        {
            shown[control] = value;
            Refresh(control);
        }

        public void SetDescription(Control control, string description) { Tip(control).Description = description; }

        public void SetVisualTipHeader(Control control, string header) { Tip(control).TitleText = header; Refresh(control); }

        public void SetVisualTipText(Control control, string text) { Tip(control).Text = text; Refresh(control); }

        private VisualTip Tip(Control control)
        {
            VisualTip tip = GetVisualTip(control);
            if (tip == null) { tip = new VisualTip(); tips[control] = tip; }
            return tip;
        }

        private void Refresh(Control control)
        {
            bool show;
            VisualTip tip = GetVisualTip(control);
            if (tip == null || (shown.TryGetValue(control, out show) && !show))
            {
                toolTip.SetToolTip(control, null);
                return;
            }
            string text = string.IsNullOrEmpty(tip.TitleText) ? tip.Text : tip.TitleText + "\n" + tip.Text;
            toolTip.SetToolTip(control, text);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) toolTip.Dispose();
            base.Dispose(disposing);
        }
    }
}
