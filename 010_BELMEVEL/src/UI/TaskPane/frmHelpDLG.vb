Namespace UI.TaskPane
    ''' <summary>
    ''' The help task pane docked beside the main window's screens (Help > Pane Help): the help
    ''' topics; the one clicked opens in the help window.
    ''' </summary>
    Public Class frmHelpDLG
        Inherits Form

        Private WithEvents lstTopics As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            Controls.Add(lstTopics)
            Controls.Add(New Label With {.Text = "Help", .Dock = DockStyle.Top, .Font = New Font(Font, FontStyle.Bold)})
            lstTopics.Items.AddRange(HelpForm.Topics().Select(Function(t) t.Key).ToArray())
        End Sub

        Private Sub lstTopics_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lstTopics.Click
            If lstTopics.SelectedItem IsNot Nothing Then MDIMain.DefInstance.ShowHelp(CStr(lstTopics.SelectedItem))
        End Sub
    End Class
End Namespace
