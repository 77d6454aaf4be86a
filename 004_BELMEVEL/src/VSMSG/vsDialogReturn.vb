Namespace Global.VSMSG
    ''' <summary>
    ''' The button a BELMEVELMessageBox was closed with. Yes is True (-1) and No False (0), so the
    ''' answer also reads as a Boolean.
    ''' </summary>
    Public Enum vsDialogReturn
        VbNo = 0
        VbYes = -1
        VbOK = 1
        VbCancel = 2
    End Enum
End Namespace
