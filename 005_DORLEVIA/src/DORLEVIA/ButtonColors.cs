namespace DORLEVIA
{
	/// <summary>
	/// One state's colour set of a POSButton (normal, hover, pressed, disabled). The button only
	/// holds and compares these sets.
	/// </summary>
	public class ButtonColors
	{
	}
}
