Namespace Components.Controls
    ''' <summary>
    ''' The row whose link was clicked in a MyList.
    ''' </summary>
    Public Class RowClickedEventArgs
        Inherits EventArgs

        Public ReadOnly Row As IRow

        Public Sub New(ByVal row As IRow)
            Me.Row = row
        End Sub
    End Class
End Namespace
