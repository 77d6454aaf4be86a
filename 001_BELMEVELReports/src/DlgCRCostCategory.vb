#Region "Imports"

Imports System.ComponentModel
Imports Syncfusion.Windows.Forms
Imports BELMEVEL.UI.Controls
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Parameters
Imports BELMEVEL.Common
Imports Syncfusion.Windows.Forms.Tools
Imports Landevel.UI

#End Region

''' <summary>
''' Summary description for DlgForm.
''' </summary>
<Serializable()> Public Class DlgCRCostCategory
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' Released in Dispose when not Nothing; an unset table is skipped there.
    ''' </summary>
    Private dtLedger As DataTable
    Public DisplayOptions As ParamCostCategory
    Private sWindowID As String

#Region "Constructor "

    ''' <summary>
    ''' prop must not be Nothing because its WindowID is read during construction. The tab flags
    ''' and strWindowID are passed to the base dialog.
    ''' </summary>
    Public Sub New(ByVal prop As ParamCostCategory, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Customized, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, strWindowID)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.DisplayOptions = prop
        ' Stored only; the ID reported to the engine is DisplayOptions.WindowID.
        Me.sWindowID = strWindowID
        Me.lblHeader.Text = MyBase.sAppName
        Me.ObjCustomized = Me
        ''set the object to be serialized for saving as xml
        Me.ObjReportObjectToSerialize = Me.DisplayOptions

        ' Placed after DisplayOptions is set, since the lookup uses the parameters' WindowID.
        InheritType = ClsReportCustomize.GetInheritType(Me.DisplayOptions.WindowID)

    End Sub

#End Region

#Region "IDlgCustomize Interface Implementation"

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub FillLedgerCombo()

    End Sub

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.ObjReportObjectToSerialize
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        ' The reported ID comes from the parameters, not from strWindowID, and the two are
        ' never compared.
        Return DisplayOptions.WindowID
    End Function

    'Description :- Updates all controls from the specified options
    'Accepts     :- Self reference to the source
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

    End Sub

    'Description :- Updates the specified options from all controls
    'Return      :- parameters instance in which data has to be returned 
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub
#End Region

    Public Sub FillCostCategory()
    End Sub

#Region " Combo End Key Preview "

    Private Sub FillCostCenter()

    End Sub

#End Region

End Class
