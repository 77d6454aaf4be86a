/*
 * Button whose ShowShield property stores a flag and hands it, with the button itself, to
 * Global.SetShield. The constructor sets the system flat style.
 */
using System.Windows.Forms;
using Vista_Api.Dialog;

namespace SysaNor.Controls.Vista
{
	public class ShieldButton : System.Windows.Forms.Button
	{
		private bool showShield = false;

		public ShieldButton()
		{
			this.FlatStyle = FlatStyle.System;
		}

		public FlatStyle FlatStyle
		{
			get
			{
				return FlatStyle.Flat;
			}
			set
			{
				base.FlatStyle = value;
			}
		}

		public bool ShowShield
		{
			get
			{
				return this.showShield;
			}
			set
			{
				this.showShield = value;
				Global.SetShield(this, value);
			}
		}
	}
}
