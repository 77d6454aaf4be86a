// Stand-in for DevExpress.Utils.TextOptions (DevExpress.Utils): the alignment/wrapping part of
// an AppearanceObject; a change is reported to its owner.
namespace DevExpress.Utils
{
    public class TextOptions
    {
        private readonly AppearanceObject owner;
        private HorzAlignment hAlignment;
        private VertAlignment vAlignment;
        private WordWrap wordWrap;

        public TextOptions(AppearanceObject owner) { this.owner = owner; }

        public HorzAlignment HAlignment { get { return hAlignment; } set { hAlignment = value; owner?.OnChanged(); } }
        public VertAlignment VAlignment { get { return vAlignment; } set { vAlignment = value; owner?.OnChanged(); } }
        public WordWrap WordWrap { get { return wordWrap; } set { wordWrap = value; owner?.OnChanged(); } }
        public Trimming Trimming { get; set; }
    }
}
