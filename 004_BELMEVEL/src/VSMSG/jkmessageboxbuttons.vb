Namespace Global.VSMSG
    ''' <summary>The buttons a BELMEVELMessageBox shows.</summary>
    Public Enum jkmessageboxbuttons
        OK = 0
        OKCancel = 1
        YesNo = 4
    End Enum
End Namespace
