''' <summary>
''' Two string fields, STATDirect and STATName, for one statistics account entry.
''' </summary>
Public Interface IStatisticsAccount
#Region "Properties"
    Property STATDirect() As String
    Property STATName() As String
#End Region
End Interface
