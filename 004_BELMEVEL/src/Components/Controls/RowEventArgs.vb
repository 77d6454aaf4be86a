Namespace Components.Controls
    ''' <summary>
    ''' The row an IRowCollection added, changed or removed.
    ''' </summary>
    Public Class RowEventArgs
        Inherits EventArgs

        Public ReadOnly Row As IRow

        Public Sub New(ByVal row As IRow)
            Me.Row = row
        End Sub
    End Class
End Namespace
