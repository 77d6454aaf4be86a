''' <summary>
''' The transfer analysis's options dialog (F12, ParamTransferAnalysis): the stock or manufacturing journal type whose
''' transfers it shows, whether production and consumption are shown and their quantity, rate and value; the period on
''' the base's date tab.
''' </summary>
Public Class DlgCRTransferAnalysis
    Inherits BaseDlgReportCustomize

    Friend cboJournal As New BELMEVEL.UI.Controls.AutoCompleteCombo With {.Location = New Point(8, 8), .Width = 260}
    Friend chkShowProduction As New CheckBox With {.Text = "Show production", .Location = New Point(8, 40), .AutoSize = True}
    Friend chkShowConsumption As New CheckBox With {.Text = "Show consumption", .Location = New Point(8, 64), .AutoSize = True}
    Friend chkShowQty As New CheckBox With {.Text = "Show quantity", .Location = New Point(8, 88), .AutoSize = True}
    Friend chkShowRate As New CheckBox With {.Text = "Show rate", .Location = New Point(8, 112), .AutoSize = True}
    Friend chkShowValue As New CheckBox With {.Text = "Show value", .Location = New Point(8, 136), .AutoSize = True}

    Public Sub New(ByVal prop As ParamTransferAnalysis, Optional ByVal strWindowID As String = "")
        MyBase.New(prop, strWindowID, False, False, True, eTabIndex.DateTab, 0)
        Text = "Transfer Analysis"
        Controls.AddRange(New Control() {cboJournal, chkShowProduction, chkShowConsumption, chkShowQty, chkShowRate, chkShowValue})
    End Sub

    ''' <summary>Lists the stock and manufacturing journal types with the options' one selected, and ticks the options' parts.</summary>
    Public Overrides Sub UpdateControls(ByVal prop As Object)
        MyBase.UpdateControls(prop)
        Dim options As ParamTransferAnalysis = CType(prop, ParamTransferAnalysis)
        cboJournal.PopulateFromDataTable(New DBMisc().GetDataTableSQL("SELECT VoucherType_Id AS ID, Name FROM VoucherType WHERE TypeOfVoucher IN (23, 26) ORDER BY Name"), "ID", "Name")
        cboJournal.ItemDataLong = options.JournalID
        chkShowProduction.Checked = options.ShowProduction
        chkShowConsumption.Checked = options.ShowConsumption
        chkShowQty.Checked = options.ShowQty
        chkShowRate.Checked = options.ShowRate
        chkShowValue.Checked = options.ShowValue
    End Sub

    Public Overrides Sub UpdateReportParameters()
        Dim options As ParamTransferAnalysis = CType(prop, ParamTransferAnalysis)
        If cboJournal.ItemDataLong <> 0 Then options.JournalID = cboJournal.ItemDataLong
        options.ShowProduction = chkShowProduction.Checked
        options.ShowConsumption = chkShowConsumption.Checked
        options.ShowQty = chkShowQty.Checked
        options.ShowRate = chkShowRate.Checked
        options.ShowValue = chkShowValue.Checked
    End Sub
End Class
