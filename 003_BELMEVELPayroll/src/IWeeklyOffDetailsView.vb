''' <summary>
''' The child list of WeeklyOffDetailsView rows under their owner.
''' </summary>
Public Interface IWeeklyOffDetailsView
    Inherits IBaseChildView
End Interface
