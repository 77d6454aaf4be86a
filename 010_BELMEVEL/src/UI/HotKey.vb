Namespace UI
    ''' <summary>
    ''' A key with its modifiers that a HotKeyForm listens for; Tag tells the form's handler which
    ''' command the key stands for.
    ''' </summary>
    Public Class HotKey
        Public ReadOnly Key As Keys
        Public ReadOnly Alt As Boolean
        Public ReadOnly Control As Boolean
        Public ReadOnly Shift As Boolean
        Public Enabled As Boolean
        Public Tag As Object

        Public Sub New(ByVal key As Keys, ByVal alt As Boolean, ByVal control As Boolean, ByVal shift As Boolean, ByVal enabled As Boolean)
            Me.Key = key
            Me.Alt = alt
            Me.Control = control
            Me.Shift = shift
            Me.Enabled = enabled
        End Sub

        ''' <summary>The key data (key and modifiers) this hot key matches.</summary>
        Public ReadOnly Property KeyData() As Keys
            Get
                Return Key Or If(Alt, Keys.Alt, Keys.None) Or If(Control, Keys.Control, Keys.None) Or If(Shift, Keys.Shift, Keys.None)
            End Get
        End Property
    End Class
End Namespace
