// Stand-in for DevExpress.Utils.ToolTipIconType (DevExpress.Utils).
namespace DevExpress.Utils
{
    public enum ToolTipIconType { None, Application, Asterisk, Error, Exclamation, Hand, Information, Question, Warning, WindLogo, Info }
}
