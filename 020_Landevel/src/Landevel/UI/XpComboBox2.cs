using System.ComponentModel;
using System.Windows.Forms;



using System.Runtime.CompilerServices;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors;

namespace Landevel.UI
{
    /// <summary>
    /// Extended combo box.
    /// </summary>
    public class XpComboBox2 : ComboBoxEdit
    {
        #region Methods (3) 

        // Public Methods (1) 

        [MethodImpl(MethodImplOptions.NoInlining)]
        public XpComboBox2() : base() {
        }
        
        
        // Protected Methods (2) 

        [MethodImpl(MethodImplOptions.NoInlining)]
        protected virtual void OnProcessTabKey(bool forward) {
        }
        
        /// <summary>
        /// Returning true marks keyData as handled; the base implementation is what passes the key
        /// up to the parent for Tab and arrow navigation.
        /// </summary>
        [MethodImpl(MethodImplOptions.NoInlining)]
        protected override bool ProcessDialogKey(Keys keyData) {
            return false;
        }

        #endregion Methods 

        #region Properties

        [Category("Appearance")]
        public bool EnableTheme {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return false; }            
            [MethodImpl(MethodImplOptions.NoInlining)]
            set {}
        }
        public bool UseTheme {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get {return false;}
        }

        /// <summary>
        /// DefaultValue(false) matches mAutoAppend's initializer, so the designer writes this
        /// property only when it is true.
        /// </summary>
        [DefaultValue(false)]
        [Category("Behavior")]
        public bool AutoAppend {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return false; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set {}
        }

        // Public Properties (4) 

        public int ItemHeight
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return 0; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { }
        }

        public int DropDownWidth
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return 0; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { }
        }

        public int MaxDropDownItems
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return 0; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { }
        }

        /// <summary>
        /// Typed as the DevExpress ComboBoxItemCollection, not the Windows Forms
        /// ComboBox.ObjectCollection.
        /// </summary>
        public ComboBoxItemCollection Items {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return null;}
        }

        #endregion Properties 

        #region Events

        /// <summary>
        /// Synchronized on instance accessors locks the control itself, so other code locking this
        /// object contends with subscribe and unsubscribe.
        /// </summary>
        public event ProcessTabKeyEventHandler ProcessTabKey {
            [MethodImpl(MethodImplOptions.NoInlining|MethodImplOptions.Synchronized)]
            add {}
            [MethodImpl(MethodImplOptions.NoInlining|MethodImplOptions.Synchronized)]
            remove {}
        }
        
        #endregion Events 

        #region Delegates and Enums

        /// <summary>
        /// Carries only the direction flag, with no sender or EventArgs, so it does not follow the
        /// EventHandler pattern.
        /// </summary>
        public delegate void ProcessTabKeyEventHandler(bool forward);

        #endregion Delegates and Enums 

        #region Data

        private ProcessTabKeyEventHandler processTabKeyHandler;
        private bool mAutoAppend = false;
        private int mItemHeight;
        private int mDropDownWidth;
        private int mMaxDropDownItems;


        #endregion Data 
    }
}
