// Stand-in for DevExpress.XtraReports.Parameters.Parameter (DevExpress.XtraReports): a named
// report parameter and its value.
namespace DevExpress.XtraReports.Parameters
{
    public class Parameter
    {
        public string Name { get; set; }

        public object Value { get; set; }
    }
}
