// Stand-in for DevExpress.XtraEditors.DXErrorProvider.ErrorIconType (DevExpress.XtraEditors).
namespace DevExpress.XtraEditors.DXErrorProvider
{
    public enum ErrorIconType { None, Default, Information, Warning, Critical, User1, User2, User3, User4, User5, User6, User7, User8, User9 }
}
