// Stand-in for Syncfusion.Grouping.Record (Syncfusion Grouping, not served): one source row in
// a grouping engine.
namespace Syncfusion.Grouping
{
    public class Record
    {
        public Record(object data) { Data = data; }

        public object Data { get; private set; }

        public object GetValue(string fieldName)
        {
            var row = Data as System.Data.DataRowView;
            if (row != null) return row[fieldName];
            var p = Data == null ? null : Data.GetType().GetProperty(fieldName);
            return p == null ? null : p.GetValue(Data, null);
        }
    }
}
