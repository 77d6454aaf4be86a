namespace Landevel.UI
{
    /// <summary>
    /// An XpComboBox entry: the text shown and the data kept with it (VB6 ItemData).
    /// </summary>
    public class XpComboItem
    {
        public XpComboItem(string text, object itemData)
        {
            Text = text;
            ItemData = itemData;
        }

        public string Text { get; private set; }
        public object ItemData { get; private set; }

        public override string ToString()
        {
            return Text;
        }
    }
}
