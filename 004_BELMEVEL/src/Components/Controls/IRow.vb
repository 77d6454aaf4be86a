' Declares what a row offers its owning MyList: drawing into a given rectangle, measuring its
' layout with a Graphics, focus and highlight state with events for focus changes, tab stops, and
' its height, position, visibility, tag and tooltip.
Namespace Components.Controls
    ''' <summary>
    ''' One row MyList lays out, draws, hit-tests and tabs through (BaseRow implements it).
    ''' </summary>
    Public Interface IRow
        Event GotFocus As EventHandler
        Event LostFocus As EventHandler
        Sub Draw(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal rect As Rectangle)
        Property HasFocus() As Boolean
        Property Height() As Integer
        Property Highlight() As Boolean
        Property ID() As String
        Property Owner() As UI.Controls.MyList
        Property TabStop() As Boolean
        Property Tag() As Object
        Property Tooltip() As String
        Property Top() As String
        Property Visible() As Boolean
        Sub CalculateLayout(ByVal g As Graphics)
        Function GetTabStopCount() As Integer
        Property TabStopIndex() As Integer
        Property MousePosition() As Point
    End Interface
End Namespace
