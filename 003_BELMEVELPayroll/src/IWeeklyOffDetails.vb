' Child row of a weekly off: the weekday, whether it is an alternate off, and which week it
' starts.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Interface IWeeklyOffDetails
    Inherits IBaseChildEntity

#Region " Properties "

    Property WeekDay() As DayOfWeek
    Property IsAlternateOff() As Boolean
    Property StartWeek() As Enums.eWeeklyOffStartWeek
    ReadOnly Property View() As IWeeklyOffDetailsView

#End Region

End Interface
