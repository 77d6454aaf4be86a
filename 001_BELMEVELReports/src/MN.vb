''' <summary>
''' Opens a voucher from a report in the program's voucher window. The program (010) owns that
''' window, so the call goes to its main window, late bound through App.MainForm, as the reports
''' reach the main window elsewhere. Guess: the main window has CallTransaction(type, voucher, tab).
''' </summary>
Public Module MN
    Public Sub CallTransaction(ByVal vchTypeID As Integer, ByVal transaction As TransactionData, ByVal tabIndex As eTabIndex)
        If App.MainForm Is Nothing Then Return
        App.MainForm.CallTransaction(vchTypeID, transaction, tabIndex)
    End Sub
End Module
