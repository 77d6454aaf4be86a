Imports System.Runtime.CompilerServices

''' <summary>Caption helpers of the screens' labels.</summary>
Public Module LabelExtensions
    ''' <summary>Sets the caption and widens or narrows the label to fit it.</summary>
    <Extension()> Public Sub ChangeTextAndAdjustWidth(ByVal lbl As Label, ByVal text As String)
        lbl.Text = text
        lbl.Width = TextRenderer.MeasureText(text, lbl.Font).Width + lbl.Padding.Horizontal
    End Sub
End Module
