// Stand-in for Syncfusion.Grouping.SummaryDescriptor (Syncfusion Grouping, not served): a named
// summary over one field.
namespace Syncfusion.Grouping
{
    public class SummaryDescriptor
    {
        public SummaryDescriptor() { }

        public SummaryDescriptor(string name, string dataMember)
        {
            Name = name;
            DataMember = dataMember;
        }

        public string Name { get; set; }
        public string DataMember { get; set; }

        public object GetValue(Record record) { return record.GetValue(DataMember); }
    }
}
