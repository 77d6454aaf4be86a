Namespace Global.VSMSG
    ''' <summary>
    ''' The answer of a BELMEVELMessageBox; Yes is True and No is False, so callers may also use
    ''' the answer as a Boolean.
    ''' </summary>
    Public Enum vsDialogReturn
        VbYes = -1
        VbNo = 0
        VbOK = 1
        VbCancel = 2
    End Enum
End Namespace
