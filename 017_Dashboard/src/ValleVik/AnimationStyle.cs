/*
 * Declares two animation styles: Horizontal, numbered zero, and Blend, numbered one.
 */
using System.Windows.Forms;
using Syncfusion.Runtime.InteropServices;

namespace ValleVik
{
    #region Member And Enums
    public enum AnimationStyle
    {
        Horizontal = 0,  Blend
    }   
    #endregion    
}
