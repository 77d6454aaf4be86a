/*
 * Holds shared constants (border size, checkbox width, maximum bitmap size) plus static region
 * handler and timing slots, exposed through a VB-style standard module.
 */
namespace LorveTor
{
    using System.Drawing;
    using System.Drawing.Drawing2D;
    using System.Windows.Forms;

    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;

    using UtilityLibrary;

    using LorveTor;
    using LorveTor.Graphics.Render;

[StandardModule]
internal sealed class Common
{
    public const int BORDERSIZE = 15;
    public const int CheckBoxWidth = 14;
    public const int MaxBMPHeight = 550;
    public const int MaxBMPWidth = 0x195;
    internal static LorveTor.Graphics.Render.RegionHandler RHandler;
    public static LorveTor.GARLAVIO.Performance.Timing tme;
}
}
