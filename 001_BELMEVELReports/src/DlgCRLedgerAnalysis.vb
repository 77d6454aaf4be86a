''' <summary>
''' The ledger analysis's options dialog (F12, ParamLedgerAnalysis): the ledger whose items it shows, whether purchases
''' and sales are shown and their quantity, rate and value; the period on the base's date tab.
''' </summary>
Public Class DlgCRLedgerAnalysis
    Inherits BaseDlgReportCustomize

    Friend cboLedger As New BELMEVEL.UI.Controls.AutoCompleteCombo With {.Location = New Point(8, 8), .Width = 260}
    Friend chkShowPurchases As New CheckBox With {.Text = "Show purchases", .Location = New Point(8, 40), .AutoSize = True}
    Friend chkShowSales As New CheckBox With {.Text = "Show sales", .Location = New Point(8, 64), .AutoSize = True}
    Friend chkShowQty As New CheckBox With {.Text = "Show quantity", .Location = New Point(8, 88), .AutoSize = True}
    Friend chkShowRate As New CheckBox With {.Text = "Show rate", .Location = New Point(8, 112), .AutoSize = True}
    Friend chkShowValue As New CheckBox With {.Text = "Show value", .Location = New Point(8, 136), .AutoSize = True}

    Public Sub New(ByVal prop As ParamLedgerAnalysis, Optional ByVal strWindowID As String = "")
        MyBase.New(prop, strWindowID, False, False, True, eTabIndex.DateTab, 0)
        Text = "Ledger Analysis"
        Controls.AddRange(New Control() {cboLedger, chkShowPurchases, chkShowSales, chkShowQty, chkShowRate, chkShowValue})
    End Sub

    ''' <summary>Lists the ledgers with the options' one selected, and ticks the options' parts.</summary>
    Public Overrides Sub UpdateControls(ByVal prop As Object)
        MyBase.UpdateControls(prop)
        Dim options As ParamLedgerAnalysis = CType(prop, ParamLedgerAnalysis)
        cboLedger.PopulateFromDataTable(New DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER ORDER BY Name"), "ID", "Name")
        cboLedger.ItemDataLong = options.LedgerID
        chkShowPurchases.Checked = options.ShowPurchases
        chkShowSales.Checked = options.ShowSales
        chkShowQty.Checked = options.ShowQty
        chkShowRate.Checked = options.ShowRate
        chkShowValue.Checked = options.ShowValue
    End Sub

    Public Overrides Sub UpdateReportParameters()
        Dim options As ParamLedgerAnalysis = CType(prop, ParamLedgerAnalysis)
        If cboLedger.ItemDataLong <> 0 Then options.LedgerID = cboLedger.ItemDataLong
        options.ShowPurchases = chkShowPurchases.Checked
        options.ShowSales = chkShowSales.Checked
        options.ShowQty = chkShowQty.Checked
        options.ShowRate = chkShowRate.Checked
        options.ShowValue = chkShowValue.Checked
    End Sub
End Class
