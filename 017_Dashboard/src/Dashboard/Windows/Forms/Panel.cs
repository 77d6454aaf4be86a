/*
 * Declares enums for a panel's expanded or collapsed state, its expanding and collapsing actions,
 * and its gradient direction.
 */
using System;
using System.Windows.Forms;

namespace Dashboard.Windows.Forms
{
	public enum PanelState
	{
		Expanded = 0,
		Collapsed,
	}
	public enum Action
	{
		Expanding     = 0,
		Collapsing    = 1,
		None      = 2,
		Expanded      = 3,
		Collapsed     = 4
	}

	public enum GradientDirectionStyle
	{
		Horizontal = 0,
		Vertical
	}
}
