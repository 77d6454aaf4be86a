/*
 * A DevExpress GroupControl subclass that adds EnableTheme and UseTheme, whose getters return
 * false and whose setter ignores the value. It also adds BorderColor, which is stored but not used
 * in any drawing in this class.
 */
using System.ComponentModel;
using System.Runtime.CompilerServices;
using DevExpress.XtraEditors;



namespace Landevel.UI
{
    /// <summary>
    /// Extended GroupBox that supports theming.
    /// </summary>
    public class XpGroupBox2a : GroupControl
    {
        #region Methods

        [MethodImpl(MethodImplOptions.NoInlining)]
        public XpGroupBox2a() : base()
        {
        }

        #endregion

        #region Properties

        /// <summary>
        /// The Category attribute places the property under Appearance in the designer's property
        /// grid.
        /// </summary>
        [Category("Appearance")]
        public bool EnableTheme
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return false;
            }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { }
        }

        public bool UseTheme
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get
            {
                return false;
            }
        }

        /// <summary>Colour of the frame (look only, stored).</summary>
        public System.Drawing.Color BorderColor { get; set; }

        #endregion

    }
}
