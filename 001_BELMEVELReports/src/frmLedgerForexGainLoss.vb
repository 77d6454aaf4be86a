' Holds the form, the data object and the option set for a ledger's forex gain and loss report.
' SetParam gives the form a ParamLedgerForexGainLoss, creating a default one if none exists.
' GetXML passes those options to a LedgerForexGainLossData and turns its FillXml result into a
' string. The grid columns are numbered by ECOL, which also sizes the merge-order array.
' GetWindowID and GetXML both read the options, so SetParam has to come first.
Imports BELMEVEL.Reports.Collection.LedgerForexGainLoss
Imports Extension.frmExtension
Imports GridExtensions.MyGrid
Imports Syncfusion.Windows.Forms.Grid

<BELMEVEL.ColorSchemeAttribute(ENUM_COLORSCHEME.OFFICE2007BLUE), Serializable()> Public Class frmLedgerForexGainLoss
    Inherits BaseReports
    Implements BELMEVEL.IReportForm, IWindowID
    ''' <summary>
    ''' Nothing until SetParam runs; GetWindowID and GetXML both read it.
    ''' </summary>
    Dim DisplayOptions As ParamLedgerForexGainLoss
    Dim startRow As Integer
    Dim reportData As BELMEVEL.Reports.Collection.LedgerForexGainLoss.Data

    Private Enum ECOL
        ''' <summary>
        ''' Grid columns start at 1, so index 0 is left unused by this enum. Value, the last member,
        ''' is 3.
        ''' </summary>
        Particulars = 1
        LedgerName
        Value
    End Enum


#Region " GetXML "
#End Region

#Region " Customize "

    Private Sub Customize()
    End Sub

#End Region

#Region " GRD_OnDetail "

    Dim iStartRow As Integer

    Private Sub InitialiseGrdDet()
    End Sub
#End Region

#Region " Form Events "

    Private Sub frmLedgerForexGainLoss_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SetHandler()
        ' The resize handler is attached here instead of through Handles, so it responds only to
        ' resizes after the form has loaded.
        AddHandler Resize, AddressOf frmLedgerForexGainLoss_Resize
    End Sub
    Private Sub frmLedgerForexGainLoss_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs)
    End Sub

#End Region

#Region " Methods of IReportForm "

    Public Sub RefreshReport(ByVal sender As Object)
        ' A refresh is a full rerun of UpdateReport.
        UpdateReport()
    End Sub

    Private Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.IReportForm.ShowCustomize

    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' A fixed prefix plus the option set's ID.
        Return "RA_BAL_SUMRY:" & DisplayOptions.OptionID
    End Function

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam
        ' A default option set is created when none was given, and the filename is then applied in
        ' either case.
        If DisplayOptions Is Nothing Then SetParam(New ParamLedgerForexGainLoss)
        DisplayOptions.SetValue_Filename(fileName)
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        'set local
        DisplayOptions = CType(Options, ParamLedgerForexGainLoss)
        'set form 
        Me.Text = DisplayOptions.ReportName
    End Sub

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit
    End Sub

    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
    End Sub

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
    End Function

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
        ' ECOL.Value is 3, so the array has indices 0 to 3, all False by default. Index 0 matches
        ' no ECOL column.
        Dim bMergeOrder(ECOL.Value) As Boolean
        'return false for specific Grid columns to be merged 
        bMergeOrder(ECOL.Particulars) = False
        Return bMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Dim Grids(0) As Syncfusion.Windows.Forms.Grid.GridControl
        Grids(0) = grd
        Return Grids
    End Function

#End Region

#Region " Local Form Events "

    Private Sub frmLedgerForexGainLoss_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub
#End Region

#Region " XML "

    Protected Overrides Function GetXML() As String
        ' A new data object is built on each call and given the form's current options.
        Dim oData As New LedgerForexGainLossData
        oData.Options = DisplayOptions
        Dim xmlData As BELMEVEL.Reports.Collection.LedgerForexGainLoss.Data = oData.FillXml()
        ' The null-conditional returns Nothing instead of throwing when FillXml gives no data.
        Return xmlData?.ToString()
    End Function

#End Region

End Class

<Serializable()> _
Public Class LedgerForexGainLossData
    Implements IReportData

    ''' <summary>
    ''' Typed store behind the Object-typed Options property.
    ''' </summary>
    Private DisplayOptions As ParamLedgerForexGainLoss

    Public Function GetData() As Object Implements IReportData.GetData
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' CType throws when the value cannot be converted to ParamLedgerForexGainLoss, so only
            ' that option type can be set.
            DisplayOptions = CType(Value, ParamLedgerForexGainLoss)
        End Set
    End Property


    Public Function FillXml() As BELMEVEL.Reports.Collection.LedgerForexGainLoss.Data
    End Function

End Class

<Serializable()> _
Public Class ParamLedgerForexGainLoss
    Inherits ReportOptionsBase
    Implements IParamLedgerForexGainLoss

    ''' <summary>
    ''' Backing field for LedgerID, 0 until it is set.
    ''' </summary>
    Dim mLedgerID As Integer

    Public Property LedgerID() As Integer Implements IParamLedgerForexGainLoss.LedgerID
        Get
            Return mLedgerID
        End Get
        Set(ByVal Value As Integer)
            mLedgerID = Value
        End Set
    End Property


    Public Overrides Sub Reset()
        ' Adds nothing to the base reset.
        MyBase.Reset()
    End Sub
    Public Property OptionID As Object
    Public Property ReportName As String
End Class
