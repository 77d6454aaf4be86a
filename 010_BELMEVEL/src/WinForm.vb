''' <summary>The main window's task panes: Getting Started and the help pane.</summary>
Friend Module WinForm
    ''' <summary>Shows or closes the Getting Started pane (the help window's contents).</summary>
    Friend Sub OpenForms(ByVal show As Boolean)
        Dim hf As HelpForm = CType(UI.MDIMain.DefInstance.IsFormOpen(GetType(HelpForm), show), HelpForm)
        If hf IsNot Nothing Then hf.ShowTOCForm(show)
    End Sub

    ''' <summary>Shows or closes the help task pane, in the main window's side bar.</summary>
    Friend Sub OpenHelpTaskPane(ByVal show As Boolean)
        If show Then
            If HelpPane Is Nothing OrElse HelpPane.IsDisposed Then
                HelpPane = New UI.TaskPane.frmHelpDLG With {.TopLevel = False, .Dock = DockStyle.Fill, .Text = "Help"}
                UI.MDIMain.DefInstance.ControlBar1.Controls.Add(HelpPane)
            End If
            HelpPane.Show()
        ElseIf HelpPane IsNot Nothing Then
            HelpPane.Close()
        End If
    End Sub
End Module
