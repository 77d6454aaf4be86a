' Holds a balance-sheet report's options on top of IDisplayOptions: layout and detail flags, two
' Integer settings, an AutoRepeatStyle for repeating columns, and column choices identified by a
' String ColumnID.
Option Strict Off
Option Explicit On
#Region " IParamBalanceSheet "
Public Interface IParamBalanceSheet

    Inherits IDisplayOptions
    Property ShowPercent() As Boolean
    Property ShowVertical() As Boolean
    Property ShowDetailed() As Boolean
    Property PLAsLiability() As Boolean
    Property AutoColGroup() As Integer
    Property ValuationType() As Integer
    Property LiabilitiesAssets() As Boolean
    Property AutoRepeat() As AutoRepeatStyle
    Property ColumnID() As String
    Property TotalColumnID() As Boolean
    Property ShowTotalColumn() As Boolean

End Interface

#End Region
