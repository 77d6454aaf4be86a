' Edits the options for a report on a single manufacturing journal, with a switch for showing
' variances, and holds them in a serializable parameter object. The dialog keeps the parameter
' object passed to its constructor and copies it into the journal combo and the variance check box
' when the form loads. It copies the controls back whenever UpdateReportParameters runs, which
' GetObjectToSerialize does before returning the object. Nothing is written back when a selection
' changes, so values reach the object only through that sync. The parameter class sets its
' defaults through Reset, which its constructor calls.
Imports DevExpress.XtraReports.UI

#Region "Production"
<System.Serializable()> _
Public Class DlgCRMfgJrnlVariance
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' This is the same instance as the constructor's prop until UpdateControls replaces it with
    ''' the object it is given.
    ''' </summary>
    Public DisplayOptions As ParamMfgJrnlVarianceCosting
    Dim sWindowID As String

    Public Sub New(ByVal prop As ParamMfgJrnlVarianceCosting, ByVal strWindowID As String, _
                   Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, _
                   Optional ByVal bDateTab As Boolean = True, _
                   Optional ByVal eTab As eTabIndex = eTabIndex.Font, Optional ByVal iUserTabIndex As Integer = 0, _
                   Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.WindowState = FormWindowState.Normal

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        sWindowID = strWindowID
        ' The controls are not filled here; the Load handler fills them through UpdateControls
        ' once the form loads.
        Me.DisplayOptions = prop

    End Sub

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' The controls are synced into DisplayOptions before it is handed out, so any edits not
        ' yet saved are included.
        UpdateReportParameters()
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        MyBase.UpdateControls(prop)

        ' CType throws InvalidCastException if prop is any other options type.
        Me.DisplayOptions = CType(prop, ParamMfgJrnlVarianceCosting)
        With DisplayOptions
            Me.cmbMfgJrnlNo.Text = .MfgJrnlNo
            Me.chkVariances.Checked = .ShowVariances
        End With
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

        With DisplayOptions

            ' Only MfgJrnlNo and ShowVariances map to controls; WID and VouchersID pass through
            ' unchanged.
            .MfgJrnlNo = Me.cmbMfgJrnlNo.Text
            .ShowVariances = Me.chkVariances.Checked
        End With
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UpdateControls(Me.DisplayOptions)
    End Sub
End Class

Public Class ParamMfgJrnlVarianceCosting
    Inherits ReportOptionsBase
    Implements IParamMfgJrnlVarianceCosting

    Dim mShowVariances As Boolean
    Dim mWid As String
    Dim mMfgJrnlNo As String
    Dim mVouchersID As Integer

    Public Sub New()
        MyBase.New()
        Me.Reset()
    End Sub

    ''' <summary>
    ''' Sets the defaults: variances shown, journal "1", VouchersID 1, and WID read from
    ''' StartUp.UserWId. It runs from the constructor and again on any later Reset call.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
        Me.mShowVariances = True
        Me.mWid = StartUp.UserWId
        Me.mMfgJrnlNo = "1"
        Me.mVouchersID = 1
    End Sub


    Public Property ShowVariances() As Boolean Implements IParamMfgJrnlVarianceCosting.ShowVariances
        Get
            Return Me.mShowVariances
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowVariances = Value
        End Set
    End Property

    Public Property MfgJrnlNo() As String Implements IParamMfgJrnlVarianceCosting.MfgJrnlNo
        Get
            Return Me.mMfgJrnlNo
        End Get
        Set(ByVal Value As String)
            Me.mMfgJrnlNo = Value
        End Set
    End Property

    Public Property WID() As String Implements IParamMfgJrnlVarianceCosting.WID
        Get
            Return Me.mWid
        End Get
        Set(ByVal Value As String)
            Me.mWid = Value
        End Set
    End Property

    Public Property VouchersID() As Integer Implements IParamMfgJrnlVarianceCosting.VouchersID
        Get
            Return Me.mVouchersID
        End Get
        Set(ByVal Value As Integer)
            Me.mVouchersID = Value
        End Set
    End Property
End Class
#End Region
