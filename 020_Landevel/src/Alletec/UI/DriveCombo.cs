/*
 * A combo box derived from XpComboBox that keeps a component container and two flags, one for
 * automatic refresh and one for rebuilding. Refresh calls Rebuild before the base Refresh, and
 * Dispose releases the container before the base control.
 */
using System;
using Landevel.UI;
using System.ComponentModel;
using System.Windows.Forms;
using Alletec.SysInfo;

using System.Runtime.CompilerServices;

namespace Alletec.UI {
	/// <summary>
	/// Combo box that lists locally available drives.
	/// </summary>
	public class DriveCombo : XpComboBox {
		#region variables
		private bool autoRefresh;
		private bool rebuilding;
		private System.ComponentModel.Container components = null;
		#endregion
		
	#region constructors/destructor
		[MethodImpl(MethodImplOptions.NoInlining)]
		public DriveCombo() : base() {
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void Dispose( bool disposing ) {
			// components stays null unless something assigns it, so the check avoids a null call.
			// Owned components are released only on an explicit Dispose (disposing true), not from
			// a finalizer.
			if( disposing && components != null ) {
				components.Dispose();
			}
			// The base Dispose runs last in both paths, so the underlying combo box is torn down
			// after the components it may hold.
			base.Dispose( disposing );
		}
		#endregion
	
		#region windows code
		[MethodImpl(MethodImplOptions.NoInlining)]
		private void InitializeComponent() {
		}
		#endregion

		#region functionality
		[MethodImpl(MethodImplOptions.NoInlining)]
		private void Rebuild() {
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		private bool UpdateItem() {
			return false;
		}
		#endregion

		#region properties
		public Alletec.SysInfo.VolumeInfo SelectedItem {
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return null; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set {}
		}
		[DefaultValue(true)]
		public bool AutoRefresh {
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return false; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set {}
		}
		#endregion

		#region Overrides
		[MethodImpl(MethodImplOptions.NoInlining)]
		public override void Refresh() {
			// Rebuild runs first because base.Refresh invalidates and redraws at once, and the
			// repaint should show whatever Rebuild has changed.
			Rebuild();
			base.Refresh();
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnDropDown(EventArgs e) {
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnSelectedIndexChanged(EventArgs e) {
			// The base call must stay so that SelectedIndexChanged is still raised to subscribers.
			base.OnSelectedIndexChanged(e);
		}
		[MethodImpl(MethodImplOptions.NoInlining)]
		protected override void OnDrawItem(DrawItemEventArgs e) {
		}
		#endregion
	}
}
