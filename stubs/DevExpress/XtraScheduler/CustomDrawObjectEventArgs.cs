// Stand-in for DevExpress.XtraScheduler.CustomDrawObjectEventArgs (DevExpress.XtraScheduler): the
// element a custom-draw event paints, and whether the handler painted it itself.
using System;
using System.Drawing;

namespace DevExpress.XtraScheduler
{
    public class CustomDrawObjectEventArgs : EventArgs
    {
        public CustomDrawObjectEventArgs(Graphics graphics, Rectangle bounds) { Graphics = graphics; Bounds = bounds; }
        public Graphics Graphics { get; private set; }
        public Rectangle Bounds { get; private set; }
        public bool Handled { get; set; }
    }
}
