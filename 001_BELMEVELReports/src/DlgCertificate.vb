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
''' <summary>
''' Options dialog for tax-deduction certificates, built over a ParamCertificates and the id of the
''' calling report window.
''' </summary>
<Serializable()> _
Public Class DlgCertificate
    Inherits BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog
#End Region

#Region "Variable Declaration"
    Private dtLedger As DataTable
    Public DisplayOptions As ParamCertificates
    Private sWindowID As String
#End Region

#Region "Constructor"
    Public Sub New(ByVal prop As ParamCertificates, ByVal strWindowID As String, _
     Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, _
     Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.eTab_Required, _
     Optional ByVal iUserTabIndex As Integer = 0 _
     , Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        DisplayOptions = prop
        ' Returned unchanged by GetReportWindowID so the caller can match this dialog to its
        ' report window.
        Me.sWindowID = strWindowID
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Return object that need to be serialize by the caller
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' Runs UpdateReportParameters first, like the other dialogs, so anything it writes reaches
        ' the caller in the returned object.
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
        ' Filling the combos here runs FillPartyCombo, then FillPartyComboOLD, then FillTDSType,
        ' in that order.
        FillPartyCombo()
    End Sub

    ''' <summary>
    ''' Update the report parameters object
    ''' </summary>
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

    End Sub

    Private Sub FillPartyCombo()
        FillPartyComboOLD()
    End Sub

    Private Sub FillPartyComboOLD()
        FillTDSType()
    End Sub

    Private Sub FillTDSType()

    End Sub

    Private Sub DlgCertificate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
#End Region

End Class
