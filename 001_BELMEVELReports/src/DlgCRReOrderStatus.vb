''' <summary>
''' Dialog shared by several report windows, chosen by the window ID given at construction. It holds
''' a ParamReOrderStatus whose IsReOrderOnly flag is linked to the chkReorderOnly checkbox.
''' UpdateControls copies the flag to the checkbox, and UpdateReportParameters writes the checkbox
''' back to the flag. GetReportWindowID returns the stored ID.
''' </summary>
<Serializable()> _
Public Class DlgCRReOrderStatus
    Implements BELMEVEL.IReportCustomizeDialog

    Public Sub New(ByVal prop As Reports.ParamReOrderStatus, ByVal strWindowID As String, _
                   Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, _
                   Optional ByVal eTab As eTabIndex = eTabIndex.FONT, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)

        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        Me.DisplayOptions = prop
        ' sWindowID has to be set before UpdateControls runs below, because its Select Case reads
        ' it.
        sWindowID = strWindowID

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        UpdateControls(prop.Clone)
    End Sub

    Public DisplayOptions As ParamReOrderStatus
    Private sWindowID As String

    Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

        ' Only these three IDs take the passed object. For any other ID, DisplayOptions keeps the
        ' object the constructor stored, and the checkbox line still reads it.
        Select Case sWindowID

            Case "frmRRStockTotal", "frmExpired", "frmRRTransactionLog"
                DisplayOptions = CType(prop, Reports.ParamReOrderStatus)

                With DisplayOptions

                End With

        End Select
        chkReorderOnly.Checked = DisplayOptions.IsReOrderOnly

    End Sub

    ''' <summary>Only the items short of their re-order level when ticked.</summary>
    Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        DisplayOptions.IsReOrderOnly = chkReorderOnly.Checked
    End Sub

    Private Sub rdoStockGroup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cboGroups.Enabled = True
        cboBrands.Enabled = False
        ' The guard skips the flag while DisplayOptions is Nothing. False marks the group choice,
        ' and the brand handler sets True.
        If DisplayOptions IsNot Nothing Then
            DisplayOptions.BrandOrGroup = False
        End If
    End Sub

    Private Sub rdoBrand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cboGroups.Enabled = False
        cboBrands.Enabled = True
        If DisplayOptions IsNot Nothing Then
            DisplayOptions.BrandOrGroup = True
        End If
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens on the second tab, which is index 1.
        TabControlExt2.SelectedIndex = 1
    End Sub

    Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions.Clone
    End Function

    Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        ' Returns the constructor's ID, so one class can serve frmRRStockTotal, frmExpired or
        ' frmRRTransactionLog.
        Return sWindowID
    End Function


End Class
