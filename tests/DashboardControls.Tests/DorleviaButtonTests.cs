/*
 * Drives two DORLEVIA controls as a user would and checks that each raises Click exactly once. One
 * is an office-style button fed raw mouse messages through its window procedure. The other is a
 * money toolbar given a custom ToolStripButton.
 */
using System;
using System.Windows.Forms;
using DORLEVIA;
using Xunit;

namespace DashboardControls.Tests
{
    public class DorleviaButtonTests
    {
        private class OfficeButton : ButtonOfficeXP2
        {
            public void Send(int msg, int x, int y)
            {
                // LParam packs the client point with y in the high 16 bits and x in the low 16, so
                // (5,5) gives 0x00050005. WParam 1 is MK_LBUTTON, the left button held down.
                Message m = Message.Create(Handle, msg, new IntPtr(1), new IntPtr((y << 16) | x));
                WndProc(ref m);
            }
        }

        [Fact]
        public void OfficeButtonClickedWithTheMouseRaisesClick()
        {
            using (Form form = new Form())
            {
                OfficeButton button = new OfficeButton();
                button.SetBounds(10, 10, 40, 28);
                form.Controls.Add(button);
                form.Show();
                int clicks = 0;
                button.Click += (s, e) => clicks++;

                button.Send(0x0201, 5, 5);   // WM_LBUTTONDOWN
                button.Send(0x0202, 5, 5);   // WM_LBUTTONUP

                Assert.Equal(1, clicks);
            }
        }

        [Fact]
        public void MoneyToolbarCustomButtonIsShownAndClickable()
        {
            MoneyToolbar toolbar = new MoneyToolbar();
            ToolStripButton button = new ToolStripButton("Save to cloud");
            int clicks = 0;
            button.Click += (s, e) => clicks++;

            toolbar.AddCustomButton(button);
            // Clicking the last item checks that AddCustomButton appended the button at the end of
            // the toolbar.
            toolbar.Items[toolbar.Items.Count - 1].PerformClick();

            Assert.Same(button, toolbar.Items[toolbar.Items.Count - 1]);
            Assert.Equal(1, clicks);
        }
    }
}
