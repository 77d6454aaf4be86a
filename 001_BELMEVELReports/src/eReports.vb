''' <summary>
''' Reports whose data a DataManager fetches (ReportBuilder.GetDataManager).
''' </summary>
Public Enum eReports
    StockAgeingAnalysis
End Enum
