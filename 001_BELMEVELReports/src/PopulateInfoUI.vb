''' <summary>
''' Fills a report options dialog's lists from the company's data (IPopulateInfo).
''' </summary>
Public Class PopulateInfoUI
    Implements IPopulateInfo
End Class
