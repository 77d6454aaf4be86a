' Dialog that lets the user pick one stock item for the excise stock register report and hands its
' parameter object back to the report framework through the IReportCustomizeDialog members. The
' constructor keeps the parameter object and window ID and passes the tab flags to the base
' constructor; loading the form fills the combo from T_STOCKITEM. UpdateReportParameters writes
' the chosen item's ID into that parameter object, which GetObjectToSerialize then returns.
' UpdateControls only swaps in a new parameter object and does not move the combo's selection.
Imports BELMEVEL.UI.Controls
<System.Serializable()> _
Public Class DlgCRExciseStockRegister
    Implements IReportCustomizeDialog

    Public DisplayOptions As ParamExciseStockRegister
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamExciseStockRegister, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As BELMEVEL.eTabIndex = eTabIndex.ePageLayout, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        DisplayOptions = prop
        sWindowID = strWindowID
        ' When no control is passed in, the dialog itself becomes the selected control.
        If Not selectControl Is Nothing Then
            Me.SelectControl = selectControl
        Else
            Me.SelectControl = Me
        End If
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillStockItemCombo()
        EnableThemesOnFileDialog(Me)
    End Sub

#Region "Methods to implement the interface"


    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions
    End Function
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        ' CType throws if prop is not a ParamExciseStockRegister.
        DisplayOptions = CType(prop, ParamExciseStockRegister)
    End Sub

    ''' <summary>The stock item chosen.</summary>
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        ' With nothing selected, StockItemID keeps whatever value it already had; CInt expects a
        ' numeric StockItemID value from the bound table.
        If cboStockItem.SelectedValue IsNot Nothing Then DisplayOptions.StockItemID = CInt(cboStockItem.SelectedValue)
    End Sub


#End Region

    Private Sub FillStockItemCombo()
        Dim sSql As String = "SELECT StockItemID ,ItemName FROM T_STOCKITEM"

        With cboStockItem
            ' Every row of T_STOCKITEM is listed, unfiltered; Tables(0) is the first table of the
            ' returned DataSet.
            .DataSource = TPLUSPLUS.DB.FillDataSet(sSql).Tables(0)
            .ValueMember = "StockItemID"
            .DisplayMember = "ItemName"
        End With


    End Sub


End Class
