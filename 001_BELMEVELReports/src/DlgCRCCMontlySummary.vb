' Lets the user pick a cost centre, a periodicity and four display flags for a monthly cost centre
' summary, held in a ParamCCMonthly. The constructor stores the options object and the calling
' window's ID. On Load, UpdateControls binds the cost centre list and copies each option into its
' control. GetObjectToSerialize copies the controls back through UpdateReportParameters before
' returning DisplayOptions, so the caller gets what is on screen at that moment.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports Syncfusion.Windows.Forms.Tools
Imports System.Drawing.Printing
Imports BELMEVEL
Imports BELMEVEL.UI.Controls
#End Region

#Region "Class Declaration"
<Serializable()> _
Public Class DlgCRCCMontlySummary
    Inherits BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog
#End Region

#Region "Variable Declaration"
    Dim dt As DataTable
    ''' <summary>
    ''' Set by the constructor, replaced by UpdateControls, and written from the controls by
    ''' UpdateReportParameters.
    ''' </summary>
    Public DisplayOptions As ParamCCMonthly
    Private sWindowID As String
#End Region

#Region "Constructor"
    Public Sub New(ByVal prop As ParamCCMonthly, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, _
     Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, _
     Optional ByVal eTab As eTabIndex = eTabIndex.eTab_Required, Optional ByVal iUserTabIndex As Integer = 0 _
     , Optional ByVal selectControl As Object = Nothing)
        ' The base dialog receives the tab choices first. Controls are filled on Load, not here,
        ' after InitializeComponent has created them.
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        DisplayOptions = prop
        Me.sWindowID = strWindowID
    End Sub

#End Region

#Region "Methods"
    Private Sub DlgCRCCMontlySummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateControls(DisplayOptions)
    End Sub

    ''' <summary>
    ''' Return object that need to be serialize by the caller
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        UpdateReportParameters()
        Return Me.DisplayOptions
    End Function

    ''' <summary>
    ''' Return the window id to identify the window that call this dialog
    ''' </summary>
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>
    ''' Update all the control(s) from object provided
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        ' CType throws InvalidCastException if prop is not a ParamCCMonthly. Nothing passes the
        ' cast, but the property reads below then fail.
        DisplayOptions = CType(prop, ParamCCMonthly)
        ' The list must be bound before SelectedValue is set on the next line; otherwise the
        ' stored cost centre has no item to match.
        FillCostCenter()
        Me.CboCostCentre.SelectedValue = DisplayOptions.CostCentre
        Me.cboPeriodicity.Text = DisplayOptions.Periodicity
        Me.chkAverage.Checked = DisplayOptions.ShowAverage
        Me.chkCloseBal.Checked = DisplayOptions.ShowClosingBalance
        Me.chkNettTrans.Checked = DisplayOptions.ShowNettTransaction
        Me.chkPercent.Checked = DisplayOptions.ShowPercentage
    End Sub


    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        With DisplayOptions
            ' SelectedValue comes from the Cost_centre column bound as the value member in
            ' FillCostCenter.
            .CostCentre = Me.CboCostCentre.SelectedValue
            .Periodicity = Me.cboPeriodicity.Text
            .ShowAverage = Me.chkAverage.Checked
            .ShowClosingBalance = Me.chkCloseBal.Checked
            .ShowNettTransaction = Me.chkNettTrans.Checked
            .ShowPercentage = Me.chkPercent.Checked

        End With
    End Sub


    ''' <summary>
    ''' Lists the cost centres (by name, the value the options keep).
    ''' </summary>
    Private Sub FillCostCenter()
        ' The data is fetched again on every UpdateControls call. This local hides the class field
        ' of the same name.
        Dim dt As DataTable = New DALCostCentre().GetBELMEVELCostCenterMaster()
        CboCostCentre.BindDataWithSelect(dt.DefaultView, "Cost_centre", "Cost_centre", True)
    End Sub

    Private Sub chkNettTrans_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

End Class
