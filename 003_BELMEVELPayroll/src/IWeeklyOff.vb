' Contract for a weekly-off master. It has one flag per weekday and a name, plus child rows made
' by CreateWeeklyOffDetailsRow and kept in WeeklyOffDetails. Each child row sets a weekday,
' whether it is an alternate off, and its starting week.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Interface IWeeklyOff
    Inherits IBaseMasterEntity


#Region " Properties "

    Property Name() As String

#Region "Weekly off weekdays"
    Property Sunday() As Boolean
    Property Monday() As Boolean
    Property Tuesday() As Boolean
    Property Wednesday() As Boolean
    Property Thursday() As Boolean
    Property Friday() As Boolean
    Property Saturday() As Boolean
#End Region
    ReadOnly Property RemoteID() As String

    ReadOnly Property View() As IWeeklyOffView

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)
    Function CreateWeeklyOffDetailsRow() As IWeeklyOffDetails
    ReadOnly Property WeeklyOffDetails() As IWeeklyOffDetailsView

#End Region

End Interface
