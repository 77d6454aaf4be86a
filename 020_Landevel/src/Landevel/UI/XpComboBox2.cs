/*
 * Wraps the DevExpress ComboBoxEdit with members shaped like the WinForms ComboBox, such as Items,
 * Style, DropDownWidth, MaxDropDownItems, Value and TextColor, which forward to the editor's
 * Properties or its base members. ProcessDialogKey takes Tab and Shift+Tab only while a
 * ProcessTabKey handler is subscribed. In that case the handler gets forward=true for Tab and
 * false for Shift+Tab, and focus does not move. The handler lives in a private delegate field that
 * the synchronized add/remove accessors update and OnProcessTabKey reads. Several properties only
 * store their values.
 */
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
            // With no subscribers this does nothing. Derived classes can override it to react to
            // the tab direction themselves.
            if (processTabKeyHandler != null)
                processTabKeyHandler(forward);
        }
        
        /// <summary>
        /// Tab is taken only while a ProcessTabKey handler is attached; the base implementation
        /// passes other keys up to the parent for Tab and arrow navigation.
        /// </summary>
        [MethodImpl(MethodImplOptions.NoInlining)]
        protected override bool ProcessDialogKey(Keys keyData) {
            // (Keys.Tab | Keys.Shift) matches Shift+Tab exactly, so Ctrl+Tab or Alt+Tab fall
            // through to the base. Returning true marks the key as handled, which stops the form
            // from moving focus.
            if ((keyData == Keys.Tab || keyData == (Keys.Tab | Keys.Shift)) && processTabKeyHandler != null) {
                // The comparison gives the direction: Tab passes true and Shift+Tab passes false.
                OnProcessTabKey(keyData == Keys.Tab);
                return true;
            }
            return base.ProcessDialogKey(keyData);
        }

        #endregion Methods 

        #region Properties

        /// <summary>
        /// Reads and writes LookAndFeel.UseWindowsXPTheme directly with no backing field. UseTheme
        /// below is a read-only alias of it.
        /// </summary>
        [Category("Appearance")]
        public bool EnableTheme {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return LookAndFeel.UseWindowsXPTheme; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { LookAndFeel.UseWindowsXPTheme = value; }
        }
        public bool UseTheme {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get {return EnableTheme;}
        }

        /// <summary>
        /// The field starts at false to match DefaultValue(false), so the designer does not
        /// serialize the default.
        /// </summary>
        [DefaultValue(false)]
        [Category("Behavior")]
        public bool AutoAppend {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mAutoAppend; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mAutoAppend = value; }
        }

        // Public Properties (4) 

        public int ItemHeight
        {
            // mItemHeight is only stored and returned here. Nothing in this class passes it to the
            // editor.
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mItemHeight; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mItemHeight = value; }
        }

        public int DropDownWidth
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mDropDownWidth; }
            // Every value is remembered and returned by the getter, but only positive ones reach
            // the base. For example, setting 0 makes the getter return 0 while the popup keeps its
            // previous width.
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mDropDownWidth = value; if (value > 0) base.DropDownWidth = value; }
        }

        public int MaxDropDownItems
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mMaxDropDownItems; }
            // The value becomes the editor's DropDownRows, the number of rows the popup shows
            // before it scrolls.
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mMaxDropDownItems = value; Properties.DropDownRows = value; }
        }

        /// <summary>
        /// Returns the editor's own collection, so adding or removing items here changes the list
        /// directly.
        /// </summary>
        public ComboBoxItemCollection Items {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return Properties.Items;}
        }

        /// <summary>Style as DropDownList lets the user only pick from the list.</summary>
        public ComboBoxStyle Style {
            // Only Standard reads as DropDown. Every other TextEditStyle, HideTextEditor included,
            // reads as DropDownList.
            get { return Properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList; }
            // DropDown maps to Standard. Any other ComboBoxStyle, Simple included, maps to
            // DisableTextEditor, so the text cannot be typed.
            set { Properties.TextEditStyle = value == ComboBoxStyle.DropDown ? TextEditStyles.Standard : TextEditStyles.DisableTextEditor; }
        }

        /// <summary>The text colour (ForeColor).</summary>
        public System.Drawing.Color TextColor { get { return ForeColor; } set { ForeColor = value; } }

        /// <summary>The selected item (EditValue).</summary>
        public object Value { get { return EditValue; } set { EditValue = value; } }

        /// <summary>
        /// These auto-properties are stored and returned only. No code in this class reads them.
        /// </summary>
        public char AddItemSeparator { get; set; }
        public bool OldSchoolColor { get; set; }
        public bool Rounded { get; set; }
        public string ToolTip { get; set; }
        public System.Drawing.Image Image { get; set; }

        #endregion Properties 

        #region Events

        public event ProcessTabKeyEventHandler ProcessTabKey {
            // Synchronized locks the instance during += and -=, so two threads subscribing at once
            // cannot lose a delegate.
            [MethodImpl(MethodImplOptions.NoInlining|MethodImplOptions.Synchronized)]
            add { processTabKeyHandler += value; }
            [MethodImpl(MethodImplOptions.NoInlining|MethodImplOptions.Synchronized)]
            remove { processTabKeyHandler -= value; }
        }
        
        #endregion Events 

        #region Delegates and Enums

        public delegate void ProcessTabKeyEventHandler(bool forward);

        #endregion Delegates and Enums 

        #region Data

        /// <summary>
        /// Null means no subscriber, and ProcessDialogKey then leaves Tab to the base navigation.
        /// </summary>
        private ProcessTabKeyEventHandler processTabKeyHandler;
        private bool mAutoAppend = false;
        private int mItemHeight;
        private int mDropDownWidth;
        private int mMaxDropDownItems;


        #endregion Data 
    }
}
