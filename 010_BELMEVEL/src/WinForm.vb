''' <summary>The main window's task panes: Getting Started and the help pane.</summary>
Friend Module WinForm
    ''' <summary>Shows or closes the Getting Started pane (the help window's contents).</summary>
    Friend Sub OpenForms(ByVal show As Boolean)
        Dim hf As HelpForm = CType(UI.MDIMain.DefInstance.IsFormOpen(GetType(HelpForm), show), HelpForm)
        If hf IsNot Nothing Then hf.ShowTOCForm(show)
    End Sub

    ''' <summary>Shows or closes the help task pane.</summary>
    Friend Sub OpenHelpTaskPane(ByVal show As Boolean)
        If show Then
            If HelpPane Is Nothing OrElse HelpPane.IsDisposed Then HelpPane = New UI.TaskPane.frmHelpDLG With {.MdiParent = UI.MDIMain.DefInstance, .Text = "Help"}
            HelpPane.Show()
        ElseIf HelpPane IsNot Nothing Then
            HelpPane.Close()
        End If
    End Sub
End Module
