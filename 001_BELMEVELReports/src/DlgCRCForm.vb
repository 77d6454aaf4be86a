#Region "Imports"
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms
Imports BELMEVEL.UI.Controls
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Parameters
Imports BELMEVEL.Common
Imports Syncfusion.Windows.Forms.Tools
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Landevel.UI

#End Region

''' <summary>
''' Summary description for DlgForm.
''' </summary>
<Serializable()> Public Class DlgCRCForm
    Implements IReportCustomizeDialog

#Region "Members Varibles"

    ''' <summary>
    ''' Dispose only disposes this table when it is not Nothing, so leaving it unset is allowed.
    ''' </summary>
    Private dtLedger As DataTable

#End Region

    Public DisplayOptions As ParamDayBook
    Private sWindowID As String

#Region " Constructor "

    ''' <summary>
    ''' prop must not be Nothing: its WindowID is read below and again in GetReportWindowID. The
    ''' tab flags and strWindowID go to the base dialog.
    ''' </summary>
    Public Sub New(ByVal prop As ParamDayBook, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Customized, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, strWindowID)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.DisplayOptions = prop
        ' Kept apart from the parameters; the ID given to the report engine comes from
        ' DisplayOptions.WindowID, and nothing here keeps the two equal.
        Me.sWindowID = strWindowID
        Me.lblHeader.Text = MyBase.sAppName
        Me.ObjCustomized = Me
        ''set the object to be serialized for saving as xml
        Me.ObjReportObjectToSerialize = Me.DisplayOptions

        ' Must follow the DisplayOptions assignment, because it reads the parameters'
        ' WindowID.
        InheritType = ClsReportCustomize.GetInheritType(Me.DisplayOptions.WindowID)

    End Sub
#End Region

#Region " IDlgCustomize Interface Implementation"

    ''' <summary>
    ''' The reportengine could call function to get the object to be serialized
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' Returns the parameters that the constructor marked for saving as XML.
        Return Me.ObjReportObjectToSerialize
    End Function

    ''' <summary>
    ''' Used to get the window ID of the report
    ''' </summary>
    ''' <returns>return the window ID of the report</returns>
    ''' <remarks></remarks>
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return DisplayOptions.WindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

    End Sub

    Private Sub DlgCRCForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FillLedgerCombo()

    End Sub

#End Region

End Class
