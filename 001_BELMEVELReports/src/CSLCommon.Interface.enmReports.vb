Namespace Global.CSLCommon.Interface
    ''' <summary>
    ''' The reports the customizer knows by name (AccountingStandardInput.ReportName). Guess from
    ''' frmFormReconcilation, the only caller.
    ''' </summary>
    Public Enum enmReports
        FINANCIALREPQTYACC
    End Enum
End Namespace
