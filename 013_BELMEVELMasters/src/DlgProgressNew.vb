''' <summary>
''' A progress dialog whose bar the caller sizes with SetMaxValueForProgressBar and then advances
''' one step per MoveProgressBar call or, once the timer is started, per timer tick, never past the
''' maximum. On load Label1 is hidden when the company's HideProgressBar setting is on.
''' </summary>
Public Class DlgProgressNew
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub MoveProgressBar()
        If pbc1.Position < pbc1.Properties.Maximum Then
            pbc1.Position = pbc1.Position + 1
        End If
    End Sub

    Public Sub ReSetProgressBar()
        ' Resetting does not stop the timer; StopTimerForProgressBar does that.
        pbc1.Position = 0
    End Sub

    Public Sub SetMaxValueForProgressBar(ByVal Value As Integer)
        pbc1.Properties.Maximum = Value
    End Sub

    Public Sub SetTitle(ByVal Title As String)
        lblTitle.Text = Title
    End Sub

    Public Sub StartTimerForProgressBar()
        Timer1.Enabled = True
    End Sub
    Public Sub StopTimerForProgressBar()
        Timer1.Enabled = False
    End Sub

    Private Sub DlgProgressNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TaxProCode.CompanyInfo.HideProgressBar Then
            Label1.Visible = False
        Else
            Label1.Visible = True
        End If

    End Sub

    Public Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If pbc1.Position < pbc1.Properties.Maximum Then
            pbc1.Position = pbc1.Position + 1
        End If
    End Sub
End Class
