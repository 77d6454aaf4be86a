Namespace Global.BELMEVEL.Common.UI
    ''' <summary>The tabbed main window's toolbar as the voucher screens set it.</summary>
    Public NotInheritable Class TabControl
        ''' <summary>Guess: disables the main window's toolbars while the screen is open; they come back when it closes.</summary>
        Public Shared Sub DisableToolBarButtons(ByVal frm As Form)
            Dim main As Form = If(frm.MdiParent, frm.Owner)
            If main Is Nothing Then Exit Sub
            Dim strips As New List(Of Control)
            For Each c As Control In main.Controls
                If TypeOf c Is ToolStrip AndAlso Not TypeOf c Is MenuStrip AndAlso c.Enabled Then strips.Add(c) : c.Enabled = False
            Next
            AddHandler frm.FormClosed, Sub(s, e) strips.ForEach(Sub(c) c.Enabled = True)
        End Sub
    End Class
End Namespace
