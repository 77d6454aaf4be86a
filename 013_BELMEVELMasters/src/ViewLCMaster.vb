''' <summary>
''' The letter of credit the LC screens show now: its key (ID, 0 for a new one) and the indent item
''' rows the indent screen hands back (dtLCDt, tblLCMasterDetail columns).
''' </summary>
Public Module ViewLCMaster
    Public ID As Integer
    Public dtLCDt As DataTable
End Module
