''' <summary>
''' The main-menu items a report window switches on or off while it is active (menu, item index),
''' and the toolbar it shows again. Guess from frmItemMovementAnalysis, the only caller.
''' </summary>
Public Class FormMenu
    Private ReadOnly mStates As New Dictionary(Of String, Boolean)

    ''' <summary>Records whether item index of menu is enabled for this window.</summary>
    Public Sub SetEnabled(ByVal menu As eMenuBar, ByVal index As Integer, ByVal enabled As Boolean)
        mStates(menu.ToString() & "." & index) = enabled
    End Sub

    ''' <summary>Whether item index of menu is enabled for this window (False until set).</summary>
    Public Function IsEnabled(ByVal menu As eMenuBar, ByVal index As Integer) As Boolean
        Dim v As Boolean
        Return mStates.TryGetValue(menu.ToString() & "." & index, v) AndAlso v
    End Function

    ''' <summary>Shows the main window's toolbars again (a report may have hidden them).</summary>
    Public Sub RestoreToolbar()
        Dim main As Form = TryCast(App.MainForm, Form)
        If main Is Nothing Then Return
        For Each c As Control In main.Controls
            If TypeOf c Is ToolStrip AndAlso Not TypeOf c Is MenuStrip AndAlso Not TypeOf c Is StatusStrip Then c.Visible = True
        Next
    End Sub
End Class
