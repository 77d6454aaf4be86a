// Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewRepositoryItemComboBox
// (DevExpress.XtraPrinting): the zoom list of a print preview's zoom box.
namespace DevExpress.XtraPrinting.Preview
{
    public class PrintPreviewRepositoryItemComboBox : DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    {
    }
}
