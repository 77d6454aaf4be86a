using System.Windows.Forms;
using DevExpress.XtraEditors;


using System.Runtime.CompilerServices;

namespace Landevel.UI
{
	/// <summary>
	/// Replaces the Microsoft DateTimePicker control.
	/// </summary>
	public class XpDateTimePicker2 : DevExpress.XtraEditors.DateEdit {
		#region methods
		/// <summary>
		/// Built on the DevExpress DateEdit, so callers use DateEdit's value and events, not those
		/// of DateTimePicker.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining)]
		public XpDateTimePicker2() : base() {
		}

		/// <summary>Raises Validating as leaving the control would; false when a handler cancelled.</summary>
		public bool Validate() {
			System.ComponentModel.CancelEventArgs e = new System.ComponentModel.CancelEventArgs();
			OnValidating(e);
			if (!e.Cancel) OnValidated(System.EventArgs.Empty);
			return !e.Cancel;
		}
		#endregion

		#region DateTimePicker-style values the screens use
		/// <summary>The chosen date and time (Value).</summary>
		public System.DateTime CurrentDate { get { return Value; } set { Value = value; } }
		/// <summary>The chosen date without its time.</summary>
		public System.DateTime DateValue { get { return Value.Date; } set { Value = value; } }
		/// <summary>The chosen date and time (Value).</summary>
		public System.DateTime DateTimeValue { get { return Value; } set { Value = value; } }
		/// <summary>The display format, applied as the custom format.</summary>
		public string DisplayFormat {
			get { return CustomFormat; }
			set { CustomFormat = value; if (!string.IsNullOrEmpty(value)) Format = DateTimePickerFormat.Custom; }
		}
		/// <summary>Whether the user changed the date since it was loaded or saved.</summary>
		public bool IsDirty { get; set; }
		protected override void OnValueChanged(System.EventArgs e) {
			base.OnValueChanged(e);
			IsDirty = true;
		}
		public bool AddValueOnUserSelection { get; set; }
		public bool DataEntry { get; set; }
		public bool ValueEntered { get; set; }
		public bool LabelTop { get; set; }
		public bool FirstOfTheMonth { get; set; }
		public object NextStartTime { get; set; }
		public object NextEndTime { get; set; }
		public object SecEndDate { get; set; }
		public string ToolTip { get; set; }
		public int EditWidth { get; set; }
		#endregion
	}
}
