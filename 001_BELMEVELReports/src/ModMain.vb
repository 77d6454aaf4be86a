''' <summary>
''' Opens a voucher from a report by its posting id. The program (010) owns the voucher windows, so
''' the call goes late bound to its main window (App.MainForm), as the reports reach it elsewhere.
''' Guess: the main window has LoadAndShowVoucher(postingID).
''' </summary>
Public Module ModMain
    Public Sub LoadAndShowVoucher(ByVal postingID As Integer)
        If App.MainForm Is Nothing Then Return
        App.MainForm.LoadAndShowVoucher(postingID)
    End Sub
End Module
