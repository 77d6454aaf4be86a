namespace Landevel.UI
{
    /// <summary>
    /// The selected entry of an XpLookUpComboBox: its shown text and its value.
    /// </summary>
    public class XpLookUpItem
    {
        public XpLookUpItem(string text, object value)
        {
            Text = text;
            Value = value;
        }

        public string Text { get; private set; }
        public object Value { get; private set; }

        public override string ToString()
        {
            return Text;
        }
    }
}
