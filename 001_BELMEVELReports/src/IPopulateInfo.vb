''' <summary>
''' What fills a report options dialog's lists.
''' </summary>
Public Interface IPopulateInfo
End Interface
