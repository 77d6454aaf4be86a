' Lets the user edit cash-flow report options held in a ParamCashFlow object. Three flags (detail,
' vertical layout, percentages) move from the options into checkboxes through UpdateControls and
' back through UpdateReportParameters. GetObjectToSerialize hands out that same object.
Imports BELMEVEL.UI.Controls
Imports Enums = BELMEVEL.eReportWindowsType
Imports Controls = BELMEVEL.UI.Controls

<Serializable()> Public Class DlgCRCashFlow
    Implements IReportCustomizeDialog

    Public DisplayOptions As ParamCashFlow
    Dim sWindowID As String

    Public Sub New(ByVal prop As ParamCashFlow, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Setting, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        MyBase.New(bFontTab, bChartTab, bDateTab, , eTab, selectControl:=selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The dialog edits a clone of the caller's options, or fresh defaults when none are given.
        If Not (prop Is Nothing) Then
            Me.DisplayOptions = CType(prop.Clone, ParamCashFlow)
        Else
            Me.DisplayOptions = New ParamCashFlow
        End If
        Me.sWindowID = strWindowID
        Me.Icon = GetIconImage(strWindowID)

    End Sub


    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns the live options object, which shows checkbox changes only after
    ''' UpdateReportParameters has run.
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>
    ''' Unlike the constructor, keeps the passed object itself rather than a clone, so later edits
    ''' write into it. Nothing resets to defaults, and any other type fails the CType cast.
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        If prop Is Nothing Then
            Me.DisplayOptions = New ParamCashFlow
        Else
            Me.DisplayOptions = CType(prop, ParamCashFlow)
        End If
        chkDetailed.Checked = DisplayOptions.ShowDetail
        chkVertical.Checked = DisplayOptions.ShowVertical
        chkPercent.Checked = DisplayOptions.ShowPercent
    End Sub

    ''' <summary>
    ''' Mirrors UpdateControls flag for flag.
    ''' </summary>
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        DisplayOptions.ShowDetail = chkDetailed.Checked
        DisplayOptions.ShowVertical = chkVertical.Checked
        DisplayOptions.ShowPercent = chkPercent.Checked
    End Sub

End Class
