Namespace Global.BELMEVEL

    ''' <summary>
    ''' The set of windows open in the main window's tabs. Each window is registered under its
    ''' own Name, so the entry of a window is the window itself.
    ''' </summary>
    Public Class MainTabSet

        Public ReadOnly Property Windows(ByVal window As Form) As Form
            Get
                Return window
            End Get
        End Property

    End Class

End Namespace
