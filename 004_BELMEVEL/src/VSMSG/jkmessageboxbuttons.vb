Namespace Global.VSMSG
    ''' <summary>
    ''' The buttons a BELMEVELMessageBox offers.
    ''' </summary>
    Public Enum jkmessageboxbuttons
        OK
        OKCancel
        YesNo
        YesNoCancel
    End Enum
End Namespace
