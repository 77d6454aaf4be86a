Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' The employee record of the user logged in. Guess: users are not employees here, so its ID
    ''' is 0 (no employee class).
    ''' </summary>
    Public Module LoggedInEmployee
        Public ReadOnly Property ID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Module
End Namespace
