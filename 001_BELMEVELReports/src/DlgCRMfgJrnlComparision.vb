' Edits the options for a report that compares two manufacturing journals for one item, and holds
' those options in a serializable parameter object. The dialog keeps the parameter object passed
' to its constructor and fills its controls from it when the form loads. It writes the controls
' back into that same object when UpdateReportParameters runs, which GetObjectToSerialize does
' before returning the object. The journal 1 and item selections are also pushed into the object
' as soon as their combo selection changes. The parameter class sets its defaults through Reset,
' which its constructor calls.
Imports DevExpress.XtraReports.UI

#Region "Production"
<System.Serializable()> _
Public Class DlgCRMfgJrnComparision
    Implements IReportCustomizeDialog
    ''' <summary>Looks up the item's name by its ID.</summary>
    Private objDataAccess As New DataAccess

    ''' <summary>
    ''' The constructor stores the caller's own object here, not a copy, so values written into
    ''' DisplayOptions are seen by whoever holds that instance.
    ''' </summary>
    Public DisplayOptions As ParamMfgJrnlComparision
    Dim sWindowID As String

    Public Sub New(ByVal prop As ParamMfgJrnlComparision, ByVal strWindowID As String, _
                   Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, _
                   Optional ByVal bDateTab As Boolean = True, _
                   Optional ByVal eTab As eTabIndex = eTabIndex.Font, Optional ByVal iUserTabIndex As Integer = 0, _
                   Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.WindowState = FormWindowState.Normal

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        sWindowID = strWindowID
        ' DisplayOptions is assigned only after InitializeComponent, and the controls are not
        ' filled here; the Load handler does that through UpdateControls.
        Me.DisplayOptions = prop

    End Sub

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' The controls are copied into DisplayOptions first, so the returned object carries what
        ' the user last entered rather than the values from load time.
        UpdateReportParameters()
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        MyBase.UpdateControls(prop)

        ' CType throws InvalidCastException if prop is not a ParamMfgJrnlComparision; on success
        ' DisplayOptions becomes prop, so later writes go to that object.
        Me.DisplayOptions = CType(prop, ParamMfgJrnlComparision)
        With DisplayOptions
            Me.cmbMfgJrnlNo1.Text = .MfgJrnlNo1
            Me.cmbMfgJrnlNo2.Text = .MfgJrnlNo2
            ' The combo shows a name rather than the numeric ID. GetDataName receives ItemID along
            ' with the strings "Items", "ItemName" and "ItemId", and its result becomes the combo
            ' text.
            Me.cmbItemName.Text = objDataAccess.GetDataName(.ItemID, "Items", "ItemName", "ItemId")
            Me.chkVariances.Checked = .ShowVariances
            Me.chkPercent.Checked = .ShowPercent
        End With
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

        With DisplayOptions

            .MfgJrnlNo1 = Me.cmbMfgJrnlNo1.Text
            .MfgJrnlNo2 = Me.cmbMfgJrnlNo2.Text
            ' The item is read from the combo's bound column value, not from its text, which
            ' reverses the ID-to-name conversion done in UpdateControls.
            .ItemID = Me.cmbItemName.BoundColumnValue
            .ShowVariances = Me.chkVariances.Checked
            .ShowPercent = Me.chkPercent.Checked
        End With
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the mapped controls from the options object held since construction.
        Me.UpdateControls(Me.DisplayOptions)
    End Sub

    Private Sub cmbMfgJrnlNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMfgJrnlNo1.SelectedIndexChanged
        ' Journal 1 and the item are written through as soon as they are selected. Journal 2 and
        ' both check boxes reach DisplayOptions only through UpdateReportParameters.
        Me.DisplayOptions.MfgJrnlNo1 = Me.cmbMfgJrnlNo1.Text
    End Sub
    Private Sub cmbItemName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbItemName.SelectedIndexChanged
        Me.DisplayOptions.ItemID = Me.cmbItemName.BoundColumnValue
    End Sub
End Class

Public Class ParamMfgJrnlComparision
    Inherits ReportOptionsBase
    Implements IParamMfgJrnlComparision

    Dim mShowPercent As Boolean
    Dim mShowVariances As Boolean
    Dim mShowOrder As Boolean
    Dim mMfgJrnlNo1 As String
    Dim mMfgJrnlNo2 As String
    Dim mItemID As Integer
    Dim mWid As String
    ''' <summary>
    ''' Reset and the dialog never set VoucherNo1 or VoucherNo2, so on a new instance they stay 0
    ''' until other code assigns them.
    ''' </summary>
    Dim mVoucherNo1 As Integer
    Dim mVoucherNo2 As Integer

    Public Sub New()
        MyBase.New()
        Me.Reset()
    End Sub

    ''' <summary>
    ''' Restores the defaults: journal numbers "1" and "2", item 1, percent and variances shown, and
    ''' order off. WID is reread from StartUp.UserWId on every Reset.
    ''' </summary>
    Public Overrides Sub Reset()
        MyBase.Reset()
        Me.mShowPercent = True
        Me.mShowOrder = False
        Me.mShowVariances = True
        Me.mMfgJrnlNo1 = "1"
        Me.mMfgJrnlNo2 = "2"
        Me.mItemID = 1

        Me.mWid = StartUp.UserWId

    End Sub

    Public Property ShowPercent() As Boolean Implements IParamMfgJrnlComparision.ShowPercent
        Get
            Return Me.mShowPercent
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowPercent = Value
        End Set
    End Property

    Public Property ShowVariances() As Boolean Implements IParamMfgJrnlComparision.ShowVariances
        Get
            Return Me.mShowVariances
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowVariances = Value
        End Set
    End Property

    ''' <summary>
    ''' The dialog has no control for ShowOrder, so it keeps its Reset value of False unless other
    ''' code sets it.
    ''' </summary>
    Public Property ShowOrder() As Boolean Implements IParamMfgJrnlComparision.ShowOrder
        Get
            Return Me.mShowOrder
        End Get
        Set(ByVal Value As Boolean)
            Me.mShowOrder = Value
        End Set
    End Property

    Public Property MfgJrnlNo1() As String Implements IParamMfgJrnlComparision.MfgJrnlNo1
        Get
            Return Me.mMfgJrnlNo1
        End Get
        Set(ByVal Value As String)
            Me.mMfgJrnlNo1 = Value
        End Set
    End Property

    Public Property MfgJrnlNo2() As String Implements IParamMfgJrnlComparision.MfgJrnlNo2
        Get
            Return Me.mMfgJrnlNo2
        End Get
        Set(ByVal Value As String)
            Me.mMfgJrnlNo2 = Value
        End Set
    End Property

    Public Property ItemID() As Integer Implements IParamMfgJrnlComparision.ItemID
        Get
            Return Me.mItemID
        End Get
        Set(ByVal Value As Integer)
            Me.mItemID = Value
        End Set
    End Property

    Public Property WID() As String Implements IParamMfgJrnlComparision.WID
        Get
            Return Me.mWid
        End Get
        Set(ByVal Value As String)
            Me.mWid = Value
        End Set
    End Property

    Public Property VoucherNo1() As Integer Implements IParamMfgJrnlComparision.VoucherNo1
        Get
            Return Me.mVoucherNo1
        End Get
        Set(ByVal Value As Integer)
            Me.mVoucherNo1 = Value
        End Set
    End Property

    Public Property VoucherNo2() As Integer Implements IParamMfgJrnlComparision.VoucherNo2
        Get
            Return Me.mVoucherNo2
        End Get
        Set(ByVal Value As Integer)
            Me.mVoucherNo2 = Value
        End Set
    End Property

    ''' <summary>
    ''' This auto-property is not touched by Reset and starts as Nothing.
    ''' </summary>
    Public Property Display_Date_Range As Object
End Class
#End Region
