Namespace Global.UtilityLibrary
    ''' <summary>
    ''' What the screens adapt to the runtime they run on.
    ''' </summary>
    Public NotInheritable Class LookAndFeel
        Private Sub New()
        End Sub

        ''' <summary>True when the program runs under Mono.</summary>
        Public Shared ReadOnly Property IsRunningOnMono() As Boolean
            Get
                Return Type.GetType("Mono.Runtime") IsNot Nothing
            End Get
        End Property
    End Class
End Namespace
