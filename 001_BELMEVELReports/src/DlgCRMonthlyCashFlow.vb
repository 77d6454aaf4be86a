''' <summary>
''' Lets the user choose the periodicity and the average option for the monthly cash flow report,
''' kept in a ParamMonthlyCashFlow. Load turns the Periodicity value into combo text and
''' UpdateReportParameters turns the text back, with Yearly shown as "None". Both map the same way
''' in opposite directions, so saving an unchanged dialog keeps the stored value.
''' </summary>
<System.Serializable()> _
Public Class DlgCRMonthlyCashFlow
  Inherits BaseDlgReportCustomize
  Implements IReportCustomizeDialog

  Public DisplayOptions As ParamMonthlyCashFlow
  Private sWindowID As String
  Public Sub New(ByVal prop As ParamMonthlyCashFlow, _
      ByVal strWindowID As String, _
      Optional ByVal bFontTab As Boolean = True, _
      Optional ByVal bChartTab As Boolean = True, _
      Optional ByVal bDateTab As Boolean = True, _
      Optional ByVal eTab As eTabIndex = eTabIndex.Appearance, _
      Optional ByVal iUserTabIndex As Integer = 0, _
      Optional ByVal selectControl As Object = Nothing)

    ' The base dialog gets the same parameter object and window id; the tab flags, start tab and
    ' selected control go only to it.
    MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    DisplayOptions = prop
    sWindowID = strWindowID
    ' Add any initialization after the InitializeComponent() call.
    Me.TabControlExt2.TabPages.Insert(0, Me.TabPageTitle)
    Me.TabControlExt2.TabPages.Insert(1, Me.TabPageFont)
    Me.TabControlExt2.TabPages.Insert(2, Me.TabPageChart)
  End Sub

  Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Yearly is shown as "None" and every other value by its enum name, for example
    ' Periodicity.Quarterly shows "Quarterly".
    Me.cboPeriodicity.ComboValue = If(Me.DisplayOptions.Periodicity = Periodicity.Yearly, "None", Me.DisplayOptions.Periodicity.ToString())
    Me.chkAverage.Checked = Me.DisplayOptions.chkAverage
  End Sub
  Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
    Return Me.DisplayOptions
  End Function
  Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
    Return Me.sWindowID
  End Function

  Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
    Me.DisplayOptions = CType(prop, ParamMonthlyCashFlow)
  End Sub
  ''' <summary>
  ''' Any text other than "Quarterly" or "Monthly", including an empty one, becomes Yearly, so
  ''' "None" maps back to Yearly.
  ''' </summary>
  Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters

    ' The combo text, one of "None" (the whole period), "Monthly" or "Quarterly" from the designer list.
    Me.DisplayOptions.Periodicity = If(Me.cboPeriodicity.ComboValue = "Quarterly", Periodicity.Quarterly, If(Me.cboPeriodicity.ComboValue = "Monthly", Periodicity.Monthly, Periodicity.Yearly))
    Me.DisplayOptions.chkAverage = Me.chkAverage.Checked

  End Sub
End Class
