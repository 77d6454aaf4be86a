/*
 * Holds the colours for grid rows and form frames as public static fields, each set when the class
 * is first used. The fields are not readonly, so any code can assign a new colour and every later
 * read sees it; most of the fields are background and foreground pairs.
 */
using System.Drawing;

namespace GridExtensions
{
    /// <summary>Colours DataEntryGrid.pFormatRow paints legend, net, sub-total and net-power rows in.</summary>
    public class msdConstants
    {
        /// <summary>
        /// FromArgb with three arguments gives red, green and blue at full opacity.
        /// </summary>
        public static Color LegendSubTotalBackground = Color.FromArgb(198, 217, 241);
        public static Color LegendSubTotalForeground = Color.Navy;
        public static Color LegendNetBackground = Color.FromArgb(235, 241, 222);
        public static Color LegendNetForeground = Color.Black;
        public static Color LegendNet2Background = Color.FromArgb(242, 242, 242);
        public static Color LegendNet2Foreground = Color.Black;
        public static Color LegendCommonBackground = Color.White;
        public static Color LegendCommonForeground = Color.Black;
        public static Color FormFrameTitleBackground = Color.FromArgb(79, 129, 189);
        public static Color FormFrameTitleForeground = Color.White;
        public static Color FormFrameLabelBackground = Color.FromArgb(220, 230, 241);
        public static Color FormFrameLabelForeground = Color.Black;
        public static Color GrdNetPowerBackColor = Color.FromArgb(31, 73, 125);
        public static Color GrdNetPowerForeColor = Color.White;
        /// <summary>
        /// These two are background colours only; no foreground colour is paired with them here.
        /// </summary>
        public static Color SubTotalDailyBC = Color.FromArgb(217, 229, 242);
        public static Color SubTotalCommonBC = Color.FromArgb(230, 238, 247);
    }
}
