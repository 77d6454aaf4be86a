''' <summary>Guess: the program's calendar, whose date is the working date of the dialogs (today).</summary>
Public Module TPLusObj
    Public ReadOnly Property CalendarDate As Date
        Get
            Return Today
        End Get
    End Property
End Module
