/*
 * Exercises the task-bar box through a subclass that paints it once into an off-screen bitmap and
 * feeds it mouse-up events at chosen points. A click on a link must raise ItemClick with that
 * TaskItem, and a click below the links must raise nothing. The last test collapses a
 * company-details box on a shown form, pumping messages until it reports Collapsed, then checks
 * its height.
 */
using System.Drawing;
using System.Windows.Forms;
using Dashboard.Windows.Forms;
using Xunit;

namespace DashboardControls.Tests
{
    public class XPTaskBarBoxItemTests
    {
        /// <summary>The box as a screen shows it: painted, then clicked at a point.</summary>
        private class Box : XPTaskBarBoxItem
        {
            public void PaintOnce()
            {
                using (Bitmap bitmap = new Bitmap(Width, Height))
                using (Graphics g = Graphics.FromImage(bitmap))
                    OnPaint(new PaintEventArgs(g, ClientRectangle));
            }

            public void ClickAt(int x, int y)
            {
                OnMouseUp(new MouseEventArgs(MouseButtons.Left, 1, x, y, 0));
            }
        }

        private static Box CreateBox(out TaskItem first, out TaskItem second)
        {
            Box box = new Box();
            box.Size = new Size(184, 200);
            first = new TaskItem("Create Ledger", 0, "L", true, true, "");
            second = new TaskItem("Create Group", 0, "G", true, true, "");
            box.TaskItems.Add(first);
            box.TaskItems.Add(second);
            // The box is painted before any click, and the tests aim their clicks from the items'
            // Bounds as they stand after this paint.
            box.PaintOnce();
            return box;
        }

        [Fact]
        public void ClickOnSecondLinkRaisesItemClickWithThatItem()
        {
            TaskItem first, second, clicked = null;
            Box box = CreateBox(out first, out second);
            box.ItemClick += (sender, item) => clicked = item;

            RectangleF row = second.Bounds;
            // Aims 20 pixels in from the row's left edge and at its vertical middle, so the point
            // lies inside the second link's row.
            box.ClickAt((int)(row.X + 20), (int)(row.Y + row.Height / 2));

            Assert.Same(second, clicked);
        }

        [Fact]
        public void ClickBelowTheLinksRaisesNoItemClick()
        {
            TaskItem first, second;
            bool raised = false;
            Box box = CreateBox(out first, out second);
            box.ItemClick += (sender, item) => raised = true;

            // Aims 10 pixels below the bottom of the second, last link, so the point is below
            // every link.
            box.ClickAt(20, (int)second.Bounds.Bottom + 10);

            Assert.False(raised);
        }

        [Fact]
        public void CompanyDetailsBoxStaysAtTitleHeightOnceCollapsed()
        {
            using (Form form = new Form())
            {
                XPCompanyDetails box = new XPCompanyDetails();
                box.Size = new Size(150, 88);
                form.Controls.Add(box);
                form.Show();

                box.UpdateDisplayedState(false);
                // The collapse is not immediate. The loop pumps the message queue until
                // CurrentStatus reads Collapsed and gives up after ten seconds, so a stuck state
                // fails the assertion instead of hanging the run.
                System.DateTime end = System.DateTime.Now.AddSeconds(10);
                while (box.CurrentStatus != Dashboard.Windows.Forms.Action.Collapsed && System.DateTime.Now < end)
                    Application.DoEvents();
                // Refresh and one more DoEvents let the final layout apply before Height is read.
                // 38 is the height the test expects once collapsed.
                box.Refresh();
                Application.DoEvents();

                Assert.Equal(Dashboard.Windows.Forms.Action.Collapsed, box.CurrentStatus);
                Assert.Equal(38, box.Height);
            }
        }
    }
}
