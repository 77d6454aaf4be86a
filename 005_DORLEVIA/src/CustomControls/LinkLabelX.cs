using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace BELMEVEL.CustomControls
{
	public class LinkLabelX : System.Windows.Forms.LinkLabel 
	{

		private bool mHideOnDisable ;

		public LinkLabelX ()
		{

		}

		[ DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		Category("Behavior"),
		DefaultValue (false),
		Description ("Hide the control when it is disabled.")]
		public bool HideOnDisable 
		{
			get 
			{
				return mHideOnDisable ;
			}

			set 
			{
				mHideOnDisable = value;
				// Re-runs the enabled logic so that turning this on while disabled blanks the text
				// at once. Turning it off does not bring the text back.
				OnEnabledChanged (new EventArgs());
			}
		}

		protected override void OnMouseEnter(EventArgs e)
		{
			base.OnMouseEnter (e);

			// The hand cursor is shown only while enabled.
			if (this.Enabled) Cursor.Current = Cursors.Hand;
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave (e);
			
			if (this.Enabled) {Cursor.Current = Cursors.Default ; }
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			// Checking if the Focus is on this control and not on TextBoxes. When the
			// Focus is on the TextBoxes the Keys to select (and edit) are disabled
			if (Focused == true)
			{
				base.OnKeyDown (e);	
			}
			
		}

		protected override void OnEnabledChanged (EventArgs e)
		{
			base.OnEnabledChanged (e);

			// The text is cleared, not hidden. Re-enabling leaves it empty until it is set again.
			if (this.Enabled == false)
			{
				if (this.mHideOnDisable == true)
				{
					// Remove the text while disabled
					this.Text = "";
				}
			}
		}
	}
}
