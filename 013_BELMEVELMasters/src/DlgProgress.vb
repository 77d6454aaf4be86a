''' <summary>
''' A progress dialog that on load hides Label1 when the company's HideProgressBar setting is on,
''' and shows it otherwise.
''' </summary>
Public Class DlgProgress
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Lifetime of Object "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    Private Sub DlgProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TaxProCode.CompanyInfo.HideProgressBar Then
            Label1.Visible = False
        Else
            Label1.Visible = True
        End If
    End Sub
End Class
