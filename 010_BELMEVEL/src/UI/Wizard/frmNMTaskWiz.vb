Namespace UI
    ''' <summary>
    ''' The start screen's "New company" task: the setup assistant that creates a company.
    ''' </summary>
    Friend Class frmNMTaskWiz
        Inherits Wizard.SetupAssistant
    End Class
End Namespace
