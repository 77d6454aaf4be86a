''' <summary>
''' Lets the user pick a job, taken from the groups under EXPENCES and CONSUMABLES, and a detailed
''' flag for the material consumption summary, kept in a ParamMaterialConsumptionSummary. Load fills
''' the job list and then shows the stored values; UpdateReportParameters copies the controls back
''' into the object that GetObjectToSerialize returns.
''' </summary>
<System.Serializable()> _
Public Class DlgCRMaterialConsumptionSummary
  Inherits BaseDlgReportCustomize
  Implements IReportCustomizeDialog

  Public DisplayOptions As ParamMaterialConsumptionSummary
  Private sWindowID As String
  Public Sub New(ByVal prop As ParamMaterialConsumptionSummary, _
      ByVal strWindowID As String, _
      Optional ByVal bFontTab As Boolean = True, _
      Optional ByVal bChartTab As Boolean = True, _
      Optional ByVal bDateTab As Boolean = True, _
      Optional ByVal eTab As eTabIndex = eTabIndex.Appearance, _
      Optional ByVal iUserTabIndex As Integer = 0, _
      Optional ByVal selectControl As Object = Nothing, _
      Optional ByVal bShowAppearanceOfName As Boolean = False)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    DisplayOptions = prop
    sWindowID = strWindowID
    ' Add any initialization after the InitializeComponent() call.

    Me.TabControlExt2.TabPages.Insert(0, Me.TabPageTitle)
    Me.TabControlExt2.TabPages.Insert(1, Me.TabPageFont)
    Me.TabControlExt2.TabPages.Insert(2, Me.TabPageChart)
  End Sub

  Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
    Return Me.DisplayOptions
  End Function
  Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
    Return Me.sWindowID
  End Function

  Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
    Me.DisplayOptions = CType(prop, ParamMaterialConsumptionSummary)
  End Sub
  Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
    ' The job text is copied without a check, so an empty selection is stored as it is.
    Me.DisplayOptions.JobName = Me.cboJob.ComboValue
    Me.DisplayOptions.Detailed = Me.chkDetailed.Checked
  End Sub

  Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Filling must come before ComboValue is set so that the stored job name can match an item.
    FillJob()
    Me.cboJob.ComboValue = Me.DisplayOptions.JobName
    Me.chkDetailed.Checked = Me.DisplayOptions.Detailed
  End Sub

  Private Sub FillJob()
    ' A UNION of the groups under EXPENCES and under CONSUMABLES, with Group_Name as both the
    ' shown text and the value.
    Common.BELMEVEL_Combo(cboJob, _
        SQLString.SelectGroup & SQL.DoubleQ(SQL.Group.EXPENCES) & _
        SQLString.UNION & SQLString.SelectGroup & SQL.DoubleQ(SQL.Group.CONSUMABLES), _
        "Group_Name", "Group_name", False)
  End Sub
End Class
