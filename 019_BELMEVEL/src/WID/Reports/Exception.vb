Namespace WID.Reports
''' <summary>
''' Exception reports. Inside BELMEVEL.WID.Reports this class hides System.Exception, so write
''' System.Exception there to mean the framework type.
''' </summary>
Public Class Exception
    Public Const NegativeStock As String = "{79250224-3C86-4F9E-9490-03BB2D7275A9}"
    Public Const NegativeLedger As String = "{5A67B557-5EC5-442E-AB83-D427F3F3181D}"
    Public Const MemorandumVouchers As String = "{7139173C-ECF6-4848-B5D4-D3D6C28BDE52}"
    Public Const ReversingJournals As String = "{AE096B10-08FA-49EA-97EC-DC8A38561DC8}"
    Public Const OptionalVouchers As String = "{E1DFCB96-4C3C-4625-A4AD-91F05D32FE9C}"
    Public Const PostDatedVouchers As String = "{0BBDE990-1624-4318-8871-B127E93FE446}"
    Public Const Statistics As String = "{3EC291D4-63A2-4297-A0D4-FD34E963A7C6}"
End Class
End Namespace
