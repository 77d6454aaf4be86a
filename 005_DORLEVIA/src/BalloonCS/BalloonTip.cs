using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.ComponentModel;
using System.Timers;
using System.Drawing;
using LorveTor.Graphics.Render;

namespace BalloonCS
{
    /// <summary>
    /// Extender provider that adds a ToolTip property to controls. CanExtend limits it to text
    /// boxes, buttons, list controls and month calendars.
    /// </summary>
    [ProvideProperty("ToolTip", typeof(Control))]
    public class BalloonTip : Component, IExtenderProvider
    {
        private System.Collections.Hashtable tools;
        private System.Timers.Timer timer1;
        private BalloonHelp shownBalloon;
        private Control activeControl;

        public BalloonTip() : base()
        {
            InitializeComponent();
        }

        public BalloonTip(IContainer cont) : base()
        {
            InitializeComponent();
        }


        [DefaultValue("")]
        public string GetToolTip(Control control)
        {
            return default;
        }


        /// <summary>
        /// Allows to set a custom background color of the Tip.
        /// </summary>
        /// <param name="clr">A System.Drawing.Color that represents the 
		/// Set the background color for the balloons before the first balloon is displayed. To set
        /// the background color for all balloons regardless of being displayed, use the other
        /// tipbackcolor property which sets the color on the particular balloon. This property
        /// is used when you do not want to save the balloon off or have it modeless. It is meant
        /// to be used as a global background color change for the balloons. Error messages should
        /// color red. Success messages might ues a green background.
        /// </param>
        /// <remarks>If you are not a Graphicts wiz, you will need to visit a 
        /// free color picker site search on the internet colorspicker</remarks>
        public void TipBackcolor(Color clr)
        {
        }


        /// <summary>
        /// A null or empty caption unregisters the control and clears activeControl. Otherwise the
        /// entry is added or replaced, and a tip already showing for this control is redrawn.
        /// </summary>
        public void SetToolTip(Control control, string caption)
        {
            if (caption != null && caption.Length != 0)
            {
                // The comparison is by reference, so an equal but distinct string still replaces
                // the entry and redraws the tip.
                if (tools.Contains(control) && object.ReferenceEquals(tools[control], caption))
                {
                    return;
                }
                if (tools.Contains(control))
                {
                    tools[control] = caption;
                }
                else
                {
                    tools.Add(control, caption);
                }
                if (activeControl == control)
                {
                    HideTip();
                    ShowTip(control);
                }
            }
            else
            {
                tools.Remove(control);
                if (activeControl == control)
                {
                    activeControl = null;
                }
            }
        }
        /// <summary>
        /// Draws the tip onto the control.
        /// </summary>
        /// <param name="control">The control or form to tip.</param>
        public void ShowBalloon(Control control)
        {
            // Docked controls never get a balloon. For a control at screen (100, 200) sized 80 x
            // 20, the tip form is placed at (180, 200), and the pointer starts at (95, 210) with
            // size (6, 20).
            if ((control.Dock == DockStyle.None))
            {
                BalloonHelp rc = (BalloonHelp)tools[control];
                Point pt = control.PointToScreen(new Point(0, 0));
                rc.UseBasicPlacement = false;
                rc.ShowTipForm(pt.X + control.Width, pt.Y, 500, 150, 100);
                rc.ShowPointer(new Point(pt.X - 5, pt.Y + (control.Height / 2)), new Point(6, control.Height), true);
            }
        }


        /// <summary>
        /// Shows the tip of the specified control.
        /// </summary>
        /// <param name="control">The control.</param>
        public void ShowTip(Control control)
        {
            // The balloon is kept in shownBalloon so HideTip can hide it. activeControl changes only when a
            // tip is actually shown.
            if ((control.Dock == DockStyle.None))
            {
                shownBalloon = (BalloonHelp)tools[control];
                shownBalloon.AlwaysOnTop = true;
                shownBalloon.UseBasicPlacement = true;
                shownBalloon.ShowTipForm();
                shownBalloon.DrawPointerToControl(control, true);
                activeControl = control;
            }
        }

        /// <summary>
        /// Hides the tip of the specified control.
        /// </summary>
        public void HideTip()
        {
            if (shownBalloon != null)
            {
                shownBalloon.Hide();
            }
        }

        private void OnLocationChanged(object sender, EventArgs e)
        {
        }

        public bool CanExtend(object target)
        {
            Control c = target as Control;
            if (c is TextBoxBase || c is Button || c is ListControl || c is MonthCalendar)
            {
                return true;
            }
            else
            {
                return false;
            }

        }

        private void OnHelpRequested(object sender, HelpEventArgs e)
        {
            Launch(sender);
        }

        private void Launch(object sender)
        {
        }

        /// <summary>
        /// Each hover restarts a 500 ms countdown. The hovered control becomes the
        /// SynchronizingObject, so Elapsed runs on its UI thread and timer1_Elapsed can read back
        /// which control to show.
        /// </summary>
        private void OnMouseHover(object sender, EventArgs e)
        {
            if (timer1 != null)
            {
                timer1.Stop();
                timer1.Interval = 500;
                timer1.SynchronizingObject = (Control)sender;
                timer1.Start();
            }
        }

        private void OnMouseLeave(object sender, EventArgs e)
        {
            if (timer1 != null)
            {
                timer1.Stop();
                HideTip();
            }
        }

        /// <summary>
        /// Handlers are detached from every registered control before the table is cleared. Hover
        /// and leave handlers are detached only for the control types CanExtend accepts.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                foreach (DictionaryEntry tool in tools)
                {
                    Control t = (Control)tool.Key;
                    t.HelpRequested -= OnHelpRequested;
                    if (t is TextBoxBase || t is Button || t is ListControl || t is MonthCalendar)
                    {
                        t.MouseHover -= OnMouseHover;
                        t.MouseLeave -= OnMouseLeave;
                    }
                }
                tools.Clear();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Removes all.
        /// </summary>
        public void RemoveAll()
        {
            // Unlike Dispose, this leaves HelpRequested handlers attached. Any exception is
            // swallowed.
            try
            {
                foreach (DictionaryEntry tool in tools)
                {
                    Control t = (Control)tool.Key;
                    t.MouseHover -= OnMouseHover;
                    t.MouseLeave -= OnMouseLeave;
                }
                tools.Clear();
            }
            catch (Exception ex)
            {
            }
        }

        private void InitializeComponent()
        {
            tools = new System.Collections.Hashtable();
            timer1 = new System.Timers.Timer();
            timer1.Elapsed += timer1_Elapsed;
        }


        /// <summary>
        /// System.Timers.Timer repeats by default, so it is stopped first to show one balloon per
        /// hover.
        /// </summary>
        private void timer1_Elapsed(object sender, ElapsedEventArgs e)
        {
            timer1.Stop();
            Control c = (Control)timer1.SynchronizingObject;
            ShowBalloon(c);
        }


        private void rt_VisibleChanged(object sender, EventArgs e)
        {
        }
    }
}
