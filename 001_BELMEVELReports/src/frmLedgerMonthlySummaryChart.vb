''' <summary>
''' Chart form. Its base class, frmChartBase, and its layout come from the designer partial.
''' </summary>
Friend Class frmLedgerMonthlySummaryChart

End Class
