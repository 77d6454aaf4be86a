''' <summary>
''' A gallery entry that shows its report and gives its section and display names.
''' </summary>
Public Interface IReportsGalleryItem
    Sub ShowReport()
    ReadOnly Property GetReportSectionName() As String
    ReadOnly Property GetReportDisplayName() As String
End Interface
