' Holds a cash-flow report's options; its AutoColGroup, AutoRepeat, ColumnID, TotalColumnID and
' ShowTotalColumn match IParamBalanceSheet's by name and type.
Option Strict Off
Option Explicit On
#Region "    IParamCashFlow     "
Public Interface IParamCashFlow

    Inherits IDisplayOptions
    Property ShowVertical() As Boolean
    Property ShowPercent() As Boolean
    Property ShowDetail() As Boolean
    Property AutoColGroup() As Integer
    Property AutoRepeat() As AutoRepeatStyle
    Property ColumnID() As String
    Property TotalColumnID() As Boolean
    Property ShowTotalColumn() As Boolean

End Interface

#End Region
