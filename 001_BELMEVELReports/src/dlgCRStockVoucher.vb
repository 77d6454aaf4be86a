' Lets the user choose a stock item and whether inward, outward or both kinds of entries appear,
' and moves those choices between a ParamStockVoucher object and the dialog's controls. The
' constructor stores the parameter object and window ID. UpdateControls loads an object into the
' combo and check boxes. UpdateReportParameters writes the controls back into that same object,
' which GetObjectToSerialize then returns. UpdateControls must run first, because it fills the
' stock item combo that UpdateReportParameters reads.
#Region "Imports"

Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms
Imports BELMEVEL.UI.UtilFunctions
Imports BELMEVEL.Transaction
Imports log4net
Imports BELMEVEL.Utility
Imports BELMEVEL.UI.Utility
Imports BELMEVEL.Utility.XmlDOMUtils
Imports BELMEVEL.UI.Controls
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Data.PivotGrid
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports Syncfusion.Grid
Imports Landevel.UI

#End Region

<Serializable()> _
Partial Public Class DlgCRStockVoucher
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' Parameter object that both directions share. UpdateControls replaces it with the object it
    ''' is given, so later writes change the caller's instance.
    ''' </summary>
    Public DisplayOptions As ParamStockVoucher
    ''' <summary>
    ''' Identifier passed in by the caller and only handed back by GetReportWindowID.
    ''' </summary>
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamStockVoucher, ByVal strWindowID As String, _
                   Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, _
                   Optional ByVal bDateTab As Boolean = True, _
                   Optional ByVal eTab As BELMEVEL.eTabIndex = BELMEVEL.eTabIndex.Auto, _
                   Optional ByVal iUserTabIndex As Integer = 0, _
                   Optional ByVal selectControl As Object = Nothing)

        ' The base class receives the tab flags before the controls exist. The parameters are
        ' stored before InitializeComponent runs.
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        Me.DisplayOptions = prop
        Me.sWindowID = strWindowID
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Controls and Events"

    ''' <summary>
    ''' Each checkbox shows the inverse of the opposite "only" flag. For example, OnlyInwardEntries
    ''' = True unticks Show Good Outwards, while Show Good Inwards stays ticked unless
    ''' OnlyOutwardEntries is also set.
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        Try

            Dim stockvoucher_params As ParamStockVoucher = CType(prop, ParamStockVoucher)
            DisplayOptions = stockvoucher_params
            ' The combo is refilled before the ID is selected, so the stored StockItemID can match
            ' an entry.
            ReportsCore.modDeclare.FillStockItemCombo(cboStockItemName)
            cboStockItemName.ItemDataLong = stockvoucher_params.StockItemID
            chkShowGoodInwards.Checked = Not stockvoucher_params.OnlyOutwardEntries
            chkShowGoodOutwards.Checked = Not stockvoucher_params.OnlyInwardEntries

        Catch ex As Exception
            ' Errors are only written to the console, so controls set before the failure keep
            ' their new values.
            Console.WriteLine("DBG " & ex.ToString())
        End Try

    End Sub

    ''' <summary>The chosen stock item, and inward or outward entries only when the other is unticked.</summary>
    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        Try
            ' A zero ItemDataLong means nothing is selected. In that case the previous StockItemID
            ' is kept rather than cleared.
            If cboStockItemName.ItemDataLong <> 0 Then DisplayOptions.StockItemID = cboStockItemName.ItemDataLong
            ' Trace: with both boxes ticked, both flags become False. With only Inwards ticked,
            ' OnlyInwardEntries becomes True and OnlyOutwardEntries becomes False. With neither
            ' ticked, both become True.
            DisplayOptions.OnlyInwardEntries = Not chkShowGoodOutwards.Checked
            DisplayOptions.OnlyOutwardEntries = Not chkShowGoodInwards.Checked
        Catch

        End Try
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim populate As IPopulateInfo
        populate = New PopulateInfoUI
    End Sub
    Public Function GetObjectToSerialize() As Object
        ' Returns the same instance that UpdateReportParameters has updated in place.
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String
        Return sWindowID
    End Function



#End Region

    Private Sub FillComboVoucherType()

        Dim obj As New PopulateInfoUI

    End Sub


    Private Sub chkShowGoodInwards_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim cb As XpCheckBox = CType(eventSender, XpCheckBox)
    End Sub

    Private Sub chkShowGoodOutwards_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim cb As XpCheckBox = CType(eventSender, XpCheckBox)
    End Sub

    Private Sub chkShowClosingBalance_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim cb As XpCheckBox = CType(eventSender, XpCheckBox)
    End Sub

    Private Sub chkShowQty_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim cb As XpCheckBox = CType(eventSender, XpCheckBox)
    End Sub


    Private Sub chkShowRates_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim cb As XpCheckBox = CType(eventSender, XpCheckBox)
    End Sub


    Private Sub chkShowValues_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
        Dim cb As XpCheckBox = CType(eventSender, XpCheckBox)
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged

    End Sub
End Class
