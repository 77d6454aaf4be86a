' Lets the user switch six display flags on or off for a category analysis report, held in a
' ParamCategoryAnalysis. The constructor stores the options object and the calling window's ID,
' and the Load handler fills the checkboxes through UpdateControls. GetObjectToSerialize first
' runs UpdateReportParameters, which copies each checkbox back into its matching Show flag, then
' returns that same object. Each flag maps to one checkbox in both directions, so a new option
' must be added to both UpdateControls and UpdateReportParameters.
#Region "Imports"
Imports System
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
Public Class DlgCRCategoryAnalysis
    Inherits BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog
#End Region

#Region "Variable Declaration"
    ''' <summary>
    ''' Held from construction onward. It is both the source for the checkboxes and the target of
    ''' UpdateReportParameters.
    ''' </summary>
    Public DisplayOptions As ParamCategoryAnalysis
    ''' <summary>
    ''' Returned unchanged by GetReportWindowID.
    ''' </summary>
    Private sWindowID As String

#End Region

#Region "Constructor"
    Public Sub New(ByVal prop As ParamCategoryAnalysis, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.eTab_Required, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        ' Tab choices go to the base dialog. Checkbox state is set later, on Load.
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        DisplayOptions = prop
        Me.sWindowID = strWindowID
    End Sub

#End Region

#Region "Methods"

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs after InitializeComponent, so the checkboxes exist when UpdateControls writes to
        ' them.
        UpdateControls(DisplayOptions)
    End Sub


    ''' <summary>
    ''' Return object that need to be serialize by the caller
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' Without this call, the returned object would still hold the flags as they were at load,
        ' not the user's changes.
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

        ' Reads the DisplayOptions field, not the prop argument, so the checkboxes show the object
        ' the constructor stored.
        Me.chkShowDetailed.Checked = DisplayOptions.ShowDetailed
        Me.chkShowInwards.Checked = DisplayOptions.ShowInwards
        Me.chkShowOutwards.Checked = DisplayOptions.ShowOutwards
        Me.chkShowQuantities.Checked = DisplayOptions.ShowQuantities
        Me.chkShowRates.Checked = DisplayOptions.ShowRates
        Me.chkShowValues.Checked = DisplayOptions.ShowValues


    End Sub

    ''' <summary>
    ''' Update the report parameters object
    ''' </summary>
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        With DisplayOptions
            ' Each assignment mirrors one line of UpdateControls, making a load followed by an
            ' immediate save leave every flag unchanged.
            .ShowDetailed = Me.chkShowDetailed.Checked
            .ShowInwards = Me.chkShowInwards.Checked
            .ShowOutwards = Me.chkShowOutwards.Checked
            .ShowQuantities = Me.chkShowQuantities.Checked
            .ShowRates = Me.chkShowRates.Checked
            .ShowValues = Me.chkShowValues.Checked

        End With

    End Sub

    Private Sub FillGroupCombo()

    End Sub
    Private Sub chkShowInwards_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkShowOutwards_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkShowQuantities_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub chkShowRates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub chkShowValues_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region

End Class
